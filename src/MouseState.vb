''' <summary>
''' Four mouse states, numbered 0 to 3, stored as a Byte.
''' </summary>
Friend Enum MouseState As Byte

    None = 0
    Over = 1
    Down = 2
    Block = 3
End Enum
