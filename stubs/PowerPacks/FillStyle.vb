' Stand-in for Microsoft.VisualBasic.PowerPacks, written for this program because the
' PowerPacks library is not available here. It has only the members the program calls.

Namespace Global.Microsoft.VisualBasic.PowerPacks

    ''' <summary>How a shape's inside is painted. Transparent (the default) leaves it unfilled.</summary>
    Public Enum FillStyle
        Transparent = 0
        Solid = 1
    End Enum

End Namespace
