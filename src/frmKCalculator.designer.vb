Partial Class frmKCalculator
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKCalculator))
        Me.txtScreen = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FunctionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DegreesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadiansToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ASinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ACosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ATanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogELnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Log10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SqRootToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DecToHexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HexToDecToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConvertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditParameterFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RebuildMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReverseConversionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenHelpFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaunchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutKCalculator3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveAsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonReload = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonCalendar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonHidePad = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonHideCalculator = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonOnTop = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonClear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonPasteClipboard = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonCopyToClipboard = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonWeb = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelDeg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelReverseConversion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelMemory = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelMode = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelFile = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelWarning = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PanelKeypad = New System.Windows.Forms.Panel()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.ButtonDivide = New System.Windows.Forms.Button()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.ButtonDel = New System.Windows.Forms.Button()
        Me.ButtonMemoryClear = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.ButtonMultiply = New System.Windows.Forms.Button()
        Me.ButtonXtoY = New System.Windows.Forms.Button()
        Me.ButtonInverse = New System.Windows.Forms.Button()
        Me.ButtonMemoryRecall = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ButtonMinus = New System.Windows.Forms.Button()
        Me.ButtonPlusOrMinus = New System.Windows.Forms.Button()
        Me.ButtonConv = New System.Windows.Forms.Button()
        Me.ButtonMemoryInsert = New System.Windows.Forms.Button()
        Me.Button0 = New System.Windows.Forms.Button()
        Me.ButtonPoint = New System.Windows.Forms.Button()
        Me.ButtonEquals = New System.Windows.Forms.Button()
        Me.ButtonPlus = New System.Windows.Forms.Button()
        Me.ButtonHide = New System.Windows.Forms.Button()
        Me.cmbDecimalPlaces = New System.Windows.Forms.ComboBox()
        Me.ButtonMemoryPlus = New System.Windows.Forms.Button()
        Me.PanelReplace = New System.Windows.Forms.Panel()
        Me.TextFind = New System.Windows.Forms.TextBox()
        Me.TextReplace = New System.Windows.Forms.TextBox()
        Me.ButtonReplace = New System.Windows.Forms.Button()
        Me.ButtonUndoReplace = New System.Windows.Forms.Button()
        Me.ButtonClearReplace = New System.Windows.Forms.Button()
        Me.PanelMode = New System.Windows.Forms.Panel()
        Me.RadioCalculator = New System.Windows.Forms.RadioButton()
        Me.RadioEditor = New System.Windows.Forms.RadioButton()
        Me.CheckOnTop = New System.Windows.Forms.CheckBox()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.PanelKeypad.SuspendLayout()
        Me.PanelReplace.SuspendLayout()
        Me.PanelMode.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtScreen
        '
        Me.txtScreen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtScreen.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScreen.Location = New System.Drawing.Point(0, 49)
        Me.txtScreen.Multiline = True
        Me.txtScreen.Name = "txtScreen"
        Me.txtScreen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtScreen.Size = New System.Drawing.Size(640, 179)
        Me.txtScreen.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FunctionsToolStripMenuItem, Me.ConvertToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(640, 24)
        Me.MenuStrip1.TabIndex = 1
        '
        'FunctionsToolStripMenuItem
        '
        Me.FunctionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DegreesToolStripMenuItem, Me.RadiansToolStripMenuItem, Me.ToolStripSeparator2, Me.PiToolStripMenuItem, Me.TrigToolStripMenuItem, Me.ToolStripSeparator3, Me.LogELnToolStripMenuItem, Me.Log10ToolStripMenuItem, Me.SqRootToolStripMenuItem, Me.ToolStripSeparator4, Me.DecToHexToolStripMenuItem, Me.HexToDecToolStripMenuItem})
        Me.FunctionsToolStripMenuItem.Name = "FunctionsToolStripMenuItem"
        Me.FunctionsToolStripMenuItem.Text = "Functions"
        '
        'DegreesToolStripMenuItem
        '
        Me.DegreesToolStripMenuItem.Checked = True
        Me.DegreesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DegreesToolStripMenuItem.Name = "DegreesToolStripMenuItem"
        Me.DegreesToolStripMenuItem.Text = "Degrees"
        '
        'RadiansToolStripMenuItem
        '
        Me.RadiansToolStripMenuItem.Name = "RadiansToolStripMenuItem"
        Me.RadiansToolStripMenuItem.Text = "Radians"
        '
        'PiToolStripMenuItem
        '
        Me.PiToolStripMenuItem.Name = "PiToolStripMenuItem"
        Me.PiToolStripMenuItem.Text = "Pi"
        '
        'TrigToolStripMenuItem
        '
        Me.TrigToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SinToolStripMenuItem, Me.CosToolStripMenuItem, Me.TanToolStripMenuItem, Me.ArcToolStripMenuItem})
        Me.TrigToolStripMenuItem.Name = "TrigToolStripMenuItem"
        Me.TrigToolStripMenuItem.Text = "Trig"
        '
        'SinToolStripMenuItem
        '
        Me.SinToolStripMenuItem.Name = "SinToolStripMenuItem"
        Me.SinToolStripMenuItem.Text = "Sin"
        '
        'CosToolStripMenuItem
        '
        Me.CosToolStripMenuItem.Name = "CosToolStripMenuItem"
        Me.CosToolStripMenuItem.Text = "Cos"
        '
        'TanToolStripMenuItem
        '
        Me.TanToolStripMenuItem.Name = "TanToolStripMenuItem"
        Me.TanToolStripMenuItem.Text = "Tan"
        '
        'ArcToolStripMenuItem
        '
        Me.ArcToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ASinToolStripMenuItem, Me.ACosToolStripMenuItem, Me.ATanToolStripMenuItem})
        Me.ArcToolStripMenuItem.Name = "ArcToolStripMenuItem"
        Me.ArcToolStripMenuItem.Text = "Arc"
        '
        'ASinToolStripMenuItem
        '
        Me.ASinToolStripMenuItem.Name = "ASinToolStripMenuItem"
        Me.ASinToolStripMenuItem.Text = "ASin"
        '
        'ACosToolStripMenuItem
        '
        Me.ACosToolStripMenuItem.Name = "ACosToolStripMenuItem"
        Me.ACosToolStripMenuItem.Text = "ACos"
        '
        'ATanToolStripMenuItem
        '
        Me.ATanToolStripMenuItem.Name = "ATanToolStripMenuItem"
        Me.ATanToolStripMenuItem.Text = "ATan"
        '
        'LogELnToolStripMenuItem
        '
        Me.LogELnToolStripMenuItem.Name = "LogELnToolStripMenuItem"
        Me.LogELnToolStripMenuItem.Text = "LogE (Ln)"
        '
        'Log10ToolStripMenuItem
        '
        Me.Log10ToolStripMenuItem.Name = "Log10ToolStripMenuItem"
        Me.Log10ToolStripMenuItem.Text = "Log10"
        '
        'SqRootToolStripMenuItem
        '
        Me.SqRootToolStripMenuItem.Name = "SqRootToolStripMenuItem"
        Me.SqRootToolStripMenuItem.Text = "Square Root"
        '
        'DecToHexToolStripMenuItem
        '
        Me.DecToHexToolStripMenuItem.Name = "DecToHexToolStripMenuItem"
        Me.DecToHexToolStripMenuItem.Text = "Dec to Hex"
        '
        'HexToDecToolStripMenuItem
        '
        Me.HexToDecToolStripMenuItem.Name = "HexToDecToolStripMenuItem"
        Me.HexToDecToolStripMenuItem.Text = "Hex to Dec"
        '
        'ConvertToolStripMenuItem
        '
        Me.ConvertToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigureToolStripMenuItem, Me.ReverseConversionToolStripMenuItem, Me.ToolStripSeparator5})
        Me.ConvertToolStripMenuItem.Name = "ConvertToolStripMenuItem"
        Me.ConvertToolStripMenuItem.Text = "Convert"
        '
        'ConfigureToolStripMenuItem
        '
        Me.ConfigureToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditParameterFileToolStripMenuItem, Me.RebuildMenuToolStripMenuItem})
        Me.ConfigureToolStripMenuItem.Name = "ConfigureToolStripMenuItem"
        Me.ConfigureToolStripMenuItem.Text = "Configure"
        '
        'EditParameterFileToolStripMenuItem
        '
        Me.EditParameterFileToolStripMenuItem.Name = "EditParameterFileToolStripMenuItem"
        Me.EditParameterFileToolStripMenuItem.Text = "Edit Parameter File"
        '
        'RebuildMenuToolStripMenuItem
        '
        Me.RebuildMenuToolStripMenuItem.Name = "RebuildMenuToolStripMenuItem"
        Me.RebuildMenuToolStripMenuItem.Text = "Rebuild Menu"
        '
        'ReverseConversionToolStripMenuItem
        '
        Me.ReverseConversionToolStripMenuItem.Name = "ReverseConversionToolStripMenuItem"
        Me.ReverseConversionToolStripMenuItem.Text = "Reverse Conversion"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenHelpFileToolStripMenuItem, Me.LaunchToolStripMenuItem, Me.AboutKCalculator3ToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'OpenHelpFileToolStripMenuItem
        '
        Me.OpenHelpFileToolStripMenuItem.Name = "OpenHelpFileToolStripMenuItem"
        Me.OpenHelpFileToolStripMenuItem.Text = "Open Help File"
        '
        'LaunchToolStripMenuItem
        '
        Me.LaunchToolStripMenuItem.Name = "LaunchToolStripMenuItem"
        Me.LaunchToolStripMenuItem.Text = "Web Site"
        '
        'AboutKCalculator3ToolStripMenuItem
        '
        Me.AboutKCalculator3ToolStripMenuItem.Name = "AboutKCalculator3ToolStripMenuItem"
        Me.AboutKCalculator3ToolStripMenuItem.Text = "About"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripButton, Me.SaveToolStripButton, Me.SaveAsToolStripButton, Me.toolStripSeparator, Me.ToolStripButtonReload, Me.ToolStripButtonCalendar, Me.ToolStripButtonHidePad, Me.ToolStripButtonHideCalculator, Me.ToolStripButtonOnTop, Me.ToolStripButtonClear, Me.ToolStripButtonPasteClipboard, Me.ToolStripButtonCopyToClipboard, Me.ToolStripSeparator6, Me.ToolStripButtonWeb})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(640, 25)
        Me.ToolStrip1.TabIndex = 2
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Text = "Open"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Text = "Save"
        '
        'SaveAsToolStripButton
        '
        Me.SaveAsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SaveAsToolStripButton.Name = "SaveAsToolStripButton"
        Me.SaveAsToolStripButton.Text = "Save As"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        '
        'ToolStripButtonReload
        '
        Me.ToolStripButtonReload.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonReload.Name = "ToolStripButtonReload"
        Me.ToolStripButtonReload.Text = "Reload"
        '
        'ToolStripButtonCalendar
        '
        Me.ToolStripButtonCalendar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonCalendar.Name = "ToolStripButtonCalendar"
        Me.ToolStripButtonCalendar.Text = "Calendar"
        '
        'ToolStripButtonHidePad
        '
        Me.ToolStripButtonHidePad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonHidePad.Name = "ToolStripButtonHidePad"
        Me.ToolStripButtonHidePad.Text = "Keypad"
        '
        'ToolStripButtonHideCalculator
        '
        Me.ToolStripButtonHideCalculator.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonHideCalculator.Name = "ToolStripButtonHideCalculator"
        Me.ToolStripButtonHideCalculator.Text = "Hide"
        '
        'ToolStripButtonOnTop
        '
        Me.ToolStripButtonOnTop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonOnTop.Name = "ToolStripButtonOnTop"
        Me.ToolStripButtonOnTop.Text = "On Top"
        '
        'ToolStripButtonClear
        '
        Me.ToolStripButtonClear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonClear.Name = "ToolStripButtonClear"
        Me.ToolStripButtonClear.Text = "Clear"
        '
        'ToolStripButtonPasteClipboard
        '
        Me.ToolStripButtonPasteClipboard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonPasteClipboard.Name = "ToolStripButtonPasteClipboard"
        Me.ToolStripButtonPasteClipboard.Text = "Paste"
        '
        'ToolStripButtonCopyToClipboard
        '
        Me.ToolStripButtonCopyToClipboard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonCopyToClipboard.Name = "ToolStripButtonCopyToClipboard"
        Me.ToolStripButtonCopyToClipboard.Text = "Copy"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'ToolStripButtonWeb
        '
        Me.ToolStripButtonWeb.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonWeb.Name = "ToolStripButtonWeb"
        Me.ToolStripButtonWeb.Text = "Web"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelDeg, Me.ToolStripStatusLabelReverseConversion, Me.ToolStripStatusLabelMemory, Me.ToolStripStatusLabelMode, Me.ToolStripStatusLabelFile, Me.ToolStripStatusLabelWarning})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 339)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(640, 22)
        Me.StatusStrip1.TabIndex = 3
        '
        'ToolStripStatusLabelDeg
        '
        Me.ToolStripStatusLabelDeg.Name = "ToolStripStatusLabelDeg"
        Me.ToolStripStatusLabelDeg.Text = "Deg"
        '
        'ToolStripStatusLabelReverseConversion
        '
        Me.ToolStripStatusLabelReverseConversion.Name = "ToolStripStatusLabelReverseConversion"
        Me.ToolStripStatusLabelReverseConversion.Text = ""
        '
        'ToolStripStatusLabelMemory
        '
        Me.ToolStripStatusLabelMemory.Name = "ToolStripStatusLabelMemory"
        Me.ToolStripStatusLabelMemory.Text = ""
        '
        'ToolStripStatusLabelMode
        '
        Me.ToolStripStatusLabelMode.Name = "ToolStripStatusLabelMode"
        Me.ToolStripStatusLabelMode.Text = ""
        '
        'ToolStripStatusLabelFile
        '
        Me.ToolStripStatusLabelFile.Name = "ToolStripStatusLabelFile"
        Me.ToolStripStatusLabelFile.Text = ""
        '
        'ToolStripStatusLabelWarning
        '
        Me.ToolStripStatusLabelWarning.Name = "ToolStripStatusLabelWarning"
        Me.ToolStripStatusLabelWarning.Text = ""
        Me.ToolStripStatusLabelWarning.Visible = False
        '
        'PanelKeypad
        '
        Me.PanelKeypad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelKeypad.Controls.Add(Me.Button7)
        Me.PanelKeypad.Controls.Add(Me.Button8)
        Me.PanelKeypad.Controls.Add(Me.Button9)
        Me.PanelKeypad.Controls.Add(Me.ButtonDivide)
        Me.PanelKeypad.Controls.Add(Me.ButtonClear)
        Me.PanelKeypad.Controls.Add(Me.ButtonDel)
        Me.PanelKeypad.Controls.Add(Me.ButtonMemoryClear)
        Me.PanelKeypad.Controls.Add(Me.Button4)
        Me.PanelKeypad.Controls.Add(Me.Button5)
        Me.PanelKeypad.Controls.Add(Me.Button6)
        Me.PanelKeypad.Controls.Add(Me.ButtonMultiply)
        Me.PanelKeypad.Controls.Add(Me.ButtonXtoY)
        Me.PanelKeypad.Controls.Add(Me.ButtonInverse)
        Me.PanelKeypad.Controls.Add(Me.ButtonMemoryRecall)
        Me.PanelKeypad.Controls.Add(Me.Button1)
        Me.PanelKeypad.Controls.Add(Me.Button2)
        Me.PanelKeypad.Controls.Add(Me.Button3)
        Me.PanelKeypad.Controls.Add(Me.ButtonMinus)
        Me.PanelKeypad.Controls.Add(Me.ButtonPlusOrMinus)
        Me.PanelKeypad.Controls.Add(Me.ButtonConv)
        Me.PanelKeypad.Controls.Add(Me.ButtonMemoryInsert)
        Me.PanelKeypad.Controls.Add(Me.Button0)
        Me.PanelKeypad.Controls.Add(Me.ButtonPoint)
        Me.PanelKeypad.Controls.Add(Me.ButtonEquals)
        Me.PanelKeypad.Controls.Add(Me.ButtonPlus)
        Me.PanelKeypad.Controls.Add(Me.ButtonHide)
        Me.PanelKeypad.Controls.Add(Me.cmbDecimalPlaces)
        Me.PanelKeypad.Controls.Add(Me.ButtonMemoryPlus)
        Me.PanelKeypad.Location = New System.Drawing.Point(0, 228)
        Me.PanelKeypad.Name = "PanelKeypad"
        Me.PanelKeypad.Size = New System.Drawing.Size(340, 108)
        Me.PanelKeypad.TabIndex = 4
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(3, 3)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(45, 24)
        Me.Button7.TabIndex = 5
        Me.Button7.Text = "7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(51, 3)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(45, 24)
        Me.Button8.TabIndex = 6
        Me.Button8.Text = "8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(99, 3)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(45, 24)
        Me.Button9.TabIndex = 7
        Me.Button9.Text = "9"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'ButtonDivide
        '
        Me.ButtonDivide.Location = New System.Drawing.Point(147, 3)
        Me.ButtonDivide.Name = "ButtonDivide"
        Me.ButtonDivide.Size = New System.Drawing.Size(45, 24)
        Me.ButtonDivide.TabIndex = 8
        Me.ButtonDivide.Text = "÷"
        Me.ButtonDivide.UseVisualStyleBackColor = True
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(195, 3)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(45, 24)
        Me.ButtonClear.TabIndex = 9
        Me.ButtonClear.Text = "C"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonDel
        '
        Me.ButtonDel.Location = New System.Drawing.Point(243, 3)
        Me.ButtonDel.Name = "ButtonDel"
        Me.ButtonDel.Size = New System.Drawing.Size(45, 24)
        Me.ButtonDel.TabIndex = 10
        Me.ButtonDel.Text = "Del"
        Me.ButtonDel.UseVisualStyleBackColor = True
        '
        'ButtonMemoryClear
        '
        Me.ButtonMemoryClear.Location = New System.Drawing.Point(291, 3)
        Me.ButtonMemoryClear.Name = "ButtonMemoryClear"
        Me.ButtonMemoryClear.Size = New System.Drawing.Size(45, 24)
        Me.ButtonMemoryClear.TabIndex = 11
        Me.ButtonMemoryClear.Text = "MC"
        Me.ButtonMemoryClear.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(3, 29)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(45, 24)
        Me.Button4.TabIndex = 12
        Me.Button4.Text = "4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(51, 29)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(45, 24)
        Me.Button5.TabIndex = 13
        Me.Button5.Text = "5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(99, 29)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(45, 24)
        Me.Button6.TabIndex = 14
        Me.Button6.Text = "6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'ButtonMultiply
        '
        Me.ButtonMultiply.Location = New System.Drawing.Point(147, 29)
        Me.ButtonMultiply.Name = "ButtonMultiply"
        Me.ButtonMultiply.Size = New System.Drawing.Size(45, 24)
        Me.ButtonMultiply.TabIndex = 15
        Me.ButtonMultiply.Text = "x"
        Me.ButtonMultiply.UseVisualStyleBackColor = True
        '
        'ButtonXtoY
        '
        Me.ButtonXtoY.Location = New System.Drawing.Point(195, 29)
        Me.ButtonXtoY.Name = "ButtonXtoY"
        Me.ButtonXtoY.Size = New System.Drawing.Size(45, 24)
        Me.ButtonXtoY.TabIndex = 16
        Me.ButtonXtoY.Text = "^"
        Me.ButtonXtoY.UseVisualStyleBackColor = True
        '
        'ButtonInverse
        '
        Me.ButtonInverse.Location = New System.Drawing.Point(243, 29)
        Me.ButtonInverse.Name = "ButtonInverse"
        Me.ButtonInverse.Size = New System.Drawing.Size(45, 24)
        Me.ButtonInverse.TabIndex = 17
        Me.ButtonInverse.Text = "1/x"
        Me.ButtonInverse.UseVisualStyleBackColor = True
        '
        'ButtonMemoryRecall
        '
        Me.ButtonMemoryRecall.Location = New System.Drawing.Point(291, 29)
        Me.ButtonMemoryRecall.Name = "ButtonMemoryRecall"
        Me.ButtonMemoryRecall.Size = New System.Drawing.Size(45, 24)
        Me.ButtonMemoryRecall.TabIndex = 18
        Me.ButtonMemoryRecall.Text = "MR"
        Me.ButtonMemoryRecall.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(3, 55)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(45, 24)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(51, 55)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(45, 24)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(99, 55)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(45, 24)
        Me.Button3.TabIndex = 21
        Me.Button3.Text = "3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ButtonMinus
        '
        Me.ButtonMinus.Location = New System.Drawing.Point(147, 55)
        Me.ButtonMinus.Name = "ButtonMinus"
        Me.ButtonMinus.Size = New System.Drawing.Size(45, 24)
        Me.ButtonMinus.TabIndex = 22
        Me.ButtonMinus.Text = "-"
        Me.ButtonMinus.UseVisualStyleBackColor = True
        '
        'ButtonPlusOrMinus
        '
        Me.ButtonPlusOrMinus.Location = New System.Drawing.Point(195, 55)
        Me.ButtonPlusOrMinus.Name = "ButtonPlusOrMinus"
        Me.ButtonPlusOrMinus.Size = New System.Drawing.Size(45, 24)
        Me.ButtonPlusOrMinus.TabIndex = 23
        Me.ButtonPlusOrMinus.Text = "+/-"
        Me.ButtonPlusOrMinus.UseVisualStyleBackColor = True
        '
        'ButtonConv
        '
        Me.ButtonConv.Location = New System.Drawing.Point(243, 55)
        Me.ButtonConv.Name = "ButtonConv"
        Me.ButtonConv.Size = New System.Drawing.Size(45, 24)
        Me.ButtonConv.TabIndex = 24
        Me.ButtonConv.Text = "Conv"
        Me.ButtonConv.UseVisualStyleBackColor = True
        '
        'ButtonMemoryInsert
        '
        Me.ButtonMemoryInsert.Location = New System.Drawing.Point(291, 55)
        Me.ButtonMemoryInsert.Name = "ButtonMemoryInsert"
        Me.ButtonMemoryInsert.Size = New System.Drawing.Size(45, 24)
        Me.ButtonMemoryInsert.TabIndex = 25
        Me.ButtonMemoryInsert.Text = "MS"
        Me.ButtonMemoryInsert.UseVisualStyleBackColor = True
        '
        'Button0
        '
        Me.Button0.Location = New System.Drawing.Point(3, 81)
        Me.Button0.Name = "Button0"
        Me.Button0.Size = New System.Drawing.Size(45, 24)
        Me.Button0.TabIndex = 26
        Me.Button0.Text = "0"
        Me.Button0.UseVisualStyleBackColor = True
        '
        'ButtonPoint
        '
        Me.ButtonPoint.Location = New System.Drawing.Point(51, 81)
        Me.ButtonPoint.Name = "ButtonPoint"
        Me.ButtonPoint.Size = New System.Drawing.Size(45, 24)
        Me.ButtonPoint.TabIndex = 27
        Me.ButtonPoint.Text = "."
        Me.ButtonPoint.UseVisualStyleBackColor = True
        '
        'ButtonEquals
        '
        Me.ButtonEquals.Location = New System.Drawing.Point(99, 81)
        Me.ButtonEquals.Name = "ButtonEquals"
        Me.ButtonEquals.Size = New System.Drawing.Size(45, 24)
        Me.ButtonEquals.TabIndex = 28
        Me.ButtonEquals.Text = "="
        Me.ButtonEquals.UseVisualStyleBackColor = True
        '
        'ButtonPlus
        '
        Me.ButtonPlus.Location = New System.Drawing.Point(147, 81)
        Me.ButtonPlus.Name = "ButtonPlus"
        Me.ButtonPlus.Size = New System.Drawing.Size(45, 24)
        Me.ButtonPlus.TabIndex = 29
        Me.ButtonPlus.Text = "+"
        Me.ButtonPlus.UseVisualStyleBackColor = True
        '
        'ButtonHide
        '
        Me.ButtonHide.Location = New System.Drawing.Point(195, 81)
        Me.ButtonHide.Name = "ButtonHide"
        Me.ButtonHide.Size = New System.Drawing.Size(45, 24)
        Me.ButtonHide.TabIndex = 30
        Me.ButtonHide.Text = "Hide"
        Me.ButtonHide.UseVisualStyleBackColor = True
        '
        'cmbDecimalPlaces
        '
        Me.cmbDecimalPlaces.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cmbDecimalPlaces.Location = New System.Drawing.Point(243, 82)
        Me.cmbDecimalPlaces.Name = "cmbDecimalPlaces"
        Me.cmbDecimalPlaces.Size = New System.Drawing.Size(45, 21)
        Me.cmbDecimalPlaces.TabIndex = 31
        '
        'ButtonMemoryPlus
        '
        Me.ButtonMemoryPlus.Location = New System.Drawing.Point(291, 81)
        Me.ButtonMemoryPlus.Name = "ButtonMemoryPlus"
        Me.ButtonMemoryPlus.Size = New System.Drawing.Size(45, 24)
        Me.ButtonMemoryPlus.TabIndex = 32
        Me.ButtonMemoryPlus.Text = "M+"
        Me.ButtonMemoryPlus.UseVisualStyleBackColor = True
        '
        'PanelReplace
        '
        Me.PanelReplace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelReplace.Controls.Add(Me.TextFind)
        Me.PanelReplace.Controls.Add(Me.TextReplace)
        Me.PanelReplace.Controls.Add(Me.ButtonReplace)
        Me.PanelReplace.Controls.Add(Me.ButtonUndoReplace)
        Me.PanelReplace.Controls.Add(Me.ButtonClearReplace)
        Me.PanelReplace.Location = New System.Drawing.Point(0, 228)
        Me.PanelReplace.Name = "PanelReplace"
        Me.PanelReplace.Size = New System.Drawing.Size(340, 108)
        Me.PanelReplace.TabIndex = 33
        '
        'TextFind
        '
        Me.TextFind.Location = New System.Drawing.Point(3, 5)
        Me.TextFind.Name = "TextFind"
        Me.TextFind.Size = New System.Drawing.Size(230, 20)
        Me.TextFind.TabIndex = 34
        '
        'TextReplace
        '
        Me.TextReplace.Location = New System.Drawing.Point(3, 31)
        Me.TextReplace.Name = "TextReplace"
        Me.TextReplace.Size = New System.Drawing.Size(230, 20)
        Me.TextReplace.TabIndex = 35
        '
        'ButtonReplace
        '
        Me.ButtonReplace.Location = New System.Drawing.Point(239, 3)
        Me.ButtonReplace.Name = "ButtonReplace"
        Me.ButtonReplace.Size = New System.Drawing.Size(90, 23)
        Me.ButtonReplace.TabIndex = 36
        Me.ButtonReplace.Text = "Replace"
        Me.ButtonReplace.UseVisualStyleBackColor = True
        '
        'ButtonUndoReplace
        '
        Me.ButtonUndoReplace.Location = New System.Drawing.Point(239, 29)
        Me.ButtonUndoReplace.Name = "ButtonUndoReplace"
        Me.ButtonUndoReplace.Size = New System.Drawing.Size(90, 23)
        Me.ButtonUndoReplace.TabIndex = 37
        Me.ButtonUndoReplace.Text = "Undo"
        Me.ButtonUndoReplace.UseVisualStyleBackColor = True
        '
        'ButtonClearReplace
        '
        Me.ButtonClearReplace.Location = New System.Drawing.Point(239, 55)
        Me.ButtonClearReplace.Name = "ButtonClearReplace"
        Me.ButtonClearReplace.Size = New System.Drawing.Size(90, 23)
        Me.ButtonClearReplace.TabIndex = 38
        Me.ButtonClearReplace.Text = "Clear"
        Me.ButtonClearReplace.UseVisualStyleBackColor = True
        '
        'PanelMode
        '
        Me.PanelMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelMode.Controls.Add(Me.RadioCalculator)
        Me.PanelMode.Controls.Add(Me.RadioEditor)
        Me.PanelMode.Controls.Add(Me.CheckOnTop)
        Me.PanelMode.Location = New System.Drawing.Point(340, 228)
        Me.PanelMode.Name = "PanelMode"
        Me.PanelMode.Size = New System.Drawing.Size(130, 108)
        Me.PanelMode.TabIndex = 39
        '
        'RadioCalculator
        '
        Me.RadioCalculator.Location = New System.Drawing.Point(6, 5)
        Me.RadioCalculator.Name = "RadioCalculator"
        Me.RadioCalculator.Size = New System.Drawing.Size(115, 20)
        Me.RadioCalculator.TabIndex = 40
        Me.RadioCalculator.Text = "Calculator"
        Me.RadioCalculator.UseVisualStyleBackColor = True
        Me.RadioCalculator.Checked = True
        '
        'RadioEditor
        '
        Me.RadioEditor.Location = New System.Drawing.Point(6, 30)
        Me.RadioEditor.Name = "RadioEditor"
        Me.RadioEditor.Size = New System.Drawing.Size(115, 20)
        Me.RadioEditor.TabIndex = 41
        Me.RadioEditor.Text = "Text"
        Me.RadioEditor.UseVisualStyleBackColor = True
        '
        'CheckOnTop
        '
        Me.CheckOnTop.Location = New System.Drawing.Point(6, 55)
        Me.CheckOnTop.Name = "CheckOnTop"
        Me.CheckOnTop.Size = New System.Drawing.Size(115, 20)
        Me.CheckOnTop.TabIndex = 42
        Me.CheckOnTop.Text = "On Top"
        Me.CheckOnTop.UseVisualStyleBackColor = True
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(9, 58)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 43
        Me.MonthCalendar1.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Calculator"
        Me.NotifyIcon1.Visible = True
        '
        'frmKCalculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 361)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.Controls.Add(Me.txtScreen)
        Me.Controls.Add(Me.PanelKeypad)
        Me.Controls.Add(Me.PanelReplace)
        Me.Controls.Add(Me.PanelMode)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmKCalculator"
        Me.Text = "Calculator"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.PanelKeypad.ResumeLayout(False)
        Me.PanelKeypad.PerformLayout()
        Me.PanelReplace.ResumeLayout(False)
        Me.PanelReplace.PerformLayout()
        Me.PanelMode.ResumeLayout(False)
        Me.PanelMode.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtScreen As System.Windows.Forms.TextBox
    Friend WithEvents Button0 As System.Windows.Forms.Button
    Friend WithEvents ButtonPoint As System.Windows.Forms.Button
    Friend WithEvents ButtonEquals As System.Windows.Forms.Button
    Friend WithEvents ButtonDivide As System.Windows.Forms.Button
    Friend WithEvents ButtonMemoryRecall As System.Windows.Forms.Button
    Friend WithEvents ButtonHide As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FunctionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DegreesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadiansToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LogELnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Log10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SqRootToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DecToHexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HexToDecToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConvertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditParameterFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RebuildMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReverseConversionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabelDeg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents ButtonMinus As System.Windows.Forms.Button
    Friend WithEvents ButtonMultiply As System.Windows.Forms.Button
    Friend WithEvents ButtonPlus As System.Windows.Forms.Button
    Friend WithEvents ButtonXtoY As System.Windows.Forms.Button
    Friend WithEvents ButtonPlusOrMinus As System.Windows.Forms.Button
    Friend WithEvents ButtonInverse As System.Windows.Forms.Button
    Friend WithEvents ButtonMemoryInsert As System.Windows.Forms.Button
    Friend WithEvents ButtonMemoryClear As System.Windows.Forms.Button
    Friend WithEvents ButtonMemoryPlus As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonDel As System.Windows.Forms.Button
    Friend WithEvents ButtonConv As System.Windows.Forms.Button
End Class
