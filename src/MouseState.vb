''' <summary>
''' Stored as a Byte. None is zero, so an unset field reads as None.
''' </summary>
Public Enum MouseState As Byte
    None = 0
    Over = 1
    Down = 2
End Enum
