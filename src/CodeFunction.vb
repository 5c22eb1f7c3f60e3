' Holds a named function's parsed content as collections of CodeLine entries, plus cIfStatement
' entries.
Imports System.Collections.ObjectModel

Public Class CodeFunction
    Public Name As String
    Public Vars As New Collection(Of CodeLine)
    Public Calls As New Collection(Of CodeLine)
    Public VarValues As New Collection(Of CodeLine)
    Public Ifs As New Collection(Of cIfStatement)
End Class
