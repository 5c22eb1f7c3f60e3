Public Class Quat
    ''' <summary>
    ''' Converts qorig into qloaded by negating the first three parts and keeping the fourth, so
    ''' 1,2,3,4 becomes -1,-2,-3,4. Text that is not four parts leaves qloaded as it is.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim asplit As String() = qorig.Text.Split(",")
        If asplit.Length = 4 Then
            asplit(0) = -Single.Parse(asplit(0).Trim())
            asplit(1) = -Single.Parse(asplit(1).Trim())
            asplit(2) = -Single.Parse(asplit(2).Trim())
            asplit(3) = Single.Parse(asplit(3).Trim())
            qloaded.Text = asplit(0) + "," + asplit(1) + "," + asplit(2) + "," + asplit(3)
        End If
    End Sub

    ''' <summary>
    ''' Same conversion from qloaded into qsaved; negating twice gives back the qorig values.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim asplit As String() = qloaded.Text.Split(",")
        If asplit.Length = 4 Then
            asplit(0) = -Single.Parse(asplit(0).Trim())
            asplit(1) = -Single.Parse(asplit(1).Trim())
            asplit(2) = -Single.Parse(asplit(2).Trim())
            asplit(3) = Single.Parse(asplit(3).Trim())
            qsaved.Text = asplit(0) + "," + asplit(1) + "," + asplit(2) + "," + asplit(3)
        End If
    End Sub
End Class
