''' <summary>
''' Writes comma-separated values into the entry of the shared IWE_Functions.VARS list whose name
''' matches, ignoring case, and returns True on a match or False otherwise.
''' </summary>
Public Class CodeExecution
    Function setVar(ByVal name As String, ByVal data As String)
        ' i tracks the For Each position so the matched entry can be updated by index.
        Dim i As Integer = 0
        For Each p As CodeLine In IWE_Functions.VARS
            ' Every entry checked before the match loses its "VAR " prefix, so names in the shared
            ' list are rewritten even when no entry matches.
            If p.Name.Contains("VAR ") Then
                p.Name = p.Name.Replace("VAR ", "")
            End If
            If p.Name.Trim.ToUpper = name.ToUpper Then
                Dim parts As String() = New String() {}
                Dim x As Integer = 0
                If data.Contains(",") Then
                    parts = data.Split(","c)
                Else
                    parts = {data}
                End If
                For Each j As String In parts
                    ' Extra parts are dropped: data "1,2,3" against an entry with two Values
                    ' writes only "1" and "2".
                    If IWE_Functions.VARS(i).Values.Count > x Then
                        IWE_Functions.VARS(i).Values(x) = parts(x)
                        IWE_Functions.VARS(i).findTypes()
                        Console.WriteLine("setting var: " & name & "= " & IWE_Functions.VARS(i).Values(0))
                    End If
                    x += 1
                Next
                Return True
            End If
            i += 1
        Next
        Return False
    End Function
    Function callNative(ByVal str As String) As Boolean

    End Function

End Class
