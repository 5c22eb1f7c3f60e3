''' <summary>
''' Declares the public Settingsvb class; this declaration adds no members or behavior of its own.
''' </summary>
Public Class Settingsvb

End Class
