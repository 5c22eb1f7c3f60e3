Public Class Tmm
    Public Shared Sub x()
        ' Blocks until the user closes the modal message box.
        MessageBox.Show("u")
    End Sub
End Class
