''' <summary>
''' Defines a public class that declares no members, so instances carry no state.
''' </summary>
Public Class Message

End Class
