' Adds a public parameterless constructor to the sealed, partial settings class in the My
' namespace.
Option Strict On
Option Explicit On


Namespace My

    Partial Friend NotInheritable Class MySettings

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
