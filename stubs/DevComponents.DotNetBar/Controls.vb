' Stand-in for DotNetBar: its controls are Windows Forms' own, with the designer's extra properties
' kept as set.

Public Class LabelX
    Inherits Label

    Public ReadOnly Property BackgroundStyle As New ElementStyle()
    Public Property Style As eDotNetBarStyle
    Public Property Symbol As String
    Public Property WordWrap As Boolean
End Class

Public Class ButtonX
    Inherits Button

    Public Property ColorTable As eButtonColor
    Public Property FocusCuesEnabled As Boolean
    Public Property Shape As RoundRectangleShapeDescriptor
    Public Property Style As eDotNetBarStyle
    Public Property Symbol As String
End Class

Public Class PanelEx
    Inherits Panel

    Public Property CanvasColor As Color
    Public Property ColorSchemeStyle As eDotNetBarStyle
    Public Property DisabledBackColor As Color
    Public ReadOnly Property Style As New ElementStyle()
End Class

Namespace Controls

    Public Class TextBoxX
        Inherits TextBox

        Public ReadOnly Property Border As New ElementStyle()
        Public Property DisabledBackColor As Color
        Public Property PreventEnterBeep As Boolean
        ''' <summary>
        ''' The watermark is only stored here; DotNetBar shows it in an empty box, but nothing draws
        ''' it.
        ''' </summary>
        Public Property WatermarkText As String
    End Class

End Namespace
