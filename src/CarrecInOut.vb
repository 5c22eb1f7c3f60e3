' Reads and writes car recording files made of fixed 32-byte samples, whose path is built from
' IWE_Functions.SEARCH_PATH, "carrec", Form1.XCARREC and ".rrr". loadRRR decodes each block into
' two shared lists that line up by index: record keeps the raw stored integers and realrecord
' keeps scaled Single values. writeRRR serializes only record back using the same byte offsets, so
' a change must go into record to be saved, and record must be filled (normally by loadRRR) before
' writing. getSpeedVector is a standalone helper for the length of a 2D vector.
Imports System.Collections.ObjectModel

Public Class CarrecInOut
    Public CALC_SPEED As Single = 3.6F
    ''' <summary>
    ''' Raw samples in file order; this is the list writeRRR serializes.
    ''' </summary>
    Public Shared [record] As New Collection(Of CarRec)
    ''' <summary>
    ''' Decoded counterpart of record, filled in step with it by loadRRR.
    ''' </summary>
    Public Shared realrecord As New Collection(Of RealCarRec)
    ''' <summary>
    ''' Returns the length of the vector (a1, a2); for (3, 4) the Double 5 from Math.Sqrt is
    ''' narrowed to Single 5.
    ''' </summary>
    Public Shared Function getSpeedVector(a1 As Single, a2 As Single) As Single
        Return Math.Sqrt(a1 * a1 + a2 * a2)
    End Function
    ''' <summary>
    ''' Replaces both shared lists with the file's samples; if the file is missing it shows a
    ''' message and leaves the lists untouched.
    ''' </summary>
    Public Shared Sub loadRRR()
        If Not IO.File.Exists(IWE_Functions.SEARCH_PATH + "carrec" + Form1.XCARREC + ".rrr") Then
            MsgBox("File " + IWE_Functions.SEARCH_PATH + " does not exist", MsgBoxStyle.Critical, "CRITICAL")
            Exit Sub
        End If
        Dim data As Byte() = IO.File.ReadAllBytes(IWE_Functions.SEARCH_PATH + "carrec" + Form1.XCARREC + ".rrr")
        Dim i = 0
        Dim p = 0
        ' Both lists are emptied first so they hold only this file's samples; a rec and a recr are
        ' appended together, so index n in one matches index n in the other.
        record.Clear()
        realrecord.Clear()
        ' i is the byte offset of the current 32-byte sample and advances by 32 after each inner
        ' pass, so the file length is expected to be a multiple of 32.
        While i < data.Length - 1
            Dim rec As New CarRec()
            Dim recr As New RealCarRec()
            ' p visits every byte offset from 0 to 31 of the sample, but only offsets where a
            ' field starts match a Case; the others (1 to 3, 5, 7 and so on) do nothing.
            While p < 32
                Console.Write(CStr(p) + vbNewLine)
                Select Case p
                    Case 0
                        Dim time As Int32() = {0, 0, 0, 0}
                        ' BlockCopy copies raw bytes into the typed array in platform byte order,
                        ' so these four bytes become time(0); the array's other elements are never
                        ' read.
                        Buffer.BlockCopy(data, i + p, time, 0, 4)
                        rec.Time = time(0)
                        recr.Time = time(0)
                    Case 4
                        Dim velocityX As Int16() = {0, 0, 0, 0}
                        Buffer.BlockCopy(data, i + p, velocityX, 0, 2)
                        rec.velocityX = velocityX(0)
                        ' Raw 16383 / 16383.5 rounds to 0.999969, and raw -32768 gives -2.000061.
                        ' The result is then scaled by the multiplier.
                        recr.velocityX = Math.Round(velocityX(0) / 16383.5, 6) * Hash.VELOCITY_MULTIPLIER
                        ' Dividing an Int16 by 16383.5 always gives a finite number, so infinity
                        ' or NaN can only come from the multiplier; such results are stored as 0
                        ' instead.
                        If (Single.IsInfinity(recr.velocityX)) Then
                            recr.velocityX = 0
                        End If
                        If (Single.IsNaN(recr.velocityX)) Then
                            recr.velocityX = 0
                        End If

                    Case 6
                        Dim velocityY As Int16() = {0, 0, 0, 0}
                        Buffer.BlockCopy(data, i + p, velocityY, 0, 2)
                        rec.velocityY = velocityY(0)
                        ' Uses the same scaling as X: raw 8191 gives 0.499954 before the
                        ' multiplier is applied.
                        recr.velocityY = Math.Round(velocityY(0) / 16383.5, 6) * Hash.VELOCITY_MULTIPLIER
                        If (Single.IsInfinity(recr.velocityY)) Then
                            recr.velocityY = 0
                        End If
                        If (Single.IsNaN(recr.velocityY)) Then
                            recr.velocityY = 0
                        End If
                    Case 8
                        Dim velocityZ As Int16() = {0, 0, 0, 0}
                        Buffer.BlockCopy(data, i + p, velocityZ, 0, 2)
                        rec.velocityZ = velocityZ(0)
                        recr.velocityZ = Math.Round(velocityZ(0) / 16383.5, 6) * Hash.VELOCITY_MULTIPLIER
                        If (Single.IsInfinity(recr.velocityZ)) Then
                            recr.velocityZ = 0
                        End If
                        If (Single.IsNaN(recr.velocityZ)) Then
                            recr.velocityZ = 0
                        End If
                    Case 10
                        Dim xyzrightX As SByte() = {0, 0, 0, 0}
                        Buffer.BlockCopy(data, i + p, xyzrightX, 0, 1)
                        rec.XYZRightX = xyzrightX(0)
                        ' Signed bytes are divided by 127, so raw 127 gives 1.0, raw -64 gives
                        ' about -0.503937 and raw -128 gives about -1.007874.
                        recr.XYZRightX = CSng(xyzrightX(0) / 127)
                    Case 11
                        Dim xyzrightY As SByte() = {0, 0, 0, 0}
                        Buffer.BlockCopy(data, i + p, xyzrightY, 0, 1)
                        rec.XYZRightY = xyzrightY(0)
                        recr.XYZRightY = CSng(xyzrightY(0) / 127)
                    Case 12
                        Dim xyzrightZ As SByte() = {0, 0, 0, 0}
                        Buffer.BlockCopy(data, i + p, xyzrightZ, 0, 1)
                        rec.XYZRightZ = xyzrightZ(0)
                        recr.XYZRightZ = CSng(xyzrightZ(0) / 127)
                    Case 13
                        ' The three Top bytes use the same division by 127 as the three Right
                        ' bytes.
                        Dim xyztopX As SByte() = {0, 0, 0, 0}
                        Buffer.BlockCopy(data, i + p, xyztopX, 0, 1)
                        rec.XYZTopX = xyztopX(0)
                        recr.XYZTopX = CSng(xyztopX(0) / 127)
                    Case 14
                        Dim xyztopY As SByte() = {0, 0, 0, 0}
                        Buffer.BlockCopy(data, i + p, xyztopY, 0, 1)
                        rec.XYZTopY = xyztopY(0)
                        recr.XYZTopY = CSng(xyztopY(0) / 127)
                    Case 15
                        Dim xyztopZ As SByte() = {0, 0, 0, 0}
                        Buffer.BlockCopy(data, i + p, xyztopZ, 0, 1)
                        rec.XYZTopZ = xyztopZ(0)
                        recr.XYZTopZ = CSng(xyztopZ(0) / 127)
                    Case 16
                        Dim steeringangle As SByte() = {0, 0, 0, 0}
                        Buffer.BlockCopy(data, i + p, steeringangle, 0, 1)
                        rec.SteeringAngle = steeringangle(0)
                        ' Steering is divided by 20 instead, so raw 30 becomes 1.5 and raw -128
                        ' becomes -6.4.
                        recr.SteeringAngle = CSng(steeringangle(0) / 20)
                    Case 17
                        Dim gaspedalpower As SByte() = {0, 0, 0, 0}
                        Buffer.BlockCopy(data, i + p, gaspedalpower, 0, 1)
                        rec.GasPedalPower = gaspedalpower(0)
                        ' Pedal bytes are divided by 100, so raw 75 gives 0.75; because the byte
                        ' is signed, a raw value below 0 or above 100 gives a result outside 0 to
                        ' 1, for example -50 gives -0.5.
                        recr.GasPedalPower = CSng(gaspedalpower(0) / 100)
                    Case 18
                        Dim breakpedalpower As SByte() = {0, 0, 0, 0}
                        Buffer.BlockCopy(data, i + p, breakpedalpower, 0, 1)
                        rec.BreakPedalPower = breakpedalpower(0)
                        recr.BreakPedalPower = CSng(breakpedalpower(0) / 100)
                    Case 19
                        ' The handbrake byte is copied unchanged into both lists.
                        rec.Handbrake = data(i + p)
                        recr.Handbrake = data(i + p)
                    Case 20
                        Dim posX As Single() = {0, 0, 0, 0}
                        ' Positions are stored as 4-byte Singles and are copied without scaling.
                        Buffer.BlockCopy(data, i + p, posX, 0, 4)
                        rec.PositionX = posX(0)
                        recr.PositionX = posX(0)
                    Case 24
                        Dim posY As Single() = {0, 0, 0, 0}
                        Buffer.BlockCopy(data, i + p, posY, 0, 4)
                        rec.PositionY = posY(0)
                        recr.PositionY = posY(0)
                    Case 28
                        Dim posZ As Single() = {0, 0, 0, 0}
                        Buffer.BlockCopy(data, i + p, posZ, 0, 4)
                        rec.PositionZ = posZ(0)
                        recr.PositionZ = posZ(0)
                End Select
                p += 1
                ' The sample is added only after all 32 offsets have been visited.
                If p = 32 Then
                    record.Add(rec)
                    realrecord.Add(recr)
                End If
            End While
            ' Reset so that the next sample starts reading at its own offset 0.
            p = 0
            i += 32
        End While
    End Sub
    ''' <summary>
    ''' Rebuilds the file from record only; realrecord is never read here, so edits to its decoded
    ''' values are not saved.
    ''' </summary>
    Public Shared Sub writeRRR()
        Dim i = 0
        ' With no samples the method returns before touching the file, so an empty list never
        ' truncates it.
        If record.Count = 0 Then Exit Sub
        ' There is one 32-byte slot per sample: 3 samples give a 96-byte array with upper bound
        ' 95.
        Dim data(32 * record.Count - 1) As Byte
        While i < record.Count
            Dim rec = record(i)
            Dim timeb As Int32() = {rec.Time}
            ' Each field is written to the same offset that loadRRR reads it from (slot start 32 *
            ' i plus the field offset), so the layout matches the reader.
            Buffer.BlockCopy(timeb, 0, data, 32 * i, 4)
            Dim velocityXb As Int16() = {rec.velocityX}
            Buffer.BlockCopy(velocityXb, 0, data, 32 * i + 4, 2)
            Dim velocityYb As Int16() = {rec.velocityY}
            Buffer.BlockCopy(velocityYb, 0, data, 32 * i + 6, 2)
            Dim velocityZb As Int16() = {rec.velocityZ}
            Buffer.BlockCopy(velocityZb, 0, data, 32 * i + 8, 2)
            Dim xyzrightXb As SByte() = {rec.XYZRightX}
            Buffer.BlockCopy(xyzrightXb, 0, data, 32 * i + 10, 1)
            Dim xyzrightYb As SByte() = {rec.XYZRightY}
            Buffer.BlockCopy(xyzrightYb, 0, data, 32 * i + 11, 1)
            Dim xyzrightZb As SByte() = {rec.XYZRightZ}
            Buffer.BlockCopy(xyzrightZb, 0, data, 32 * i + 12, 1)
            Dim xyztopXb As SByte() = {rec.XYZTopX}
            Buffer.BlockCopy(xyztopXb, 0, data, 32 * i + 13, 1)
            Dim xyztopYb As SByte() = {rec.XYZTopY}
            Buffer.BlockCopy(xyztopYb, 0, data, 32 * i + 14, 1)
            Dim xyztopZb As SByte() = {rec.XYZTopZ}
            Buffer.BlockCopy(xyztopZb, 0, data, 32 * i + 15, 1)
            Dim steeringangleb As SByte() = {rec.SteeringAngle}
            Buffer.BlockCopy(steeringangleb, 0, data, 32 * i + 16, 1)
            Dim gaspedalpowerb As SByte() = {rec.GasPedalPower}
            Buffer.BlockCopy(gaspedalpowerb, 0, data, 32 * i + 17, 1)
            Dim breakpedalpowerb As SByte() = {rec.BreakPedalPower}
            Buffer.BlockCopy(breakpedalpowerb, 0, data, 32 * i + 18, 1)
            Dim handbrakeb As Byte() = {rec.Handbrake}
            Buffer.BlockCopy(handbrakeb, 0, data, 32 * i + 19, 1)
            Dim posXb As Single() = {rec.PositionX}
            Buffer.BlockCopy(posXb, 0, data, 32 * i + 20, 4)
            Dim posYb As Single() = {rec.PositionY}
            Buffer.BlockCopy(posYb, 0, data, 32 * i + 24, 4)
            Dim posZb As Single() = {rec.PositionZ}
            Buffer.BlockCopy(posZb, 0, data, 32 * i + 28, 4)
            i += 1
        End While
        ' The file is written only if it already exists, and cut to the new samples. It is never
        ' created here.
        If IO.File.Exists(IWE_Functions.SEARCH_PATH + "carrec" + Form1.XCARREC + ".rrr") Then
            Using writer = New IO.BinaryWriter(IO.File.Open(IWE_Functions.SEARCH_PATH + "carrec" + Form1.XCARREC + ".rrr", IO.FileMode.Truncate))
                For Each value As Byte In data
                    ' Bytes are written one at a time through the BinaryWriter, and End Using
                    ' disposes it, which closes the file.
                    writer.Write(value)
                Next
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Decoded sample: velocity, orientation, steering and pedal values are scaled to Single as
    ''' loadRRR does, while time, handbrake and position are copied from the raw values.
    ''' </summary>
    Public Class RealCarRec
        Public Time As Integer
        Public velocityX As Single
        Public velocityY As Single
        Public velocityZ As Single
        Public XYZRightX As Single
        Public XYZRightY As Single
        Public XYZRightZ As Single
        Public XYZTopX As Single
        Public XYZTopY As Single
        Public XYZTopZ As Single
        Public SteeringAngle As Single
        Public GasPedalPower As Single
        Public BreakPedalPower As Single
        Public Handbrake As Byte
        Public PositionX As Single
        Public PositionY As Single
        Public PositionZ As Single
    End Class
    ''' <summary>
    ''' Raw sample whose field types match the byte widths of the fields in the file; this is the
    ''' form writeRRR serializes.
    ''' </summary>
    Public Class CarRec
        Public Time As Integer
        Public velocityX As Int16
        Public velocityY As Int16
        Public velocityZ As Int16
        Public XYZRightX As SByte
        Public XYZRightY As SByte
        Public XYZRightZ As SByte
        Public XYZTopX As SByte
        Public XYZTopY As SByte
        Public XYZTopZ As SByte
        Public SteeringAngle As SByte
        Public GasPedalPower As SByte
        Public BreakPedalPower As SByte
        Public Handbrake As Byte
        Public PositionX As Single
        Public PositionY As Single
        Public PositionZ As Single
    End Class
End Class
