''' <summary>
''' Application-level exception carrying only a caller-supplied message, forwarded unchanged to the
''' System.ApplicationException base constructor.
''' </summary>
Public Class MessageNotInterpretableException
    Inherits System.ApplicationException

    Public Sub New(msg As String)
        MyBase.New(msg)
    End Sub

End Class
