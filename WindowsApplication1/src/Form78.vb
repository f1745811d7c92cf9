''' <summary>
''' Declared by other code (Module1 / a host) and shown by none; it has no job of its own.
''' </summary>
Public Class Form78

End Class
