''' <summary>
''' Drives the script window on a shared script whose MAIN increments X, sets Y by an IF/ELSE
''' against LIMIT and calls HELPER, which sets Z. Tests parse, run functions through the private
''' double-click handler, and read results back from the tree's three groups. They therefore depend
''' on the node order that ParseCode builds.
''' </summary>
Public Class IWEInterpretorTests
    Private Shared ReadOnly Script As String() = {
        "VAR X = 5", "VAR Y = 0", "VAR Z = 0", "VAR LIMIT = 5",
        "MAIN()", "{", "X=X+1", "IF X > LIMIT", "{", "Y=1", "}", "ELSE", "{", "Y=2", "}", "HELPER(3)", "}",
        "HELPER(A)", "{", "Z=7", "}"}

    ''' <summary>
    ''' Shows the script window of the program with the given script in its Code box.
    ''' </summary>
    Friend Shared Function OpenWindow(lines As String()) As IWEInterpretor
        Dim window As IWEInterpretor = My.Forms.IWEInterpretor
        window.Show()
        ' Joined with newlines so Code.Lines gives the parser back the same array.
        window.Code.Text = String.Join(Environment.NewLine, lines)
        Return window
    End Function

    ''' <summary>
    ''' Raises the window's double-click path for the function node at index.
    ''' </summary>
    Friend Shared Sub DoubleClickFunction(window As IWEInterpretor, index As Integer)
        Dim node As TreeNode = window.TreeView1.Nodes(0).Nodes(1).Nodes(index)
        ' The handler is Private, so it is found by reflection and invoked with a two-click
        ' left-button event for the node.
        Dim handler = GetType(IWEInterpretor).GetMethod("TreeView1_NodeMouseDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        handler.Invoke(window, New Object() {window.TreeView1, New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 2, 0, 0)})
    End Sub

    Private Shared Function Texts(node As TreeNode) As String()
        Dim result As New List(Of String)
        For Each child As TreeNode In node.Nodes
            result.Add(child.Text)
        Next
        Return result.ToArray()
    End Function

    <Fact>
    Public Sub ParseShowsAssignmentsFunctionsAndGlobals()
        Dim window As IWEInterpretor = OpenWindow(Script)
        window.ParseButton.PerformClick()
        Assert.Equal(1, window.TreeView1.Nodes.Count)
        Dim root As TreeNode = window.TreeView1.Nodes(0)
        Assert.Equal(3, root.Nodes.Count)
        ' Only MAIN's top-level assignment is listed, since Y=1 and Y=2 sit inside IF and ELSE;
        ' parsed globals still show their "VAR " prefix.
        Assert.Equal({"X = X+1"}, Texts(root.Nodes(0)))
        Assert.Equal({"MAIN", "HELPER"}, Texts(root.Nodes(1)))
        Assert.Equal({"VAR X = 5", "VAR Y = 0", "VAR Z = 0", "VAR LIMIT = 5"}, Texts(root.Nodes(2)))
    End Sub

    <Fact>
    Public Sub DoubleClickRunsTheFunctionFromTheCurrentValues()
        Dim window As IWEInterpretor = OpenWindow(Script)
        window.ParseButton.PerformClick()
        DoubleClickFunction(window, 0)
        Dim root As TreeNode = window.TreeView1.Nodes(0)
        ' X goes 5 → 6, and 6 > 5 picks Y=1; HELPER then sets Z=7. Red marks the assignment and
        ' dark green each function that ran.
        Assert.Equal({"X = 6", "Y = 1", "Z = 7", "LIMIT = 5"}, Texts(root.Nodes(2)))
        Assert.Equal(Color.Red, root.Nodes(0).Nodes(0).ForeColor)
        Assert.Equal(Color.DarkGreen, root.Nodes(1).Nodes(0).ForeColor)
        Assert.Equal(Color.DarkGreen, root.Nodes(1).Nodes(1).ForeColor)
        ' The second run starts from X = 6, not from the script, so X becomes 7.
        DoubleClickFunction(window, 0)
        Assert.Equal("X = 7", root.Nodes(2).Nodes(0).Text)
        DoubleClickFunction(window, 1)
        Assert.Equal({"Z = 7"}, Texts(root.Nodes(0)))
        Assert.Equal(Color.Red, root.Nodes(0).Nodes(0).ForeColor)
    End Sub

    <Fact>
    Public Sub RunAllRunsEveryFunctionFromAFreshParse()
        Dim window As IWEInterpretor = OpenWindow(Script)
        window.ParseButton.PerformClick()
        DoubleClickFunction(window, 0)
        window.RunAllButton.PerformClick()
        ' evalAllCode assigns the text unchanged, so the IF sees no number and the ELSE runs.
        Assert.Equal({"X = X+1", "Y = 2", "Z = 7", "LIMIT = 5"}, Texts(window.TreeView1.Nodes(0).Nodes(2)))
        ' ParseCode rebuilt the tree, so the earlier colours are gone.
        Assert.NotEqual(Color.DarkGreen, window.TreeView1.Nodes(0).Nodes(1).Nodes(0).ForeColor)
    End Sub

    <Fact>
    Public Sub CompileCreatesTempClass()
        OpenWindow({
            "Public Class TempClass",
            "    Public Sub New()",
            "        System.AppDomain.CurrentDomain.SetData(""TempClassRan"", ""yes"")",
            "    End Sub",
            "End Class"})
        ' Compiles the default window's Code text; the flag set in the constructor shows that an
        ' instance was created.
        frmMain.Compile()
        Assert.Equal("yes", AppDomain.CurrentDomain.GetData("TempClassRan"))
    End Sub
End Class
