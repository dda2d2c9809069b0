''' <summary>
''' Declares a public class with no members; instances hold no state and expose no behavior.
''' </summary>
Public Class VirtualWorld

End Class
