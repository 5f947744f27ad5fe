<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVinReader
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVinReader))
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.EditTemplatesItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditWorkOrderItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditSafetyItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditCustom1Item = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditCustom2Item = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenComPortItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Com1Item = New System.Windows.Forms.ToolStripMenuItem()
        Me.Com2Item = New System.Windows.Forms.ToolStripMenuItem()
        Me.Com3Item = New System.Windows.Forms.ToolStripMenuItem()
        Me.Com4Item = New System.Windows.Forms.ToolStripMenuItem()
        Me.Com5Item = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnterCustomPortItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoToTemplatesItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuyItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetCodeItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnterCodeItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuggestItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TooltipsHelpItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PollTimer = New System.Windows.Forms.Timer(Me.components)
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Custom2Button = New System.Windows.Forms.Button()
        Me.Custom1Button = New System.Windows.Forms.Button()
        Me.SafetyButton = New System.Windows.Forms.Button()
        Me.WorkButton = New System.Windows.Forms.Button()
        Me.SaveRadio = New System.Windows.Forms.RadioButton()
        Me.DirLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.Browser = New System.Windows.Forms.WebBrowser()
        Me.VinTextBox = New System.Windows.Forms.TextBox()
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.SaveOptionLabel = New System.Windows.Forms.Label()
        Me.NoSaveRadio = New System.Windows.Forms.RadioButton()
        Me.ChooseButton = New System.Windows.Forms.Button()
        Me.NoticeLabel = New System.Windows.Forms.Label()
        Me.ComPort = New System.IO.Ports.SerialPort(Me.components)
        Me.MainMenu.SuspendLayout()
        Me.StatusBar.SuspendLayout()
        Me.OptionsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditTemplatesItem, Me.OpenComPortItem, Me.GoToTemplatesItem, Me.BuyItem, Me.SuggestItem, Me.TooltipsHelpItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(811, 24)
        Me.MainMenu.TabIndex = 13
        Me.MainMenu.Text = "MainMenu"
        '
        'EditTemplatesItem
        '
        Me.EditTemplatesItem.AutoToolTip = True
        Me.EditTemplatesItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditWorkOrderItem, Me.EditSafetyItem, Me.EditCustom1Item, Me.EditCustom2Item})
        Me.EditTemplatesItem.Name = "EditTemplatesItem"
        Me.EditTemplatesItem.Size = New System.Drawing.Size(89, 20)
        Me.EditTemplatesItem.Text = "Edit Template"
        '
        'EditWorkOrderItem
        '
        Me.EditWorkOrderItem.Name = "EditWorkOrderItem"
        Me.EditWorkOrderItem.Size = New System.Drawing.Size(191, 22)
        Me.EditWorkOrderItem.Text = "Edit Work Order"
        Me.EditWorkOrderItem.ToolTipText = resources.GetString("EditWorkOrderToolStripMenuItem.ToolTipText")
        '
        'EditSafetyItem
        '
        Me.EditSafetyItem.Name = "EditSafetyItem"
        Me.EditSafetyItem.Size = New System.Drawing.Size(191, 22)
        Me.EditSafetyItem.Text = "Edit Safety Inspection"
        Me.EditSafetyItem.ToolTipText = resources.GetString("EditSafetyInspectionToolStripMenuItem.ToolTipText")
        '
        'EditCustom1Item
        '
        Me.EditCustom1Item.Name = "EditCustom1Item"
        Me.EditCustom1Item.Size = New System.Drawing.Size(191, 22)
        Me.EditCustom1Item.Text = "Edit Custom Report 1"
        Me.EditCustom1Item.ToolTipText = resources.GetString("EditCustomReport1ToolStripMenuItem.ToolTipText")
        '
        'EditCustom2Item
        '
        Me.EditCustom2Item.Name = "EditCustom2Item"
        Me.EditCustom2Item.Size = New System.Drawing.Size(191, 22)
        Me.EditCustom2Item.Text = "Edit Custom Report 2"
        Me.EditCustom2Item.ToolTipText = resources.GetString("EditCustomReport2ToolStripMenuItem.ToolTipText")
        '
        'OpenComPortItem
        '
        Me.OpenComPortItem.AutoToolTip = True
        Me.OpenComPortItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Com1Item, Me.Com2Item, Me.Com3Item, Me.Com4Item, Me.Com5Item, Me.EnterCustomPortItem})
        Me.OpenComPortItem.Name = "OpenComPortItem"
        Me.OpenComPortItem.Size = New System.Drawing.Size(94, 20)
        Me.OpenComPortItem.Text = "Open Com Port"
        Me.OpenComPortItem.ToolTipText = resources.GetString("OpenCOMPortToolStripMenuItem.ToolTipText")
        '
        'Com1Item
        '
        Me.Com1Item.Name = "Com1Item"
        Me.Com1Item.Size = New System.Drawing.Size(188, 22)
        Me.Com1Item.Text = "COM 1"
        '
        'Com2Item
        '
        Me.Com2Item.Name = "Com2Item"
        Me.Com2Item.Size = New System.Drawing.Size(188, 22)
        Me.Com2Item.Text = "COM 2"
        '
        'Com3Item
        '
        Me.Com3Item.Name = "Com3Item"
        Me.Com3Item.Size = New System.Drawing.Size(188, 22)
        Me.Com3Item.Text = "COM 3"
        '
        'Com4Item
        '
        Me.Com4Item.Name = "Com4Item"
        Me.Com4Item.Size = New System.Drawing.Size(188, 22)
        Me.Com4Item.Text = "COM 4"
        '
        'Com5Item
        '
        Me.Com5Item.Name = "Com5Item"
        Me.Com5Item.Size = New System.Drawing.Size(188, 22)
        Me.Com5Item.Text = "COM 5"
        '
        'EnterCustomPortItem
        '
        Me.EnterCustomPortItem.Name = "EnterCustomPortItem"
        Me.EnterCustomPortItem.Size = New System.Drawing.Size(188, 22)
        Me.EnterCustomPortItem.Text = "Enter Custom Port"
        '
        'GoToTemplatesItem
        '
        Me.GoToTemplatesItem.Name = "GoToTemplatesItem"
        Me.GoToTemplatesItem.Size = New System.Drawing.Size(81, 20)
        Me.GoToTemplatesItem.Text = "Templates"
        Me.GoToTemplatesItem.ToolTipText = "Click here to buy a template or to download a free template"
        Me.GoToTemplatesItem.Visible = False
        '
        'BuyItem
        '
        Me.BuyItem.AutoToolTip = True
        Me.BuyItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetCodeItem, Me.EnterCodeItem})
        Me.BuyItem.Name = "BuyItem"
        Me.BuyItem.Size = New System.Drawing.Size(93, 20)
        Me.BuyItem.Text = "Buy/Activate"
        '
        'GetCodeItem
        '
        Me.GetCodeItem.Name = "GetCodeItem"
        Me.GetCodeItem.Size = New System.Drawing.Size(190, 22)
        Me.GetCodeItem.Text = "Get Code"
        Me.GetCodeItem.ToolTipText = "Click here to get the Purchase Code to buy or activate"
        '
        'EnterCodeItem
        '
        Me.EnterCodeItem.Name = "EnterCodeItem"
        Me.EnterCodeItem.Size = New System.Drawing.Size(190, 22)
        Me.EnterCodeItem.Text = "Enter Code"
        Me.EnterCodeItem.ToolTipText = "Click here to enter the Purchase Code you received"
        '
        'SuggestItem
        '
        Me.SuggestItem.AutoToolTip = True
        Me.SuggestItem.Name = "SuggestItem"
        Me.SuggestItem.Size = New System.Drawing.Size(243, 20)
        Me.SuggestItem.Tag = "2"
        Me.SuggestItem.Text = "Suggest Improvements/Make Template Requests"
        Me.SuggestItem.ToolTipText = "Click here to send an email to make suggestions or template requests"
        '
        'TooltipsHelpItem
        '
        Me.TooltipsHelpItem.AutoToolTip = True
        Me.TooltipsHelpItem.Name = "TooltipsHelpItem"
        Me.TooltipsHelpItem.Size = New System.Drawing.Size(132, 20)
        Me.TooltipsHelpItem.Tag = "2"
        Me.TooltipsHelpItem.Text = "Tooltips/Help Enabled"
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.StatusBar.Location = New System.Drawing.Point(0, 253)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(811, 22)
        Me.StatusBar.TabIndex = 14
        Me.StatusBar.Text = "StatusBar"
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(38, 17)
        Me.StatusLabel.Text = "Status"
        '
        'PollTimer
        '
        '
        'FolderDialog
        '
        '
        'HelpToolTip
        '
        Me.HelpToolTip.AutoPopDelay = 30000
        Me.HelpToolTip.InitialDelay = 500
        Me.HelpToolTip.ReshowDelay = 100
        '
        'Custom2Button
        '
        Me.Custom2Button.BackColor = System.Drawing.Color.White
        Me.Custom2Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Custom2Button.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.25!, System.Drawing.FontStyle.Bold)
        Me.Custom2Button.Location = New System.Drawing.Point(315, 152)
        Me.Custom2Button.Name = "Custom2Button"
        Me.Custom2Button.Size = New System.Drawing.Size(263, 58)
        Me.Custom2Button.TabIndex = 31
        Me.Custom2Button.Text = "Custom Report 2"
        Me.HelpToolTip.SetToolTip(Me.Custom2Button, "Click to enter VIN and create report")
        Me.Custom2Button.UseVisualStyleBackColor = False
        '
        'Custom1Button
        '
        Me.Custom1Button.BackColor = System.Drawing.Color.White
        Me.Custom1Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Custom1Button.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Custom1Button.Location = New System.Drawing.Point(24, 152)
        Me.Custom1Button.Name = "Custom1Button"
        Me.Custom1Button.Size = New System.Drawing.Size(263, 58)
        Me.Custom1Button.TabIndex = 30
        Me.Custom1Button.Text = "Custom Report 1"
        Me.HelpToolTip.SetToolTip(Me.Custom1Button, "Click to enter VIN and create report")
        Me.Custom1Button.UseVisualStyleBackColor = False
        '
        'SafetyButton
        '
        Me.SafetyButton.BackColor = System.Drawing.Color.PaleGreen
        Me.SafetyButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SafetyButton.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.25!, System.Drawing.FontStyle.Bold)
        Me.SafetyButton.Location = New System.Drawing.Point(315, 79)
        Me.SafetyButton.Name = "SafetyButton"
        Me.SafetyButton.Size = New System.Drawing.Size(263, 58)
        Me.SafetyButton.TabIndex = 29
        Me.SafetyButton.Text = "Safety Inspection"
        Me.HelpToolTip.SetToolTip(Me.SafetyButton, resources.GetString("cmdSafety.ToolTip"))
        Me.SafetyButton.UseVisualStyleBackColor = False
        '
        'WorkButton
        '
        Me.WorkButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.WorkButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.WorkButton.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WorkButton.Location = New System.Drawing.Point(24, 79)
        Me.WorkButton.Name = "WorkButton"
        Me.WorkButton.Size = New System.Drawing.Size(263, 58)
        Me.WorkButton.TabIndex = 27
        Me.WorkButton.Text = "Work Order"
        Me.HelpToolTip.SetToolTip(Me.WorkButton, resources.GetString("cmdWork.ToolTip"))
        Me.WorkButton.UseVisualStyleBackColor = False
        '
        'SaveRadio
        '
        Me.SaveRadio.AutoSize = True
        Me.SaveRadio.Location = New System.Drawing.Point(6, 45)
        Me.SaveRadio.Name = "SaveRadio"
        Me.SaveRadio.Size = New System.Drawing.Size(75, 17)
        Me.SaveRadio.TabIndex = 20
        Me.SaveRadio.Text = "Save to Directory"
        Me.HelpToolTip.SetToolTip(Me.SaveRadio, resources.GetString("rdoSave.ToolTip"))
        Me.SaveRadio.UseVisualStyleBackColor = True
        '
        'DirLabel
        '
        Me.DirLabel.AutoSize = True
        Me.DirLabel.Location = New System.Drawing.Point(3, 93)
        Me.DirLabel.MaximumSize = New System.Drawing.Size(190, 0)
        Me.DirLabel.Name = "DirLabel"
        Me.DirLabel.Size = New System.Drawing.Size(0, 13)
        Me.DirLabel.TabIndex = 21
        Me.HelpToolTip.SetToolTip(Me.DirLabel, resources.GetString("lblDir.ToolTip"))
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(53, 43)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(53, 24)
        Me.TitleLabel.TabIndex = 32
        Me.TitleLabel.Text = "VIN:"
        '
        'Browser
        '
        Me.Browser.Location = New System.Drawing.Point(293, 135)
        Me.Browser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Browser.Name = "Browser"
        Me.Browser.ScriptErrorsSuppressed = True
        Me.Browser.ScrollBarsEnabled = False
        Me.Browser.Size = New System.Drawing.Size(20, 20)
        Me.Browser.TabIndex = 25
        Me.Browser.Visible = False
        Me.Browser.WebBrowserShortcutsEnabled = False
        '
        'VinTextBox
        '
        Me.VinTextBox.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VinTextBox.Location = New System.Drawing.Point(112, 33)
        Me.VinTextBox.Name = "VinTextBox"
        Me.VinTextBox.Size = New System.Drawing.Size(395, 38)
        Me.VinTextBox.TabIndex = 26
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.DirLabel)
        Me.OptionsGroup.Controls.Add(Me.SaveRadio)
        Me.OptionsGroup.Controls.Add(Me.SaveOptionLabel)
        Me.OptionsGroup.Controls.Add(Me.NoSaveRadio)
        Me.OptionsGroup.Controls.Add(Me.ChooseButton)
        Me.OptionsGroup.Location = New System.Drawing.Point(599, 33)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(200, 179)
        Me.OptionsGroup.TabIndex = 28
        Me.OptionsGroup.TabStop = False
        Me.OptionsGroup.Text = "Report Options"
        '
        'SaveOptionLabel
        '
        Me.SaveOptionLabel.AutoSize = True
        Me.SaveOptionLabel.Location = New System.Drawing.Point(6, 77)
        Me.SaveOptionLabel.Name = "SaveOptionLabel"
        Me.SaveOptionLabel.Size = New System.Drawing.Size(89, 13)
        Me.SaveOptionLabel.TabIndex = 0
        Me.SaveOptionLabel.Text = "Current directory:"
        '
        'NoSaveRadio
        '
        Me.NoSaveRadio.AutoSize = True
        Me.NoSaveRadio.Checked = True
        Me.NoSaveRadio.Location = New System.Drawing.Point(6, 19)
        Me.NoSaveRadio.Name = "NoSaveRadio"
        Me.NoSaveRadio.Size = New System.Drawing.Size(112, 17)
        Me.NoSaveRadio.TabIndex = 19
        Me.NoSaveRadio.TabStop = True
        Me.NoSaveRadio.Text = "Don't Save"
        Me.NoSaveRadio.UseVisualStyleBackColor = True
        '
        'ChooseButton
        '
        Me.ChooseButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ChooseButton.Location = New System.Drawing.Point(82, 42)
        Me.ChooseButton.Name = "ChooseButton"
        Me.ChooseButton.Size = New System.Drawing.Size(113, 23)
        Me.ChooseButton.TabIndex = 18
        Me.ChooseButton.Text = "Choose Directory"
        Me.ChooseButton.UseVisualStyleBackColor = True
        '
        'NoticeLabel
        '
        Me.NoticeLabel.AutoSize = True
        Me.NoticeLabel.Location = New System.Drawing.Point(3, 222)
        Me.NoticeLabel.MaximumSize = New System.Drawing.Size(815, 0)
        Me.NoticeLabel.Name = "NoticeLabel"
        Me.NoticeLabel.Size = New System.Drawing.Size(801, 26)
        Me.NoticeLabel.TabIndex = 33
        Me.NoticeLabel.Text = resources.GetString("Label2.Text")
        '
        'ComPort
        '
        '
        'frmVinReader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(811, 275)
        Me.Controls.Add(Me.NoticeLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.Custom2Button)
        Me.Controls.Add(Me.Browser)
        Me.Controls.Add(Me.Custom1Button)
        Me.Controls.Add(Me.SafetyButton)
        Me.Controls.Add(Me.WorkButton)
        Me.Controls.Add(Me.VinTextBox)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.StatusBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.MaximizeBox = False
        Me.Name = "frmVinReader"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "VIN DOCS "
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents OpenComPortItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Com1Item As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Com2Item As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Com3Item As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Com4Item As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PollTimer As System.Windows.Forms.Timer
    Friend WithEvents Com5Item As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuyItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetCodeItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnterCodeItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuggestItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents EditTemplatesItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditWorkOrderItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditSafetyItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditCustom1Item As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditCustom2Item As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TooltipsHelpItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnterCustomPortItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents Custom2Button As System.Windows.Forms.Button
    Friend WithEvents Browser As System.Windows.Forms.WebBrowser
    Friend WithEvents Custom1Button As System.Windows.Forms.Button
    Friend WithEvents SafetyButton As System.Windows.Forms.Button
    Friend WithEvents WorkButton As System.Windows.Forms.Button
    Friend WithEvents VinTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents DirLabel As System.Windows.Forms.Label
    Friend WithEvents SaveRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SaveOptionLabel As System.Windows.Forms.Label
    Friend WithEvents NoSaveRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ChooseButton As System.Windows.Forms.Button
    Friend WithEvents NoticeLabel As System.Windows.Forms.Label
    Friend WithEvents GoToTemplatesItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComPort As System.IO.Ports.SerialPort
End Class
