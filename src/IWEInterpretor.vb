''' <summary>
''' Script window: parses and runs the script in Code with IWE_Functions, and compiles it as
''' Visual Basic with frmMain.Compile. The tree's root has three children: (0) the assignments of
''' one function (the first after Parse, the double-clicked one after that), in VarValues order,
''' (1) the functions, (2) the global variables.
''' </summary>
Public Class IWEInterpretor

    ''' <summary>
    ''' Parses Code and rebuilds the tree; the node order follows FUNCTIONS and each function's
    ''' VarValues, as findFunction and evalCode expect when they mark nodes.
    ''' </summary>
    Private Sub ParseCode()
        IWE_Functions.parser(Code.Lines)
        TreeView1.Nodes.Clear()
        Dim root As TreeNode = TreeView1.Nodes.Add("Script")
        root.Nodes.Add("Assignments")
        Dim functions As TreeNode = root.Nodes.Add("Functions")
        Dim globals As TreeNode = root.Nodes.Add("Globals")
        For Each func As CodeFunction In IWE_Functions.FUNCTIONS
            functions.Nodes.Add(func.Name)
        Next
        If IWE_Functions.FUNCTIONS.Count > 0 Then ShowAssignments(IWE_Functions.FUNCTIONS(0))
        For Each var As CodeLine In IWE_Functions.VARS
            globals.Nodes.Add("")
        Next
        ShowGlobals()
        TreeView1.ExpandAll()
    End Sub

    ''' <summary>
    ''' Lists func's assignments under the root's first child, where evalCode marks them.
    ''' </summary>
    Private Sub ShowAssignments(func As CodeFunction)
        Dim assignments As TreeNode = TreeView1.Nodes(0).Nodes(0)
        assignments.Nodes.Clear()
        For Each assignment As CodeLine In func.VarValues
            assignments.Nodes.Add(assignment.Name & " = " & assignment.getValues())
        Next
    End Sub

    ''' <summary>
    ''' Shows the current values of the global variables under the root's third child.
    ''' </summary>
    Private Sub ShowGlobals()
        Dim globals As TreeNode = TreeView1.Nodes(0).Nodes(2)
        For k As Integer = 0 To IWE_Functions.VARS.Count - 1
            globals.Nodes(k).Text = IWE_Functions.VARS(k).Name & " = " & IWE_Functions.VARS(k).getValues()
        Next
    End Sub

    Private Sub ParseButton_Click(sender As Object, e As EventArgs) Handles ParseButton.Click
        ParseCode()
    End Sub

    Private Sub RunAllButton_Click(sender As Object, e As EventArgs) Handles RunAllButton.Click
        ParseCode()
        IWE_Functions.evalAllCode()
        ShowGlobals()
    End Sub

    ''' <summary>
    ''' Runs a function listed under the root's second child, from the current values.
    ''' </summary>
    Private Sub TreeView1_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseDoubleClick
        If e.Node.Parent Is TreeView1.Nodes(0).Nodes(1) Then
            ShowAssignments(IWE_Functions.FUNCTIONS(e.Node.Index))
            IWE_Functions.findFunction(New CodeLine With {.Name = e.Node.Text})
            ShowGlobals()
        End If
    End Sub

    Private Sub CompileButton_Click(sender As Object, e As EventArgs) Handles CompileButton.Click
        frmMain.Compile()
    End Sub
End Class
