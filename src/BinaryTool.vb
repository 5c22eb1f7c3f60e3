''' <summary>
''' Declares a class visible only within its own assembly, with no fields, methods or behavior.
''' </summary>
Friend Class BinaryTool

End Class
