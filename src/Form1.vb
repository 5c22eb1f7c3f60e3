''' <summary>
''' Main window: the vehicle recording editor, and a Tools menu that opens the other windows.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Number of the recording; CarrecInOut reads the file carrec&lt;XCARREC&gt;.rrr in SEARCH_PATH.
    ''' </summary>
    Public XCARREC As String = ""

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RecordingsFolder.Text = IWE_Functions.SEARCH_PATH
        DataGridView1.DoubleBuffered2(True)
    End Sub

    ''' <summary>
    ''' Copies the folder and number boxes to where CarrecInOut reads them.
    ''' </summary>
    Private Sub SetRecordingFile()
        IWE_Functions.SEARCH_PATH = RecordingsFolder.Text
        XCARREC = RecordingNumber.Text
    End Sub

    ''' <summary>
    ''' Loads the recording and shows realrecord, one column per RealCarRec field and one row per
    ''' sample. A missing file leaves realrecord, and so the grid, as it was.
    ''' </summary>
    Private Sub LoadButton_Click(sender As Object, e As EventArgs) Handles LoadButton.Click
        SetRecordingFile()
        CarrecInOut.loadRRR()
        Dim fields As Reflection.FieldInfo() = GetType(CarrecInOut.RealCarRec).GetFields()
        DataGridView1.Columns.Clear()
        For Each field As Reflection.FieldInfo In fields
            DataGridView1.Columns.Add(field.Name, field.Name)
        Next
        For Each sample As CarrecInOut.RealCarRec In CarrecInOut.realrecord
            DataGridView1.Rows.Add(Array.ConvertAll(fields, Function(field) field.GetValue(sample)))
        Next
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        SetRecordingFile()
        CarrecInOut.writeRRR()
    End Sub

    Private Sub ScriptInterpreterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScriptInterpreterToolStripMenuItem.Click
        My.Forms.IWEInterpretor.Show()
    End Sub

    Private Sub QuaternionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuaternionToolStripMenuItem.Click
        My.Forms.Quat.Show()
    End Sub

    Private Sub BinaryToolToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BinaryToolToolStripMenuItem.Click
        My.Forms.BinaryTool.Show()
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        My.Forms.Settingsvb.Show()
    End Sub
End Class
