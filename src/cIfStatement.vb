Imports System.Collections.ObjectModel

Public Class cIfStatement
    Public id = 0
    Public ifVars As New Collection(Of CodeLine)
    Public ifVarVals As New Collection(Of CodeLine)
    Public ifFunction As New Collection(Of CodeLine)
    Public operands As New Collection(Of String)
    Public operandTypes As New Collection(Of String)
    Public operations As New Collection(Of String)

    Public Function getIfStatement()
        Dim k As Integer, x As Integer = 0, op As String = ""
        For k = 0 To operands.Count - 1 Step 2
            ' For operands {a, 1, b, 2} and operations {=, >} this gives "a = 1 AND b > 2".
            op = op + operands.Item(k) + " " + operations.Item(x) + " " + operands.Item(k + 1)
            If k + 2 < operands.Count Then
                op += " AND "
            End If
            x += 1
        Next
        Return op
    End Function
    Public Sub findTypes()
        Dim t As New Collection(Of String)
        For Each operand As String In operands
            operand = Trim(operand)
            ' Numbers are checked before quotes: 1.5 gives Single, 15 gives Int32.
            If IsNumeric(operand) Then ' it's an integer or single
                If operand.Contains(".") Then
                    t.Add("Single")
                Else
                    t.Add("Int32")
                End If
            ElseIf operand.Contains("""") Then
                t.Add("String")
            Else
                Dim bool As Boolean = False
                If Boolean.TryParse(operand, bool) Then
                    t.Add("Boolean")
                Else
                    t.Add("Object")
                End If
            End If
        Next
        operandTypes = t
    End Sub
    Public Function evaluate(func As CodeFunction) As Boolean
        Dim eval As Boolean = False
        Dim ind As Integer = 0
        Dim i As Integer = 0
        findTypes()


        If operands.Count >= 2 Then
            ' Operands come in pairs, so operands needs an even count; operations holds one
            ' comparison per pair, indexed by i.
            While ind < operands.Count
                'need to evaluate operands
                'check the vars 
                Dim var1 As CodeLine = getVar(operands.Item(ind), func)
                Dim var2 As CodeLine = getVar(operands.Item(ind + 1), func)
                ' An ELSE (id 2) has no condition: once evalCode reaches it, its body runs. The pairs
                ' are joined by AND, so a pair that fails ends the test, and the body runs once, after
                ' the last pair held.
                If CompareTo(var1, var2, operations.Item(i)) = False And id <> 2 Then Exit While
                If ind + 2 >= operands.Count Then
                    Console.WriteLine("EXECUTING")
                    For Each statement In Me.ifFunction
                        findFunction(statement)
                    Next
                    For Each var In Me.ifVarVals
                        ' Only each assignment's first value is passed.
                        EXECUTECODE("setVar", New String() {var.Name, var.Values.Item(0)})
                    Next
                    ' True means every pair held and the body ran.
                    eval = True

                End If

                ind += 2
                i += 1
            End While
        End If

        Return eval
    End Function
End Class
