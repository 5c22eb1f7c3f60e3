Public Class frmMain
    ''' <summary>
    ''' Compiles the interpreter text as Visual Basic into an in-memory library.
    ''' ScripthookDotNet.dll must be resolvable when this runs.
    ''' </summary>
    Public Shared Sub Compile()
        Dim Code As String = My.Forms.IWEInterpretor.Code.Text
        Dim provider As New Microsoft.VisualBasic.VBCodeProvider()
        Dim parameters As New System.CodeDom.Compiler.CompilerParameters
        parameters.ReferencedAssemblies.Add("mscorlib.dll")
        parameters.ReferencedAssemblies.Add("System.dll")
        parameters.ReferencedAssemblies.Add("System.Windows.Forms.dll")
        parameters.ReferencedAssemblies.Add("ScripthookDotNet.dll")
        parameters.GenerateExecutable = False
        parameters.GenerateInMemory = True
        Dim results As System.CodeDom.Compiler.CompilerResults = provider.CompileAssemblyFromSource(parameters, Code)
        If results.Errors.HasErrors Then
            ' Every compile error gets its own message box; warnings are not shown.
            For Each [error] In results.Errors
                If Not [error].IsWarning Then MessageBox.Show([error].ToString())
            Next
        Else
            ' The type must be named exactly TempClass with no namespace. If it is not found,
            ' nothing is created. Creating it runs its constructor.
            results.CompiledAssembly.CreateInstance("TempClass")
        End If
    End Sub

End Class
