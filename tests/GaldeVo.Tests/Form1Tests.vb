''' <summary>
''' Drives the main window through its buttons and menu. Samples are written in the raw 32-byte
''' layout, then loaded to check the scaled RealCarRec values and the grid. They are then edited in
''' CarrecInOut.record and saved, to check that the raw list is written back whole. The window is
''' My.Forms' default instance and CarrecInOut keeps shared lists, so these tests rely on the
''' assembly-wide setting in QuatTests.vb that runs tests one at a time.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' Writes one 32-byte sample in the carrec layout.
    ''' </summary>
    Private Shared Sub WriteSample(writer As IO.BinaryWriter, time As Integer, velocityX As Short, axis As SByte, steering As SByte, pedal As SByte, position As Single)
        ' Widths 4+2+2+2+1+1+4+1+1+1+1+4+4+4 make 32 bytes; the fixed values (-32768, -64, 50, 1,
        ' -2.25, 3.0) are what the asserts below expect in every sample.
        writer.Write(time)
        writer.Write(velocityX)
        writer.Write(CShort(-32768))
        writer.Write(CShort(0))
        writer.Write(axis)
        writer.Write(CSByte(-64))
        writer.Write(New Byte() {0, 0, 0, 0})
        writer.Write(steering)
        writer.Write(pedal)
        writer.Write(CSByte(50))
        writer.Write(CByte(1))
        writer.Write(position)
        writer.Write(-2.25F)
        writer.Write(3.0F)
    End Sub

    <Fact>
    Public Sub LoadShowsTheScaledSamplesAndSaveWritesTheRawOnesBack()
        ' The trailing separator lets the file path be built by plain concatenation.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName()) & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(folder)
        Dim file As String = folder & "carrec7.rrr"
        Using writer As New IO.BinaryWriter(IO.File.Create(file))
            WriteSample(writer, 100, 16383, 127, 40, 100, 1.5F)
            WriteSample(writer, 200, 0, -127, -20, 0, 10.0F)
        End Using
        Dim window As Form1 = My.Forms.Form1
        window.Show()
        window.RecordingsFolder.Text = folder
        window.RecordingNumber.Text = "7"
        window.LoadButton.PerformClick()

        Assert.Equal(2, window.DataGridView1.Rows.Count)
        ' One column per RealCarRec field in field order, so Time is first.
        Assert.Equal(17, window.DataGridView1.Columns.Count)
        Assert.Equal("Time", window.DataGridView1.Columns(0).HeaderText)
        Assert.Equal(200, window.DataGridView1.Rows(1).Cells("Time").Value)
        Dim first As CarrecInOut.RealCarRec = CarrecInOut.realrecord(0)
        ' Traced from the written bytes: velocity 16383 shows as 49.99845 and -32768 as
        ' -100.00305; axis bytes divide by 127 (127 → 1, -64 → -64/127, -127 → -1), steering by 20
        ' (40 → 2, -20 → -1), pedals by 100 (100 → 1, 50 → 0.5), while handbrake and positions
        ' pass through.
        Assert.Equal(49.99845F, first.velocityX)
        Assert.Equal(-100.00305F, first.velocityY)
        Assert.Equal(1.0F, first.XYZRightX)
        Assert.Equal(CSng(-64 / 127), first.XYZRightY)
        Assert.Equal(2.0F, first.SteeringAngle)
        Assert.Equal(1.0F, first.GasPedalPower)
        Assert.Equal(0.5F, first.BreakPedalPower)
        Assert.Equal(CByte(1), first.Handbrake)
        Assert.Equal(1.5F, first.PositionX)
        Assert.Equal(-2.25F, first.PositionY)
        Assert.Equal(-1.0F, CarrecInOut.realrecord(1).SteeringAngle)
        Assert.Equal(-1.0F, CarrecInOut.realrecord(1).XYZRightX)

        ' Edits go to the raw list record, which save writes; the reload shows the change in the
        ' scaled list and the grid, and untouched fields such as PositionX keep their value.
        CarrecInOut.record(1).Time = 999
        window.SaveButton.PerformClick()
        Assert.Equal(64L, New IO.FileInfo(file).Length)
        window.LoadButton.PerformClick()
        Assert.Equal(999, CarrecInOut.realrecord(1).Time)
        Assert.Equal(999, window.DataGridView1.Rows(1).Cells("Time").Value)
        Assert.Equal(10.0F, CarrecInOut.realrecord(1).PositionX)

        ' After removing a sample the file shrinks to 32 bytes, so save replaces the whole file.
        CarrecInOut.record.RemoveAt(1)
        window.SaveButton.PerformClick()
        Assert.Equal(32L, New IO.FileInfo(file).Length)
    End Sub

    <Fact>
    Public Sub ToolsMenuOpensEachWindow()
        Dim window As Form1 = My.Forms.Form1
        window.Show()
        window.ScriptInterpreterToolStripMenuItem.PerformClick()
        window.QuaternionToolStripMenuItem.PerformClick()
        window.BinaryToolToolStripMenuItem.PerformClick()
        window.SettingsToolStripMenuItem.PerformClick()
        ' Application.OpenForms is non-generic, so it is copied into a List(Of Form) for
        ' Assert.Contains.
        Dim open As New List(Of Form)
        For Each form As Form In Application.OpenForms
            open.Add(form)
        Next
        Assert.Contains(My.Forms.IWEInterpretor, open)
        Assert.Contains(My.Forms.Quat, open)
        Assert.Contains(My.Forms.BinaryTool, open)
        Assert.Contains(My.Forms.Settingsvb, open)
    End Sub

    <Fact>
    Public Sub SpeedVectorIsTheLengthOfTheVector()
        ' A 3-4-5 triangle: sqrt(9 + 16) = 5.
        Assert.Equal(5.0F, CarrecInOut.getSpeedVector(3, 4))
    End Sub
End Class
