''' <summary>
''' Holds no members, state or behavior of its own.
''' </summary>
Public Class Options

End Class
