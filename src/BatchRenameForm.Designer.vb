<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchRenameForm
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchRenameForm))
        Me.FolderLabel = New DevComponents.DotNetBar.LabelX()
        Me.FolderTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.FindLabel = New DevComponents.DotNetBar.LabelX()
        Me.FindTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.OptionsLabel = New DevComponents.DotNetBar.LabelX()
        Me.StartButton = New DevComponents.DotNetBar.ButtonX()
        Me.StatusBar = New DevComponents.DotNetBar.Metro.MetroStatusBar()
        Me.StatusLabel = New DevComponents.DotNetBar.LabelItem()
        Me.StopButton = New DevComponents.DotNetBar.ButtonX()
        Me.MessageLabel = New DevComponents.DotNetBar.LabelX()
        Me.InstructionLabel = New DevComponents.DotNetBar.LabelX()
        Me.ReplaceLabel = New DevComponents.DotNetBar.LabelX()
        Me.ReplaceTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.OptionsPanel = New DevComponents.DotNetBar.PanelEx()
        Me.SuffixRadio = New System.Windows.Forms.RadioButton()
        Me.OptionsHeaderLabel = New DevComponents.DotNetBar.LabelX()
        Me.ReplaceRadio = New System.Windows.Forms.RadioButton()
        Me.PrefixRadio = New System.Windows.Forms.RadioButton()
        Me.RemoveRadio = New System.Windows.Forms.RadioButton()
        Me.OptionsPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'FolderLabel
        '
        Me.FolderLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.FolderLabel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FolderLabel.Location = New System.Drawing.Point(0, 9)
        Me.FolderLabel.Name = "FolderLabel"
        Me.FolderLabel.Size = New System.Drawing.Size(217, 23)
        Me.FolderLabel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.FolderLabel.Symbol = ""
        Me.FolderLabel.TabIndex = 8
        Me.FolderLabel.Text = "   Directory of the files:"
        '
        'FolderTextBox
        '
        Me.FolderTextBox.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.FolderTextBox.Border.Class = "TextBoxBorder"
        Me.FolderTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.FolderTextBox.DisabledBackColor = System.Drawing.Color.White
        Me.FolderTextBox.ForeColor = System.Drawing.Color.Black
        Me.FolderTextBox.Location = New System.Drawing.Point(223, 12)
        Me.FolderTextBox.Name = "FolderTextBox"
        Me.FolderTextBox.PreventEnterBeep = True
        Me.FolderTextBox.Size = New System.Drawing.Size(397, 21)
        Me.FolderTextBox.TabIndex = 1
        Me.FolderTextBox.TabStop = False
        Me.FolderTextBox.WatermarkText = "This is the Drop desd."
        '
        'FindLabel
        '
        Me.FindLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.FindLabel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindLabel.Location = New System.Drawing.Point(0, 51)
        Me.FindLabel.Name = "FindLabel"
        Me.FindLabel.Size = New System.Drawing.Size(217, 23)
        Me.FindLabel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.FindLabel.Symbol = ""
        Me.FindLabel.TabIndex = 2
        Me.FindLabel.Text = "   What to rename:"
        '
        'FindTextBox
        '
        Me.FindTextBox.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.FindTextBox.Border.Class = "TextBoxBorder"
        Me.FindTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.FindTextBox.DisabledBackColor = System.Drawing.Color.White
        Me.FindTextBox.ForeColor = System.Drawing.Color.Black
        Me.FindTextBox.Location = New System.Drawing.Point(223, 54)
        Me.FindTextBox.Name = "FindTextBox"
        Me.FindTextBox.PreventEnterBeep = True
        Me.FindTextBox.Size = New System.Drawing.Size(397, 21)
        Me.FindTextBox.TabIndex = 3
        Me.FindTextBox.TabStop = False
        Me.FindTextBox.WatermarkText = "Separate the things you want renmamed by commas. For example:    h,a,m"
        '
        'OptionsLabel
        '
        Me.OptionsLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OptionsLabel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionsLabel.Location = New System.Drawing.Point(0, 265)
        Me.OptionsLabel.Name = "OptionsLabel"
        Me.OptionsLabel.Size = New System.Drawing.Size(94, 23)
        Me.OptionsLabel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OptionsLabel.Symbol = ""
        Me.OptionsLabel.TabIndex = 5
        Me.OptionsLabel.Text = "Information:"
        '
        'StartButton
        '
        Me.StartButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.StartButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.StartButton.FocusCuesEnabled = False
        Me.StartButton.Location = New System.Drawing.Point(0, 294)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.StartButton.Size = New System.Drawing.Size(300, 23)
        Me.StartButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.StartButton.Symbol = ""
        Me.StartButton.TabIndex = 0
        Me.StartButton.Text = "Start"
        '
        'StatusBar
        '
        Me.StatusBar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StatusBar.ContainerControlProcessDialogKey = True
        Me.StatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar.DragDropSupport = True
        Me.StatusBar.Font = New System.Drawing.Font("Segoe UI", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.StatusLabel})
        Me.StatusBar.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.StatusBar.Location = New System.Drawing.Point(0, 323)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.ResizeHandleVisible = False
        Me.StatusBar.Size = New System.Drawing.Size(623, 33)
        Me.StatusBar.TabIndex = 11
        Me.StatusBar.Text = "MetroStatusBar1"
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoCollapseOnClick = False
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Symbol = ""
        Me.StatusLabel.Text = "Ready"
        Me.StatusLabel.WordWrap = True
        '
        'StopButton
        '
        Me.StopButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.StopButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.StopButton.Enabled = False
        Me.StopButton.FocusCuesEnabled = False
        Me.StopButton.Location = New System.Drawing.Point(323, 294)
        Me.StopButton.Name = "StopButton"
        Me.StopButton.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.StopButton.Size = New System.Drawing.Size(300, 23)
        Me.StopButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.StopButton.Symbol = ""
        Me.StopButton.TabIndex = 12
        Me.StopButton.Text = "Stop"
        '
        'MessageLabel
        '
        Me.MessageLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MessageLabel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MessageLabel.Location = New System.Drawing.Point(100, 265)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(520, 23)
        Me.MessageLabel.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.MessageLabel.TabIndex = 6
        Me.MessageLabel.Text = "The directory you chose doesn't exist."
        Me.MessageLabel.WordWrap = True
        '
        'InstructionLabel
        '
        Me.InstructionLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.InstructionLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstructionLabel.Location = New System.Drawing.Point(61, 80)
        Me.InstructionLabel.Name = "InstructionLabel"
        Me.InstructionLabel.Size = New System.Drawing.Size(527, 21)
        Me.InstructionLabel.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.InstructionLabel.TabIndex = 15
        Me.InstructionLabel.Text = "(You can, by the Way, Delete Files By Checking ""Remove""  Just tick in the Ones Yo" & _
    "u'd prefer the Software to remove)."
        Me.InstructionLabel.WordWrap = True
        '
        'ReplaceLabel
        '
        Me.ReplaceLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReplaceLabel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReplaceLabel.Location = New System.Drawing.Point(0, 107)
        Me.ReplaceLabel.Name = "ReplaceLabel"
        Me.ReplaceLabel.Size = New System.Drawing.Size(217, 23)
        Me.ReplaceLabel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ReplaceLabel.Symbol = ""
        Me.ReplaceLabel.TabIndex = 16
        Me.ReplaceLabel.Text = "   With what to replace it:"
        '
        'ReplaceTextBox
        '
        Me.ReplaceTextBox.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.ReplaceTextBox.Border.Class = "TextBoxBorder"
        Me.ReplaceTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReplaceTextBox.DisabledBackColor = System.Drawing.Color.White
        Me.ReplaceTextBox.ForeColor = System.Drawing.Color.Black
        Me.ReplaceTextBox.Location = New System.Drawing.Point(223, 110)
        Me.ReplaceTextBox.Name = "ReplaceTextBox"
        Me.ReplaceTextBox.PreventEnterBeep = True
        Me.ReplaceTextBox.ReadOnly = True
        Me.ReplaceTextBox.Size = New System.Drawing.Size(400, 21)
        Me.ReplaceTextBox.TabIndex = 17
        Me.ReplaceTextBox.TabStop = False
        Me.ReplaceTextBox.WatermarkText = "On ""Remove"" Mode, a comma is the default divider. You canot remove all, though."
        '
        'OptionsPanel
        '
        Me.OptionsPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OptionsPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.OptionsPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OptionsPanel.Controls.Add(Me.SuffixRadio)
        Me.OptionsPanel.Controls.Add(Me.OptionsHeaderLabel)
        Me.OptionsPanel.Controls.Add(Me.ReplaceRadio)
        Me.OptionsPanel.Controls.Add(Me.PrefixRadio)
        Me.OptionsPanel.Controls.Add(Me.RemoveRadio)
        Me.OptionsPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.OptionsPanel.Location = New System.Drawing.Point(0, 137)
        Me.OptionsPanel.Name = "OptionsPanel"
        Me.OptionsPanel.Size = New System.Drawing.Size(623, 122)
        Me.OptionsPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.OptionsPanel.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.OptionsPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.OptionsPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.OptionsPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.OptionsPanel.Style.GradientAngle = 90
        Me.OptionsPanel.TabIndex = 18
        '
        'SuffixRadio
        '
        Me.SuffixRadio.AutoSize = True
        Me.SuffixRadio.Location = New System.Drawing.Point(12, 101)
        Me.SuffixRadio.Name = "SuffixRadio"
        Me.SuffixRadio.Size = New System.Drawing.Size(151, 17)
        Me.SuffixRadio.TabIndex = 23
        Me.SuffixRadio.Text = "Replace by File Name"
        Me.SuffixRadio.UseVisualStyleBackColor = True
        '
        'OptionsHeaderLabel
        '
        Me.OptionsHeaderLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OptionsHeaderLabel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionsHeaderLabel.Location = New System.Drawing.Point(3, 5)
        Me.OptionsHeaderLabel.Name = "OptionsHeaderLabel"
        Me.OptionsHeaderLabel.Size = New System.Drawing.Size(126, 23)
        Me.OptionsHeaderLabel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OptionsHeaderLabel.Symbol = ""
        Me.OptionsHeaderLabel.TabIndex = 22
        Me.OptionsHeaderLabel.Text = "What I'll Do:"
        '
        'ReplaceRadio
        '
        Me.ReplaceRadio.AutoSize = True
        Me.ReplaceRadio.Location = New System.Drawing.Point(12, 55)
        Me.ReplaceRadio.Name = "ReplaceRadio"
        Me.ReplaceRadio.Size = New System.Drawing.Size(70, 17)
        Me.ReplaceRadio.TabIndex = 2
        Me.ReplaceRadio.Text = "Remove"
        Me.ReplaceRadio.UseVisualStyleBackColor = True
        '
        'PrefixRadio
        '
        Me.PrefixRadio.AutoSize = True
        Me.PrefixRadio.Location = New System.Drawing.Point(12, 78)
        Me.PrefixRadio.Name = "PrefixRadio"
        Me.PrefixRadio.Size = New System.Drawing.Size(161, 17)
        Me.PrefixRadio.TabIndex = 1
        Me.PrefixRadio.Text = "Replace by the Extension"
        Me.PrefixRadio.UseVisualStyleBackColor = True
        '
        'RemoveRadio
        '
        Me.RemoveRadio.AutoSize = True
        Me.RemoveRadio.Checked = True
        Me.RemoveRadio.Location = New System.Drawing.Point(12, 34)
        Me.RemoveRadio.Name = "RemoveRadio"
        Me.RemoveRadio.Size = New System.Drawing.Size(72, 17)
        Me.RemoveRadio.TabIndex = 0
        Me.RemoveRadio.TabStop = True
        Me.RemoveRadio.Text = "Remove"
        Me.RemoveRadio.UseVisualStyleBackColor = True
        '
        'BatchRenameForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(623, 356)
        Me.Controls.Add(Me.OptionsPanel)
        Me.Controls.Add(Me.ReplaceTextBox)
        Me.Controls.Add(Me.ReplaceLabel)
        Me.Controls.Add(Me.InstructionLabel)
        Me.Controls.Add(Me.StopButton)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.StartButton)
        Me.Controls.Add(Me.MessageLabel)
        Me.Controls.Add(Me.OptionsLabel)
        Me.Controls.Add(Me.FolderLabel)
        Me.Controls.Add(Me.FolderTextBox)
        Me.Controls.Add(Me.FindLabel)
        Me.Controls.Add(Me.FindTextBox)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "BatchRenameForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Batch File Renamer v1.0                         by Sam Carter <sam.carter@example.com>"
        Me.OptionsPanel.ResumeLayout(False)
        Me.OptionsPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FolderTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents FolderLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents FindTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents FindLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents OptionsLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents StartButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StatusBar As DevComponents.DotNetBar.Metro.MetroStatusBar
    Friend WithEvents StatusLabel As DevComponents.DotNetBar.LabelItem
    Friend WithEvents StopButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents MessageLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents InstructionLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents ReplaceLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents ReplaceTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents OptionsPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ReplaceRadio As System.Windows.Forms.RadioButton
    Friend WithEvents PrefixRadio As System.Windows.Forms.RadioButton
    Friend WithEvents RemoveRadio As System.Windows.Forms.RadioButton
    Friend WithEvents OptionsHeaderLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents SuffixRadio As System.Windows.Forms.RadioButton
End Class
