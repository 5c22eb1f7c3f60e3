' Adds a DataGridView extension that switches double buffering on or off by setting the control's
' non-public DoubleBuffered property through reflection.
Imports System.Runtime.CompilerServices
Module ExtensionMethods
    <Extension()> _
    Public Sub DoubleBuffered2(ByVal dgv As DataGridView, ByVal setting As Boolean)
        Dim dgvType As Type = dgv.[GetType]()
        Dim pi As Reflection.PropertyInfo = dgvType.GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        pi.SetValue(dgv, setting, Nothing)
    End Sub
End Module
