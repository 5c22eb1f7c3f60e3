' Turns lines of a small scripting language into CodeFunction records, then runs them. parser must
' run first: it clears and refills the shared FUNCTIONS and VARS collections. evalCode,
' findFunction and evalAllCode only read what parser stored. Values stay strings throughout and
' reach CodeExecution.setVar by name through EXECUTECODE. Arithmetic flows from calculateEquation
' to parseEquation to calcTwo to doOperation, with getVar resolving variable operands. While code
' runs, nodes in the IWEInterpretor form's TreeView are recolored to show what has executed.
Imports System.Collections.ObjectModel
Imports MemBiter

Module IWE_Functions
    Public SEARCH_PATH As String = "F:\Grand Theft Auto IV\Grand Theft Auto IV\scripts\mbreplay\recordings\"
    ''' <summary>
    ''' Filled by parser each time a function body closes, in source order. findFunction and
    ''' evalAllCode walk it, and findFunction uses each function's position here as a tree node
    ''' index.
    ''' </summary>
    Public FUNCTIONS As New Collection(Of CodeFunction)
    ''' <summary>
    ''' Globals that parser records outside functions: "VAR" assignments, arrays and objects. getVar
    ''' searches this list after the function's own Vars, so a match here replaces a local match.
    ''' </summary>
    Public VARS As New Collection(Of CodeLine)

    ''' <summary>
    ''' Unknown operators fall through to Nothing, which is 0 for Integer. VB's "/" divides as
    ''' Double and narrows back with round-half-to-even, so 7/2 = 3.5 gives 4 and 5/2 = 2.5 gives 2.
    ''' Division by zero yields Infinity, which cannot narrow to Integer and throws.
    ''' </summary>
    Function doOperation(a As Integer, b As Integer, operation As String) As Integer
        Select Case operation
            Case "+"
                Return a + b
            Case "-"
                Return a - b
            Case "*"
                Return a * b
            Case "/"
                Return a / b
            Case "^"
                Return a ^ b
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Same operators as the Integer overload, but division by zero returns Infinity or NaN instead
    ''' of throwing. "^" is computed as Double and narrowed to Single.
    ''' </summary>
    Function doOperation(a As Single, b As Single, operation As String) As Single
        Select Case operation
            Case "+"
                Return a + b
            Case "-"
                Return a - b
            Case "*"
                Return a * b
            Case "/"
                Return a / b
            Case "^"
                Return a ^ b
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Pairs a computed value with extra text. parseEquation always sets Extra to "" and callers
    ''' read only Value.
    ''' </summary>
    Public Class ParseResult
        Public Value As Integer
        Public Extra As String
        Public Sub New(v As Integer, e As String)
            Value = v
            Extra = e
        End Sub
    End Class

    ''' <summary>
    ''' The return type is Integer even when the arithmetic ran in Single, so fractions are rounded
    ''' on return: "1.5","3","*" gives 4.5, returned as 4. Two variable names, with neither side
    ''' numeric, fall to the final return and yield 0.
    ''' </summary>
    Function calcTwo(a As String, b As String, func As CodeFunction, operation As String) As Integer

        ' An empty left operand, as in "-5" or in the "+1" that is left of "2*3+1", counts as 0.
        If a = "" Then a = "0"
        ' Moves a variable name into a, so that a lone literal ends up in b for the lookup branch
        ' below; swapped keeps the literal on the left of the operation.
        Dim swapped As Boolean = IsNumeric(a) And Not IsNumeric(b)
        If swapped Then
            Dim tmp As String = a
            a = b
            b = tmp
        End If
        ' Both literals: a "." in either side picks Single arithmetic, otherwise Integer, so
        ' "3","4","*" gives 12 while "3.0","4","*" goes through Single.
        If IsNumeric(a) And IsNumeric(b) Then
            If a.Contains(".") Or b.Contains(".") Then
                Return doOperation(Single.Parse(a), Single.Parse(b), operation)
            Else
                Return doOperation(Integer.Parse(a), Integer.Parse(b), operation)
            End If
        ElseIf IsNumeric(b) Then
            'vice versa
            Dim var As CodeLine = getVar(a, func)
            ' getVar returns an empty CodeLine when no name or value matches, so an unknown
            ' variable gives 0 here. So does a variable whose first type is neither Int32 nor
            ' Single.
            If var.Values.Count > 0 Then
                ' As with two numbers, a "." in the literal switches to Single.
                If var.ValueTypes(0) = "Int32" And Not b.Contains(".") Then
                    ' Example: for "10-X" with X = 3, a becomes "X" and b becomes "10" after the
                    ' swap. This line then computes 10 - 3 = 7 rather than 3 - 10.
                    If swapped Then Return doOperation(Integer.Parse(b), Integer.Parse(var.Values(0)), operation)
                    Return doOperation(Integer.Parse(var.Values(0)), Integer.Parse(b), operation)
                ElseIf var.ValueTypes(0) = "Single" Or var.ValueTypes(0) = "Int32" Then
                    If swapped Then Return doOperation(Single.Parse(b), Single.Parse(var.Values(0)), operation)
                    Return doOperation(Single.Parse(var.Values(0)), Single.Parse(b), operation)
                End If
            End If
            Return 0
        End If
        ' Reached when neither operand is numeric, so two variables combined with an operator give
        ' 0.
        Return 0
    End Function

    ''' <summary>
    ''' Splits str on the operator and adds calcTwo of each adjacent pair, so pairs are summed
    ''' rather than chained. "8-3" gives 5, but "2*3*4" gives 2*3 + 3*4 = 18. A leading operator
    ''' leaves an empty left part, so "-5" becomes calcTwo("0","5") = -5.
    ''' </summary>
    Function parseEquation(str As String, func As CodeFunction, oper As String) As ParseResult
        'this will contain values without "spaces, so like 2 + 3"
        Dim value As Integer = 0

        ' Text without the operator skips the loop and returns Value 0.
        If str.Contains(oper) Then
            Dim nums As String() = str.Split(oper)
            Dim i As Integer
            For i = 0 To nums.Length - 2
                nums(i) = nums(i).Trim
                nums(i + 1) = nums(i + 1).Trim

                ' Operands are trimmed before calcTwo, so "2 * 3" evaluates the same as "2*3".
                value += calcTwo(nums(i), nums(i + 1), func, oper)

            Next
        End If

        Return New ParseResult(value, "")

    End Function

    ''' <summary>
    ''' Handles the operators in the fixed order *, /, -, +. For each operator present, it takes the
    ''' leading segment of str up to the first other operator, evaluates it with parseEquation, adds
    ''' the result to total and removes that text from str. Trace "2*3+1": the "*" pass takes "2*3"
    ''' = 6 and leaves "+1". The "+" pass evaluates "+1" as 0+1 = 1. The total is 7.
    ''' </summary>
    Function calculateEquation(str As String, func As CodeFunction) As CodeLine
        Dim line As CodeLine = New CodeLine

        ' parseEquation yields Integers, so total only ever holds whole numbers even though it is
        ' Decimal.
        Dim total As Decimal = 0
        Dim result As CodeLine
        If str.Contains("*") Then 'multiplication

            ' The other operators become spaces, so the first space marks where the leading
            ' segment for this operator ends.
            Dim val As String = str.Replace("+", " ").Replace("-", " ").Replace("/", " ")
            If val.Contains(" ") Then
                val = val.Substring(0, val.IndexOf(" "))
            End If

            Dim numa As Decimal = parseEquation(val, func, "*").Value
            ' Replace removes every occurrence of the segment, not only the first, and later
            ' passes only see what remains.
            str = str.Replace(val, "")
            total += numa
            line.Values.Add(CStr(numa))
            line.Name = "EQ"
            line.findTypes()
        End If
        If str.Contains("/") Then 'division


            Dim val As String = str.Replace("+", " ").Replace("-", " ").Replace("*", " ")
            If val.Contains(" ") Then
                val = val.Substring(0, val.IndexOf(" "))
            End If
            Dim numa As Decimal = parseEquation(val, func, "/").Value
            total += numa
            str = str.Replace(val, "")
            line.Values.Add(CStr(numa))
            line.Name = "EQ"
            line.findTypes()
        End If
        If str.Contains("-") Then 'minus

            Dim val As String = str.Replace("+", " ").Replace("*", " ").Replace("/", " ")
            If val.Contains(" ") Then
                val = val.Substring(0, val.IndexOf(" "))
            End If
            Dim numa As Decimal = parseEquation(val, func, "-").Value
            total += numa
            str = str.Replace(val, "")
            line.Values.Add(CStr(numa))
            line.Name = "EQ"
            line.findTypes()
        End If
        If str.Contains("+") Then 'addition
            Dim val As String = str.Replace("*", " ").Replace("-", " ").Replace("/", " ")
            If val.Contains(" ") Then
                val = val.Substring(0, val.IndexOf(" "))
            End If
            Dim numa As Decimal = parseEquation(val, func, "+").Value
            total += numa
            str = str.Replace(val, "")
            line.Values.Add(CStr(numa))
            line.Name = "EQ"
            line.findTypes()
        End If

        ' The returned CodeLine holds just the total as its single value. evalCode reads it back
        ' through Values(0).
        result = New CodeLine()
        result.Values.Add(CStr(total))
        result.findTypes()
        Return result
    End Function

    ''' <summary>
    ''' Looks in func.Vars and then in the global VARS. Within each list a name match stops the
    ''' scan. A numeric name instead matches an item whose first value is equal, and the last such
    ''' item wins. Both lists are always scanned, so a global hit overrides a local one. With no
    ''' match the result is a new, empty CodeLine.
    ''' </summary>
    Function getVar(name As String, func As CodeFunction) As CodeLine
        Dim id As String = ""
        Dim line As New CodeLine
        For Each item As CodeLine In func.Vars

            ' Strips the "VAR " prefix from stored entries in place, so later lookups and every
            ' other reader of these lists see the bare name.
            If item.Name.Contains("VAR ") Then
                item.Name = item.Name.Replace("VAR ", "").Trim
            End If
            If item.Name = name Then
                line = item
                Exit For
            ElseIf IsNumeric(name) Then
                ' Requires each local variable's first value to be numeric, or CDbl throws. The
                ' Double comparison here and the Single comparison below catch values that are
                ' equal at only one precision.
                If CDbl(item.Values(0)) = CDbl(name) Then
                    line = item
                End If
                If CDbl(item.Values(0)) = Single.Parse(name) Then
                    line = item
                End If
            End If
        Next
        ' Runs even after a local match; a global with the same name or value replaces the local
        ' result.
        For Each item As CodeLine In VARS
            If item.Name.Contains("VAR ") Then
                item.Name = item.Name.Replace("VAR ", "").Trim
            End If
            If item.Name = name Then
                line = item
                Exit For
            ElseIf IsNumeric(name) And IsNumeric(item.Values(0)) Then
                ' A stored value without "." is compared as Integer, otherwise as Single. Name "3"
                ' matches a stored "3", and "1.5" matches a stored "1.5".
                If Not item.Values(0).Contains(".") Then
                    If Integer.Parse(item.Values(0)) = CDbl(name) Then
                        line = item
                    End If
                Else
                    If Single.Parse(item.Values(0)) = Single.Parse(name) Then
                        line = item
                    End If

                End If
            End If
        Next
        Return line
    End Function

    ''' <summary>
    ''' Calls the public method named by methodName on a new CodeExecution, passing args as its
    ''' parameters. An unknown name raises MissingMemberException.
    ''' </summary>
    Sub EXECUTECODE(methodName As String, args As String())
        ' CallByName binds late, so the method name and the number of string arguments are only
        ' checked when the call runs.
        Dim thisExecution As New CodeExecution
        CallByName(thisExecution, methodName, CallType.Method, args)

    End Sub

    ''' <summary>
    ''' A line-by-line state machine. Every line is trimmed, uppercased and stripped of tabs, so
    ''' keyword and name checks ignore case. A line "NAME(...)" outside a function opens a function,
    ''' "{" starts its body, and "}" closes it. Lines in between are sorted into declarations,
    ''' assignments, calls and if statements. The matching "}" packages them into a CodeFunction.
    ''' </summary>
    Sub parser(inputText As String())
        Dim isSetFunct As Boolean = False

        Dim calls As New Collection(Of CodeLine)
        Dim varValues As New Collection(Of CodeLine)
        Dim funcVars As New Collection(Of CodeLine)
        Dim functionName As String = ""
        Dim isFunctionCode As Boolean = False
        Dim isIfStatement As Boolean = False
        Dim isIf As Boolean = False
        Dim isIfCode As Boolean = False
        Dim isElse As Boolean = False
        Dim isElseIfSkip As Boolean = False

        Dim ifs As New Collection(Of cIfStatement)
        ' Clearing first means each parse replaces the results of the previous one.
        FUNCTIONS.Clear()
        VARS.Clear()

        For Each function_content As String In inputText
            'totally cut the +(addition algo) from this 
            function_content = function_content.Trim.ToUpper
            ' Tabs inside the line are removed too, not only leading ones.
            function_content = function_content.Replace(ChrW(9), "")
            If function_content = "" Then
                Continue For
            End If
            Dim line As String() = New String() {}
            Dim current_var As String = ""
            Dim lineCount As Integer = 0
            Dim isFunct As Boolean = False
            ' Outside a function, "X = 5" is split into a name part and a value part. Inside a
            ' function the whole line stays together and is split later by the "=" branch. Any
            ' line containing the letters IF, as in DIFF = 1, is never split here.
            If Not isSetFunct And function_content.Contains("=") And Not function_content.Contains("IF") Then
                line = function_content.Split("=")
                isFunct = True
            Else
                line = New String() {function_content}
            End If
            For Each port As String In line
                ' The first part of a split line becomes current_var, which later branches use as
                ' the target name. It is reset on every input line.
                If lineCount = 0 And isFunct Then
                    If current_var.Contains("VAR") Then

                    End If
                    current_var = port
                End If
                ' And binds tighter than Or. This reads as (a value part of a split line outside a
                ' function) Or (any unsplit line), so the name part of a split line is never
                ' treated as code.
                If lineCount > 0 And isFunct And Not isSetFunct Or lineCount >= 0 And Not isFunct Then
                    'code line

                    If port.Contains("[") Then
                        ' "X = [1,2]" becomes a global array named X holding the values "1" and
                        ' "2".
                        Dim bareVal As String = parseArray(port)
                        Dim cc As CodeLine = parseObject(bareVal)
                        cc.Type = CodeLine.types.cArray
                        cc.Name = current_var.Trim
                        VARS.Add(cc)

                    ElseIf port.Contains("=") And Not port.Contains("IF") Then
                        'ignore equation


                        Dim splited As String() = port.Split("=")
                        ' Lines reach this branch unsplit, that is, inside a function body. The
                        ' value part keeps its leading space, as in " 5".
                        Console.WriteLine(" FUNC VAR")
                        'save to thsi function
                        If isIfStatement Then
                            Console.WriteLine("IF VAR")
                            If Not splited(0).Contains("VAR ") Then
                                'var values
                                Dim cl As New CodeLine
                                cl.Name = splited(0).Trim
                                cl.Values.Add(splited(1))
                                cl.findTypes()
                                cl.Type = CodeLine.types.cVariable
                                ifs(ifs.Count - 1).ifVarVals.Add(cl)
                            Else
                                'var lines
                                Dim cl As New CodeLine
                                cl.Name = splited(0).Trim
                                cl.Values.Add(splited(1))
                                cl.findTypes()
                                cl.Type = CodeLine.types.cVariable
                                ifs(ifs.Count - 1).ifVars.Add(cl)
                            End If
                        Else
                            ' "VAR X = 1" becomes a declaration in funcVars, later the function's
                            ' Vars that getVar searches. "X = 2" becomes an assignment in
                            ' varValues, which evalCode runs through setVar. The "VAR " prefix
                            ' stays in the name until getVar strips it.
                            If splited(0).Contains("VAR ") Then
                                Dim cl As New CodeLine
                                cl.Name = splited(0).Trim
                                cl.Values.Add(splited(1))
                                cl.findTypes()
                                cl.Type = CodeLine.types.cVariable

                                funcVars.Add(cl)
                            Else
                                Dim cl As New CodeLine
                                cl.Name = splited(0).Replace("VAR ", "")
                                cl.Values.Add(splited(1))
                                cl.findTypes()
                                cl.Type = CodeLine.types.cVariable
                                varValues.Add(cl)
                            End If
                        End If
                    ElseIf port.Contains("{") Then

                        'function start
                        If isIfStatement Then
                            isIfCode = True
                            Console.WriteLine("IF statement func code")
                        ElseIf isSetFunct Then
                            isFunctionCode = True
                            Console.WriteLine("{  function start")
                        Else
                            'its an object
                            Console.WriteLine("{ OBJECT VAR")
                            ' "{A, B}" becomes a global object with the trimmed values "A" and
                            ' "B".
                            Dim cl As CodeLine = parseObject(port)
                            cl.Type = CodeLine.types.cObject
                            cl.Name = current_var.Trim
                            VARS.Add(cl)
                        End If

                    ElseIf port.Contains("}") Then
                        'function end
                        If isIfStatement And isIfCode Then
                            Console.WriteLine("} if statement close")
                            'we need to skip the closing brakcet used to close the call
                            isIfStatement = False
                            isIfCode = False
                        ElseIf Not isIfStatement And Not isIfCode Then

                            If isSetFunct Then


                                isFunctionCode = False
                                isSetFunct = False
                                Console.WriteLine("} FUNCTION END")
                                ' The collected lists are copied into the new function before the
                                ' shared buffers are cleared for the next function. Clearing first
                                ' would leave the function empty.
                                Dim thisFunction As New CodeFunction
                                For Each item As cIfStatement In ifs
                                    thisFunction.Ifs.Add(item)
                                Next
                                For Each item As CodeLine In funcVars
                                    thisFunction.Vars.Add(item)
                                Next
                                For Each item As CodeLine In calls
                                    thisFunction.Calls.Add(item)
                                Next
                                For Each item As CodeLine In varValues
                                    thisFunction.VarValues.Add(item)
                                Next
                                thisFunction.Name = functionName
                                FUNCTIONS.Add(thisFunction)
                                varValues.Clear()
                                funcVars.Clear()
                                ifs.Clear()
                                calls.Clear()
                            End If

                        End If

                    ElseIf port.Contains("IF") Or (port.Contains("ELSEIF") And isIf) Or (port.Contains("ELSE") And isIf) Then
                        isIfCode = False

                        Dim forIf As String = port
                        Dim ifId As Integer = 0
                        ' "ELSEIF" also contains "IF", so it is excluded here explicitly. The ids
                        ' 0, 1 and 2 mark IF, ELSEIF and ELSE, which evalCode uses to chain
                        ' branches.
                        If port.Contains("IF") And Not port.Contains("ELSEIF") Then
                            'if statement
                            Console.WriteLine("IF statement")

                            isIfStatement = True
                            isElseIfSkip = False
                            isElse = False
                            isIf = True
                            ifId = 0
                            forIf = port.Replace("IF", "")
                            isElse = False
                            isElseIfSkip = False
                        ElseIf port.Contains("ELSEIF") And isIf Then
                            ifId = 1
                            Console.WriteLine("ELSEIF statement")
                            forIf = port.Replace("ELSEIF", "")
                            ' ELSEIF and ELSE set isIfStatement again, so the following "{" opens
                            ' their own body.
                            isElseIfSkip = True
                            isIfStatement = True
                        ElseIf port.Contains("ELSE") And isIf Then
                            ifId = 2
                            forIf = port.Replace("ELSE", "")
                            Console.WriteLine("ELSE statement")
                            isElse = True
                            isIfStatement = True
                        End If

                        'if statement
                        Dim statement As cIfStatement = parseIfOperations(forIf, ifId)

                        ' Statements are kept in source order; evalCode relies on that order to
                        ' link ELSEIF and ELSE to the IF before them.
                        ifs.Add(statement)


                    ElseIf port.Contains("(") Or port.Contains(")") Then
                        'function call
                        If Not isIfStatement Then
                            Console.WriteLine("() FUNCTION")
                            'it's a method found outside of function
                            'fire this if we're not already calling a function
                            If Not isSetFunct Then

                                isSetFunct = True
                                'parse name, it's within port
                                Dim splitd As String() = port.Split("(")
                                functionName = Trim(splitd(0))


                            ElseIf port.Contains(",") Then
                                'its a part of a function call
                                MsgBox("func")
                                Dim callLine As New CodeLine()
                                Console.WriteLine("notFunction and contains comma")
                                ' "F(A,B)" becomes "F,A,B", giving the name "F" and the values "A"
                                ' and "B".
                                Dim parts As String() = Split(port.Replace("(", ",").Replace(")", ""), ",")
                                If parts.Length > 0 Then
                                    Dim cnt As Integer = 0
                                    For Each item As String In parts
                                        If cnt = 0 Then
                                            callLine.Name = item
                                        Else
                                            callLine.Values.Add(item)
                                        End If
                                        cnt += 1
                                    Next
                                    callLine.findTypes()
                                    calls.Add(callLine)
                                End If

                            Else
                                ' "F(A)" gives the name "F" and the value "A". "F()" still adds
                                ' one empty value, which evalCode needs when it reads Values(0).
                                Dim parts As String() = port.Split("(")
                                Dim callLine As New CodeLine()
                                callLine.Name = Trim(parts(0))
                                callLine.Values.Add(parts(1).Replace(")", ""))
                                calls.Add(callLine)

                            End If
                        Else
                            'we are adding calls to the ifstatements
                            Dim name As String = port.Substring(0, port.IndexOf("("))
                            Dim values As String = port.Substring(port.IndexOf("("), port.Length - port.IndexOf("("))
                            Dim callLine As New CodeLine()
                            callLine.Name = Trim(name)
                            If values.Contains(",") Then
                                For Each part As String In values.Split(",")
                                    part = part.Replace("(", "")
                                    part = part.Replace(")", "")
                                    part = part.Replace(";", "")
                                    callLine.Values.Add(part)
                                Next
                                callLine.findTypes()
                            Else
                                values = values.Replace("(", "")
                                values = values.Replace(")", "")
                                callLine.Values.Add(values)
                                callLine.findTypes()
                            End If

                            ifs(ifs.Count - 1).ifFunction.Add(callLine)

                        End If

                    Else
                        ' Any other line is a bare statement. Inside an if body it becomes an
                        ' ifFunction entry named current_var. Inside a function it becomes a
                        ' cFunction entry in funcVars. Outside both, it is kept as a global only
                        ' when current_var carries "VAR ". Lines between an if header and its "{"
                        ' are dropped.
                        If Not isIfStatement Or (isIfCode And isIfStatement) Then
                            If isIfCode And isIfStatement Then
                                'check name against function name
                                Dim callLine As New CodeLine
                                callLine.Name = current_var
                                callLine.Values.Add(port)
                                callLine.findTypes()
                                ifs(ifs.Count - 1).ifFunction.Add(callLine)
                            Else
                                If isSetFunct Then
                                    Console.WriteLine("isFunction")
                                    Dim cl As New CodeLine
                                    cl.Name = current_var.Trim
                                    cl.Values.Add(port)
                                    cl.findTypes()
                                    cl.Type = CodeLine.types.cFunction
                                    funcVars.Add(cl)
                                Else

                                    Console.WriteLine("else")
                                    'check thsi out later
                                    'returns an extra quotation mark
                                    If current_var.Contains("VAR ") Then
                                        port = port.Replace("VAR ", "")
                                        Dim cl As New CodeLine
                                        cl.Name = current_var.Trim
                                        cl.Values.Add(port.Trim)
                                        cl.findTypes()
                                        cl.Type = CodeLine.types.cVariable
                                        VARS.Add(cl)
                                    End If

                                End If
                            End If
                        End If
                    End If
                End If
                ' lineCount tells the name part (0) apart from the value parts of a split line.
                lineCount += 1
            Next

        Next
    End Sub

    ''' <summary>
    ''' Returns the text between the first "[" and the next "[" or the end, with every "]" removed;
    ''' "[1,2]" gives "1,2". A line without "[" throws on parts(1).
    ''' </summary>
    Function parseArray(lineItem As String) As String
        Dim parts As String()
        parts = Split(lineItem, "[", -1)
        Dim bareVal As String = parts(1).Replace("]", "")
        Return bareVal
    End Function

    ''' <summary>
    ''' Braces win: the text after the first "{", with all "}" removed, is split on commas and
    ''' trimmed, so "{1, 2}" gives "1" and "2". Without both braces, commas alone split the text.
    ''' Otherwise the whole text becomes one untrimmed value.
    ''' </summary>
    Function parseObject(lineItem As String) As CodeLine
        Dim result As New CodeLine
        If lineItem.Contains("{") And lineItem.Contains("}") Then
            Dim parts As String() = Split(lineItem, "{", -1)
            Dim var_vals As String = parts(1).Replace("}", "")
            If var_vals.Contains(",") Then
                For Each part As String In var_vals.Split(",")
                    result.Values.Add(part.Trim)
                Next
                result.findTypes()
            Else
                result.Values.Add(var_vals.Trim)
                result.findTypes()
            End If
        ElseIf lineItem.Contains(",") Then
            'no {}
            For Each part As String In lineItem.Split(",")
                result.Values.Add(part.Trim)
            Next
            result.findTypes()
        Else
            'its a pur type really, set it as one via codeline
            result.Values.Add(lineItem)
            result.findTypes()
        End If
        Return result
    End Function

    ''' <summary>
    ''' Compares only the first value of each CodeLine, and only when both first types are the same.
    ''' An Int32 2 against a Single 2.0 is False. Strings support only "==" and "!="; any other
    ''' operator, or an empty line, gives False.
    ''' </summary>
    Function CompareTo(one As CodeLine, other As CodeLine, ioperator As String) As Boolean
        Dim returnBool As Boolean = False
        If other.Values.Count = 0 Then
            Return returnBool
        End If
        If one.Values.Count > 0 Then

            Dim vValue1 As String = one.Values(0).Trim
            Dim vValue2 As String = other.Values(0).Trim


            If other.ValueTypes(0) = one.ValueTypes(0) Then
                If other.ValueTypes(0) = "String" Then
                    If ioperator = "==" And vValue1 = vValue2 Then returnBool = True
                    If ioperator = "!=" And Not vValue1 = vValue2 Then returnBool = True
                ElseIf other.ValueTypes(0) = "Int32" Then
                    Dim int1 As Integer = 0
                    Dim int2 As Integer = 0
                    ' TryParse guards the Int32 case, so unparsable text gives False instead of
                    ' throwing.
                    If Integer.TryParse(vValue1, int1) And Integer.TryParse(vValue2, int2) Then
                        If ioperator = "==" And Integer.Parse(vValue1) = Integer.Parse(vValue2) Then returnBool = True
                        If ioperator = "!=" And Not Integer.Parse(vValue1) = Integer.Parse(vValue2) Then returnBool = True
                        If ioperator = "<" And Integer.Parse(vValue1) < Integer.Parse(vValue2) Then returnBool = True
                        If ioperator = ">" And Integer.Parse(vValue1) > Integer.Parse(vValue2) Then returnBool = True
                        If ioperator = "<=" And Integer.Parse(vValue1) <= Integer.Parse(vValue2) Then returnBool = True
                        If ioperator = ">=" And Integer.Parse(vValue1) >= Integer.Parse(vValue2) Then returnBool = True
                    End If
                ElseIf other.ValueTypes(0) = "Single" Then
                    If ioperator = "==" And Single.Parse(vValue1) = Single.Parse(vValue2) Then returnBool = True
                    If ioperator = "!=" And Not Single.Parse(vValue1) = Single.Parse(vValue2) Then returnBool = True
                    If ioperator = "<" And Single.Parse(vValue1) < Single.Parse(vValue2) Then returnBool = True
                    If ioperator = ">" And Single.Parse(vValue1) > Single.Parse(vValue2) Then returnBool = True
                    If ioperator = "<=" And Single.Parse(vValue1) <= Single.Parse(vValue2) Then returnBool = True
                    If ioperator = ">=" And Single.Parse(vValue1) >= Single.Parse(vValue2) Then returnBool = True
                End If
            End If
        End If

        Return returnBool
    End Function

    ''' <summary>
    ''' Splits a condition on " AND " (uppercase, spaces required). Each part adds one entry to
    ''' operations and two to operands, so part k uses operands 2k and 2k+1. A part with no
    ''' operator adds "" and an empty right side.
    ''' </summary>
    Function parseIfOperations(ifstr As String, type As Integer) As cIfStatement
        Dim ifstatement As New cIfStatement()
        ifstatement.id = type
        Dim ifstrs As String() = Split(ifstr, " AND ", -1)
        Dim i As Integer = 0
        If ifstrs.Length = 0 Then
            ifstrs = New String() {ifstr}
        End If
        While i < ifstrs.Length
            Dim p As String = ifstrs(i)
            p = p.Trim()
            ' Two-character operators are tested before "<" and ">", because "X >= 3" also
            ' contains ">". "X == 1 AND Y > 2" gives the operations "==" and ">" with the operands
            ' X, 1, Y and 2.
            If p.Contains("==") Then
                'equals
                Dim s As String() = Split(p, "==", -1)
                ifstatement.operations.Add("==")
                ifstatement.operands.Add(s(0).Trim)
                ifstatement.operands.Add(s(1).Trim)
                i += 1
            ElseIf p.Contains("!=") Then
                'not equals
                Dim s As String() = Split(p, "!=", -1)
                ifstatement.operations.Add("!=")
                ifstatement.operands.Add(s(0).Trim)
                ifstatement.operands.Add(s(1).Trim)
                i += 1
            ElseIf p.Contains(">=") Then
                'greater than equal
                Dim s As String() = Split(p, ">=", -1)
                ifstatement.operations.Add(">=")
                ifstatement.operands.Add(s(0).Trim)
                ifstatement.operands.Add(s(1).Trim)
                i += 1
            ElseIf p.Contains("<=") Then
                'less than equal
                Dim s As String() = Split(p, "<=", -1)
                ifstatement.operations.Add("<=")
                ifstatement.operands.Add(s(0).Trim)
                ifstatement.operands.Add(s(1).Trim)
                i += 1
            ElseIf p.Contains("<") Then
                'less than
                Dim s As String() = Split(p, "<", -1)
                ifstatement.operations.Add("<")
                ifstatement.operands.Add(s(0).Trim)
                ifstatement.operands.Add(s(1).Trim)
                i += 1
            ElseIf p.Contains(">") Then
                Dim s As String() = Split(p, ">", -1)
                ifstatement.operations.Add(">")
                ifstatement.operands.Add(s(0).Trim)
                ifstatement.operands.Add(s(1).Trim)
                i += 1
            Else
                ifstatement.operations.Add("")
                ifstatement.operands.Add(p)
                ifstatement.operands.Add("")
                i += 1
            End If
        End While

        Return ifstatement
    End Function

    ''' <summary>
    ''' Runs every function whose name matches callLine, not only the first. A function that lists
    ''' itself among its calls re-enters here with no depth limit.
    ''' </summary>
    Sub findFunction(callLine As CodeLine)
        ' count is the function's position in FUNCTIONS and picks the node to color under the
        ' root's second child. This assumes the tree lists functions in the same order.
        Dim foundFunction As Boolean = False
        Dim count As Integer = 0
        For Each func As CodeFunction In FUNCTIONS
            If callLine.Name = func.Name Then
                evalCode(func)
                foundFunction = True
                If My.Forms.IWEInterpretor.TreeView1.Nodes(0).Nodes.Count > 1 Then
                    My.Forms.IWEInterpretor.TreeView1.Nodes(0).Nodes(1).Nodes(count).ForeColor = Color.DarkGreen
                End If

            End If
            count += 1
        Next
        ' A name with no parsed function is treated as external and only logged, for example as
        ' "PRINT(A,B)".
        If Not foundFunction Then
            Dim signature As String = callLine.Name & "("
            Dim k As Integer = 0
            For Each value As String In callLine.Values
                signature &= value
                If k < callLine.Values.Count - 1 Then
                    signature &= ","
                End If
                k += 1
            Next
            signature &= ")"
            Console.WriteLine("Calling external func " & signature)
        End If
    End Sub

    ''' <summary>
    ''' Runs in three phases in a fixed order: assignments, then calls, then the if chain. So calls
    ''' and conditions see the values the assignments just set.
    ''' </summary>
    Sub evalCode(func As CodeFunction)
        Dim i As Integer = 0
        For Each assignment As CodeLine In func.VarValues

            Dim value As String = assignment.Values(0)
            ' Any operator character sends the value through calculateEquation, including a
            ' leading minus. "-5" evaluates as 0-5 = -5, and "2*3+1" becomes "7". Results are
            ' always whole numbers.
            If value.Contains("+") Or value.Contains("-") Or value.Contains("*") Or value.Contains("/") Then
                value = calculateEquation(assignment.Values(0).Trim, func).Values(0)
            End If
            EXECUTECODE("setVar", New String() {assignment.Name.Trim, value})
            ' i must match the order of VarValues under the root's first child. A called function
            ' may have more assignments than that list shows.
            If My.Forms.IWEInterpretor.TreeView1.Nodes(0).Nodes.Count > 1 AndAlso My.Forms.IWEInterpretor.TreeView1.Nodes(0).Nodes(0).Nodes.Count > i Then
                My.Forms.IWEInterpretor.TreeView1.Nodes(0).Nodes(0).Nodes(i).ForeColor = Color.Red
            End If
            i += 1

        Next
        i = 0
        ' Each call first runs any parsed function with that name, then passes the call's name and
        ' first value to setVar.
        For Each callLine As CodeLine In func.Calls

            findFunction(callLine)
            EXECUTECODE("setVar", New String() {callLine.Name.Trim, callLine.Values(0)})

            i += 1

        Next
        ' An id 0 entry starts a new chain and records its result. Each later ELSEIF or ELSE is
        ' evaluated only while nothing earlier in the chain succeeded. For IF false, ELSEIF true,
        ' ELSE, the ELSE is skipped.
        Dim preif As Boolean = False 'if use previous val for next statement
        For Each sif As cIfStatement In func.Ifs
            If sif.id = 0 Then
                preif = sif.evaluate(func)
            ElseIf preif = False Then
                preif = sif.evaluate(func)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs every parsed function's assignments and if chains in FUNCTIONS order. Unlike evalCode,
    ''' it passes values to setVar as stored, without computing equations or names trimmed, and it
    ''' runs no calls and colors no tree nodes.
    ''' </summary>
    Sub evalAllCode()
        For Each func As CodeFunction In FUNCTIONS
            For Each assignment As CodeLine In func.VarValues
                EXECUTECODE("setVar", New String() {assignment.Name, assignment.Values(0)})
            Next
            Dim preif As Boolean = False
            For Each sif As cIfStatement In func.Ifs
                If sif.id = 0 Then
                    preif = sif.evaluate(func)
                ElseIf preif = False Then
                    preif = sif.evaluate(func)
                End If
            Next
        Next
    End Sub

End Module
