' Host contract exposing the world and game, taking callbacks for sent and received messages and
' mouse coordinates.
Imports Microsoft.Xna.Framework

Public Interface IGameForm
    ReadOnly Property World() As VirtualWorld
    ReadOnly Property Game() As Game
    Sub OnMessageRecievedByGame(ByVal m As Message)
    Sub OnMessageSentByGame(ByVal m As Message)
    Sub ProcessMouseCoordinates(ByVal x As Single, ByVal y As Single)
End Interface
