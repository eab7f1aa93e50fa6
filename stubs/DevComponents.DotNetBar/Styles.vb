' Stand-in for DotNetBar: the enums and style objects that the form's designer sets. Values are kept
' as set; nothing draws them.

Public Enum eCornerType
    Square
End Enum

Public Enum eDotNetBarStyle
    StyleManagerControlled
    OfficeMobile2014
End Enum

Public Enum eButtonColor
    OrangeWithBackground
End Enum

Public Enum eBorderType
    SingleLine
End Enum

Public Enum eColorSchemePart
    PanelBorder
    PanelText
End Enum

Public Class ElementColor
    Public Property Color As Color
    Public Property ColorSchemePart As eColorSchemePart
End Class

Public Class ElementStyle
    Public Property CornerType As eCornerType
    Public Property [Class] As String
    Public Property Alignment As StringAlignment
    Public ReadOnly Property BackColor1 As New ElementColor()
    Public Property Border As eBorderType
    Public ReadOnly Property BorderColor As New ElementColor()
    Public ReadOnly Property ForeColor As New ElementColor()
    Public Property GradientAngle As Integer
End Class

Public Class RoundRectangleShapeDescriptor
    Public Sub New(cornerSize As Integer)
    End Sub
End Class
