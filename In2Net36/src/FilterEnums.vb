#Region "Enums"
Public Enum HAlign
    Left
    Center
    Right
End Enum

Public Enum VAlign
    Top
    Middle
    Bottom
End Enum

Public Enum Orientation
    Vertical
    Horizontal
End Enum

''' <summary>
''' Normal is the first member, so it is the default value of an unset Brightness.
''' </summary>
Public Enum Brightness
    Normal
    Bright
    Custom
End Enum
#End Region
