' Defines two directions; each member carries a Description attribute with display text.
Imports System.ComponentModel

Public Enum Direction As Integer
    <Description("rises")>
    Up = 0
    <Description("falls")>
    Down = 1
End Enum
