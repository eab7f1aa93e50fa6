' Stand-in for DotNetBar: the Metro form and status bar, the status bar's items and MessageBoxEx, on
' Windows Forms' own Form, StatusStrip and MessageBox. LicenseKey is only kept: no key is made or
' checked here.

Public Class BaseItem
    Inherits ToolStripStatusLabel
End Class

Public Class LabelItem
    Inherits BaseItem

    Public Property AutoCollapseOnClick As Boolean
    Public Property Symbol As String
    Public Property WordWrap As Boolean
End Class

Public NotInheritable Class MessageBoxEx
    Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
        Return MessageBox.Show(owner, text, caption, buttons, icon, defaultButton)
    End Function
End Class

Namespace Metro

    Public Class MetroForm
        Inherits Form
    End Class

    Public Class MetroStatusBar
        Inherits StatusStrip

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property DragDropSupport As Boolean
        Public Property LicenseKey As String
        Public Property ResizeHandleVisible As Boolean
    End Class

End Namespace
