''' <summary>
''' Pins interpreter rules with small inputs: how the parser sorts lines, arithmetic, comparisons,
''' condition splitting, variable lookup and assignment, IF chains, type detection and the trace of
''' an unknown call. Tests needing globals call parser first, since parser replaces the VARS and
''' FUNCTIONS that all tests share.
''' </summary>
Public Class InterpreterTests
    ''' <summary>
    ''' Runs findTypes so the line's types match its values, as CompareTo and getTypes need.
    ''' </summary>
    Private Shared Function Line(name As String, ParamArray values As String()) As CodeLine
        Dim result As New CodeLine With {.Name = name}
        For Each value As String In values
            result.Values.Add(value)
        Next
        result.findTypes()
        Return result
    End Function

    <Fact>
    Public Sub ParserSortsGlobalsArraysObjectsAndFunctionParts()
        ' Names are upper-cased and keep "VAR "; [..] gives an array and {..} an object. Inside F,
        ' VAR lines go to Vars, assignments to VarValues and calls to Calls, while K=3 in the IF
        ' body goes only to the condition's ifVarVals.
        IWE_Functions.parser({"VAR A = [1,2]", "VAR O = {3,4}", "var g = 5", "F()", "{", "VAR L = 1", "K=2", "CALLED(9)", "IF L == K", "{", "K=3", "}", "}"})
        Assert.Equal(3, IWE_Functions.VARS.Count)
        Assert.Equal(CodeLine.types.cArray, IWE_Functions.VARS(0).Type)
        Assert.Equal("VAR A", IWE_Functions.VARS(0).Name)
        Assert.Equal("1, 2", IWE_Functions.VARS(0).getValues())
        Assert.Equal(CodeLine.types.cObject, IWE_Functions.VARS(1).Type)
        Assert.Equal("3, 4", IWE_Functions.VARS(1).getValues())
        Assert.Equal("VAR G", IWE_Functions.VARS(2).Name)
        Dim func As CodeFunction = Assert.Single(IWE_Functions.FUNCTIONS)
        Assert.Equal("F", func.Name)
        Assert.Equal("VAR L", Assert.Single(func.Vars).Name)
        Assert.Equal("K", Assert.Single(func.VarValues).Name)
        Assert.Equal("CALLED", Assert.Single(func.Calls).Name)
        Assert.Equal("9", func.Calls(0).Values(0))
        Dim condition As cIfStatement = Assert.Single(func.Ifs)
        Assert.Equal("L == K", condition.getIfStatement())
        Assert.Equal("K", Assert.Single(condition.ifVarVals).Name)
    End Sub

    <Fact>
    Public Sub ArithmeticFollowsTheOperatorRules()
        ' Integer division rounds half-way results to the even integer: 7/2 = 3.5 → 4, 5/2 = 2.5 →
        ' 2.
        Assert.Equal(4, IWE_Functions.doOperation(7, 2, "/"))
        Assert.Equal(2, IWE_Functions.doOperation(5, 2, "/"))
        Assert.Equal(8, IWE_Functions.doOperation(2, 3, "^"))
        Assert.Equal(0, IWE_Functions.doOperation(7, 2, "%"))
        Assert.Equal(0.25F, IWE_Functions.doOperation(1.0F, 4.0F, "/"))

        IWE_Functions.parser({"VAR X = 4", "VAR H = 1.5"})
        Dim func As New CodeFunction
        ' Operands are literals or global names (X = 4, H = 1.5); mixed results round the same
        ' way: 1.5+1 = 2.5 → 2, 4+1.5 = 5.5 → 6.
        Assert.Equal(6, IWE_Functions.calcTwo("2", "3", func, "*"))
        Assert.Equal(2, IWE_Functions.calcTwo("1.5", "1", func, "+"))
        Assert.Equal(6, IWE_Functions.calcTwo("10", "X", func, "-"))
        Assert.Equal(6, IWE_Functions.calcTwo("X", "1.5", func, "+"))
        Assert.Equal(4, IWE_Functions.calcTwo("H", "2.5", func, "+"))
        Assert.Equal(0, IWE_Functions.calcTwo("X", "H", func, "+"))

        Assert.Equal(6, IWE_Functions.parseEquation("2*3", func, "*").Value)
        Assert.Equal(18, IWE_Functions.parseEquation("2*3*4", func, "*").Value)
        ' An operator that does not occur in the text yields 0.
        Assert.Equal(0, IWE_Functions.parseEquation("2*3", func, "+").Value)

        ' The result is the first value of the returned CodeLine. 2*3+1 = 7 shows * applied before
        ' +, and a leading minus stays a negative number.
        Assert.Equal("6", IWE_Functions.calculateEquation("2*3", func).Values(0))
        Assert.Equal("7", IWE_Functions.calculateEquation("10-3", func).Values(0))
        Assert.Equal("3", IWE_Functions.calculateEquation("X-1", func).Values(0))
        Assert.Equal("4", IWE_Functions.calculateEquation("8/2", func).Values(0))
        Assert.Equal("7", IWE_Functions.calculateEquation("2*3+1", func).Values(0))
        Assert.Equal("-5", IWE_Functions.calculateEquation("-5", func).Values(0))
    End Sub

    <Fact>
    Public Sub ComparisonsDependOnTypeAndOperator()
        ' Quoted values are strings; == and != work on them, while "X" < "Y" gives False.
        Assert.True(IWE_Functions.CompareTo(Line("A", """X"""), Line("B", """X"""), "=="))
        Assert.True(IWE_Functions.CompareTo(Line("A", """X"""), Line("B", """Y"""), "!="))
        Assert.False(IWE_Functions.CompareTo(Line("A", """X"""), Line("B", """Y"""), "<"))
        Assert.True(IWE_Functions.CompareTo(Line("A", "1"), Line("B", "2"), "<"))
        Assert.True(IWE_Functions.CompareTo(Line("A", "2"), Line("B", "2"), "<="))
        Assert.False(IWE_Functions.CompareTo(Line("A", "2"), Line("B", "2"), ">"))
        Assert.True(IWE_Functions.CompareTo(Line("A", "2"), Line("B", "2"), ">="))
        Assert.True(IWE_Functions.CompareTo(Line("A", "2.5"), Line("B", "1.5"), ">"))
        Assert.False(IWE_Functions.CompareTo(Line("A", "2.5"), Line("B", "2.5"), "!="))
        ' "2" is Int32 and "2.0" Single, so == fails across the two types, and a line with no
        ' values does not equal 2.
        Assert.False(IWE_Functions.CompareTo(Line("A", "2"), Line("B", "2.0"), "=="))
        Assert.False(IWE_Functions.CompareTo(Line("A", "2"), Line("B"), "=="))
    End Sub

    <Fact>
    Public Sub ConditionsSplitOnAndWithTwoCharacterOperatorsFirst()
        ' Conditions split on AND. Two-character operators are matched first, so "A<=1" is not cut
        ' at "<"; getIfStatement rebuilds the text with single spaces.
        Dim condition As cIfStatement = IWE_Functions.parseIfOperations("A<=1 AND B>=2 AND C!=D", 1)
        Assert.Equal(1, condition.id)
        Assert.Equal({"<=", ">=", "!="}, condition.operations)
        Assert.Equal({"A", "1", "B", "2", "C", "D"}, condition.operands)
        Assert.Equal("A <= 1 AND B >= 2 AND C != D", condition.getIfStatement())
        ' With no operator there is one empty operation and an empty right operand.
        Dim bare As cIfStatement = IWE_Functions.parseIfOperations("A", 0)
        Assert.Equal({""}, bare.operations)
        Assert.Equal({"A", ""}, bare.operands)
    End Sub

    <Fact>
    Public Sub GetVarFindsFunctionVarsGlobalsAndNumericNames()
        IWE_Functions.parser({"VAR P = 9"})
        Dim func As New CodeFunction
        func.Vars.Add(Line("VAR P", "3"))
        func.Vars.Add(Line("VAR Q", "4"))
        ' Looking up a function variable strips "VAR " from its name.
        Assert.Equal("4", IWE_Functions.getVar("Q", func).Values(0))
        Assert.Equal("Q", func.Vars(1).Name)
        ' The global loop runs after a function match, so the global P wins.
        Assert.Equal("9", IWE_Functions.getVar("P", func).Values(0))
        ' A numeric name matches the variable holding that value: 9 is global P, 4 is the
        ' function's Q, and after the reparse 2.5 finds S.
        Assert.Same(IWE_Functions.VARS(0), IWE_Functions.getVar("9", func))
        Assert.Same(func.Vars(1), IWE_Functions.getVar("4", func))
        Assert.Empty(IWE_Functions.getVar("NONE", func).Values)
        IWE_Functions.parser({"VAR I = 1", "VAR S = 2.5"})
        Assert.Same(IWE_Functions.VARS(1), IWE_Functions.getVar("2.5", func))
    End Sub

    <Fact>
    Public Sub SetVarThroughExecuteCodeAssignsByNameIgnoringCase()
        IWE_Functions.parser({"VAR A = 1", "VAR B = {1,2}"})
        ' EXECUTECODE calls the CodeExecution method named by its first argument. setVar matches
        ' "a" to "VAR A" regardless of case and prefix, and renames the match to "A".
        IWE_Functions.EXECUTECODE("setVar", {"a", "7"})
        Assert.Equal("7", IWE_Functions.VARS(0).getValues())
        Assert.Equal("A", IWE_Functions.VARS(0).Name)
        IWE_Functions.EXECUTECODE("setVar", {"B", "3,4,5"})
        ' An object keeps its value count, so assigning 3,4,5 to {1,2} leaves 3, 4.
        Assert.Equal("3, 4", IWE_Functions.VARS(1).getValues())
        IWE_Functions.EXECUTECODE("setVar", {"A", """S"""})
        ' A quoted value makes the type String; a missing name makes setVar return False.
        Assert.Equal("String", IWE_Functions.VARS(0).getTypes())
        Assert.False(New CodeExecution().setVar("NONE", "1"))
        Assert.Throws(Of MissingMemberException)(Sub() IWE_Functions.EXECUTECODE("noSuchMethod", {"A"}))
    End Sub

    <Fact>
    Public Sub EvaluateRunsTheBodyOnceWhenEveryPairHolds()
        IWE_Functions.parser({"VAR A = 1", "VAR B = 2", "VAR C = 0"})
        Dim func As New CodeFunction
        ' With A = 1 and B = 2 the first pair fails, so the body does not run and C stays 0.
        Dim failing As cIfStatement = IWE_Functions.parseIfOperations("A > B AND A == A", 0)
        failing.ifVarVals.Add(Line("C", "5"))
        Assert.False(failing.evaluate(func))
        Assert.Equal("0", IWE_Functions.VARS(2).Values(0))

        ' An empty condition holds and runs its body.
        Dim otherwise As cIfStatement = IWE_Functions.parseIfOperations("", 2)
        otherwise.ifVarVals.Add(Line("C", "7"))
        Assert.True(otherwise.evaluate(func))
        Assert.Equal("7", IWE_Functions.VARS(2).Values(0))

        ' ADD has more assignments than MAIN, whose list the tree shows while ADD runs.
        Dim window As IWEInterpretor = IWEInterpretorTests.OpenWindow({
            "VAR N = 0", "VAR M = 0", "VAR ONE = 1", "VAR TWO = 2",
            "MAIN()", "{", "N=N+1",
            "IF ONE > TWO AND ONE == ONE", "{", "ADD()", "}",
            "IF ONE < TWO AND ONE == ONE", "{", "ADD()", "}",
            "}",
            "ADD()", "{", "N=N+10", "M=M+1", "}"})
        window.ParseButton.PerformClick()
        IWEInterpretorTests.DoubleClickFunction(window, 0)
        ' N = 0+1 from MAIN, then +10 from the second IF's ADD; a second run of ADD would give 21
        ' and M = 2.
        Assert.Equal("11", IWE_Functions.VARS(0).Values(0))
        Assert.Equal("1", IWE_Functions.VARS(1).Values(0))
    End Sub

    <Fact>
    Public Sub IfElseIfElseChainRunsOnlyTheFirstBranchThatHolds()
        ' R must equal N for each script; if the ELSE also ran after a match, R would be 3.
        For Each n As String In {"1", "2", "3"}
            Dim window As IWEInterpretor = IWEInterpretorTests.OpenWindow({
                "VAR N = " & n, "VAR ONE = 1", "VAR TWO = 2", "VAR R = 0",
                "MAIN()", "{",
                "IF N == ONE", "{", "R=1", "}",
                "ELSEIF N == TWO", "{", "R=2", "}",
                "ELSE", "{", "R=3", "}",
                "}"})
            window.ParseButton.PerformClick()
            IWEInterpretorTests.DoubleClickFunction(window, 0)
            Assert.Equal(n, IWE_Functions.VARS(3).Values(0))
        Next
    End Sub

    <Fact>
    Public Sub FindTypesAndJoinsDescribeTheValues()
        ' " 3" still reads as Int32, and unquoted non-numeric text is Object; getValues joins the
        ' raw text with ", ".
        Dim values As CodeLine = Line("V", " 3", "2.5", """A""", "true", "X")
        Assert.Equal("Int32, Single, String, Boolean, Object", values.getTypes())
        Assert.Equal(" 3, 2.5, ""A"", true, X", values.getValues())
        Assert.Equal("", Line("E").getValues())
        Assert.Equal("Other", values.getValueType())
        values.Type = CodeLine.types.cArray
        Assert.Equal("Array", values.getValueType())
    End Sub

    <Fact>
    Public Sub UnknownCallIsTracedAsExternal()
        ' The empty parse clears FUNCTIONS, so F is not found. Console.Out is redirected to
        ' capture the trace and restored in Finally for later tests.
        IWE_Functions.parser({})
        Dim trace As New IO.StringWriter
        Dim console As IO.TextWriter = System.Console.Out
        System.Console.SetOut(trace)
        Try
            IWE_Functions.findFunction(Line("F", "1", "2"))
        Finally
            System.Console.SetOut(console)
        End Try
        ' Arguments are joined with commas and no spaces.
        Assert.Contains("Calling external func F(1,2)", trace.ToString())
    End Sub
End Class
