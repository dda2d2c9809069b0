''' <summary>
''' Application-level exception whose only content is the caller-supplied message text, passed
''' unchanged to System.ApplicationException.
''' </summary>
Public Class EmptyMessageException
    Inherits System.ApplicationException

    Public Sub New(msg As String)
        MyBase.New(msg)
    End Sub

End Class
