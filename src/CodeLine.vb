' Holds a named code entry with its value strings, a list of inferred type names that lines up
' with them, and a kind from types; the methods infer those types and join the lists into
' comma-separated text.
Imports System.Collections.ObjectModel

Public Class CodeLine
    Public Name As String
    Public Values As New Collection(Of String)
    Public ValueTypes As New Collection(Of String)
    Public Type As types = types.cVariable
    Public Enum types
        cVariable = 0
        cFunction = 1
        cArray = 2
        cObject = 3
    End Enum
    Public Enum retComparer
        NotEqual = 0
        Equal = 1
        Less = 2
        More = 3
    End Enum
    ''' <summary>
    ''' Rebuilds ValueTypes from scratch, one entry per value in the same order: "3.5" gives Single,
    ''' "42" gives Int32, anything containing a double quote gives String, "True" gives Boolean, and
    ''' anything else gives Object.
    ''' </summary>
    Public Sub findTypes()
        Dim foundTypes As New Collection(Of String)
        For Each v In Values
            ' Trimming affects only the classification; Values keeps its original strings.
            v = Trim(v)
            If IsNumeric(v) Then
                If v.Contains(".") Then
                    foundTypes.Add("Single")
                Else
                    foundTypes.Add("Int32")
                End If
            ElseIf v.Contains("""") Then
                foundTypes.Add("String")
            Else
                Dim b As Boolean = False
                If Boolean.TryParse(v, b) Then
                    foundTypes.Add("Boolean")
                Else
                    foundTypes.Add("Object")
                End If
            End If
        Next
        ValueTypes = foundTypes
    End Sub
    Public Function getValues()
        Dim r As String = ""
        Dim i = 0
        For Each v In Values
            r += v
            ' The separator is skipped after the last item, so {"1", "2"} gives "1, 2" and an
            ' empty list gives "".
            If i < Values.Count - 1 Then
                r += ", "
            End If
            i += 1
        Next
        Return r
    End Function
    ''' <summary>
    ''' Only the cArray kind is reported as "Array"; every other kind gives "Other".
    ''' </summary>
    Public Function getValueType()
        Dim r As String = "Other"
        If Type = types.cArray Then
            r = "Array"
        End If
        Return r
    End Function
    ''' <summary>
    ''' Joins ValueTypes the same way getValues joins Values, so the result reflects the last call
    ''' to findTypes.
    ''' </summary>
    Public Function getTypes()
        Dim r As String = ""
        Dim i = 0
        For Each v In ValueTypes
            r += v
            If i < ValueTypes.Count - 1 Then
                r += ", "
            End If
            i += 1
        Next
        Return r
    End Function
End Class
