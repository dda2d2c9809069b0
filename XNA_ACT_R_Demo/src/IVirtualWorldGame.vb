' Contract for a game that exposes its read-only sprite batch.
Imports Microsoft.Xna.Framework.Graphics

Public Interface IVirtualWorldGame

    ReadOnly Property SpriteBatch() As SpriteBatch

End Interface
