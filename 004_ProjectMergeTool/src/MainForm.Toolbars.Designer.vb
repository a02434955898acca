Partial Class MainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeToolbars()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim UltraToolTipInfo13 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Select this option to copy an entire class and all of its contents " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from a source project to a destination project.", Infragistics.Win.ToolTipImage.[Default], "Merge class", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo14 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Save Merged Project", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraStatusPanel4 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool2")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New Merge")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save Log")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool2")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Help Topics")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Help Topics")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New Merge")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("-")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save Log")
        RadioButton2.Size = New System.Drawing.Size(307, 22)
        RadioButton2.TabIndex = 0
        RadioButton2.Text = "Copy one or more entire classes"
        UltraToolTipInfo13.ToolTipText = "Select this option to copy an entire class and all of its contents " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from a source project to a destination project."
        UltraToolTipInfo13.ToolTipTitle = "Merge class"
        UltraToolTipManager1.SetUltraToolTip(RadioButton2, UltraToolTipInfo13)
        RadioButton2.UseVisualStyleBackColor = True
        Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Button5.AutoSize = True
        Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Button5.Location = New System.Drawing.Point(792, 307)
        Button5.Name = "Button5"
        Button5.Size = New System.Drawing.Size(92, 54)
        Button5.TabIndex = 27
        UltraToolTipInfo14.ToolTipText = "Save Merged Project"
        UltraToolTipManager1.SetUltraToolTip(Button5, UltraToolTipInfo14)
        Button5.UseVisualStyleBackColor = True
        UltraStatusBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        UltraStatusBar1.Location = New System.Drawing.Point(0, 543)
        UltraStatusBar1.Name = "UltraStatusBar1"
        Appearance3.BackColor = System.Drawing.Color.White
        UltraStatusPanel3.Appearance = Appearance3
        UltraStatusPanel3.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        UltraStatusPanel3.Key = "progress"
        Appearance4.BackColor = System.Drawing.Color.LightSteelBlue
        UltraStatusPanel3.ProgressBarInfo.Appearance = Appearance4
        UltraStatusPanel3.ProgressBarInfo.Label = ""
        UltraStatusPanel3.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Progress
        UltraStatusPanel3.Width = 200
        UltraStatusPanel4.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        UltraStatusPanel4.Key = "status"
        UltraStatusPanel4.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel4.Width = 200
        UltraStatusBar1.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel3, UltraStatusPanel4})
        UltraStatusBar1.Size = New System.Drawing.Size(893, 23)
        UltraStatusBar1.TabIndex = 7
        UltraStatusBar1.Text = "UltraStatusBar1"
        MainForm_Fill_Panel.Controls.Add(Label7)
        MainForm_Fill_Panel.Controls.Add(tcSteps)
        MainForm_Fill_Panel.Controls.Add(plLog)
        MainForm_Fill_Panel.Controls.Add(plNavigation)
        MainForm_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        MainForm_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        MainForm_Fill_Panel.Location = New System.Drawing.Point(0, 21)
        MainForm_Fill_Panel.Name = "MainForm_Fill_Panel"
        MainForm_Fill_Panel.Size = New System.Drawing.Size(893, 522)
        MainForm_Fill_Panel.TabIndex = 8
        Label7.AutoSize = True
        Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.Location = New System.Drawing.Point(8, 352)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(27, 13)
        Label7.TabIndex = 7
        Label7.Text = "Log"
        _MainForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        _MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.LightSteelBlue
        _MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        _MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        _MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 21)
        _MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
        _MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 522)
        _MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = UltraToolbarsManager1
        UltraToolbarsManager1.DesignerFlags = 1
        UltraToolbarsManager1.DockWithinContainer = Me
        UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        UltraToolbarsManager1.MenuSettings.PopupStyle = Infragistics.Win.UltraWinToolbars.PopupStyle.Menu
        UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "Toolbar"
        UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool3.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.[Default]
        PopupMenuTool3.SharedPropsInternal.Caption = "&File"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3})
        PopupMenuTool4.SharedPropsInternal.Caption = "&Help"
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5})
        Appearance5.Image = My.Resources.Help
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool6.SharedPropsInternal.Caption = "&Contents..."
        ButtonTool6.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F1
        ButtonTool7.SharedPropsInternal.Caption = "&About..."
        ButtonTool8.SharedPropsInternal.Caption = "&New Merge"
        ButtonTool9.SharedPropsInternal.Caption = "&Exit"
        LabelTool1.SharedPropsInternal.Caption = "-"
        ButtonTool10.SharedPropsInternal.Caption = "Save Log"
        UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, PopupMenuTool4, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, LabelTool1, ButtonTool10})
        _MainForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        _MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.LightSteelBlue
        _MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        _MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        _MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(893, 21)
        _MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
        _MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 522)
        _MainForm_Toolbars_Dock_Area_Right.ToolbarsManager = UltraToolbarsManager1
        _MainForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        _MainForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.LightSteelBlue
        _MainForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        _MainForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        _MainForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        _MainForm_Toolbars_Dock_Area_Top.Name = "_MainForm_Toolbars_Dock_Area_Top"
        _MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(893, 21)
        _MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = UltraToolbarsManager1
        _MainForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        _MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.LightSteelBlue
        _MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        _MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        _MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 543)
        _MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
        _MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(893, 0)
        _MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = UltraToolbarsManager1
        TableLayoutPanel5.ColumnCount = 3
        TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        TableLayoutPanel5.Controls.Add(TreeView1, 2, 1)
        TableLayoutPanel5.Controls.Add(Label14, 2, 0)
        TableLayoutPanel5.Controls.Add(Label15, 0, 0)
        TableLayoutPanel5.Controls.Add(TreeView2, 0, 1)
        TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel5.Name = "TableLayoutPanel5"
        TableLayoutPanel5.RowCount = 2
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel5.Size = New System.Drawing.Size(884, 281)
        TableLayoutPanel5.TabIndex = 6
        TreeView1.CheckBoxes = True
        TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        TreeView1.ImageKey = "Class"
        TreeView1.ImageList = ImageList1
        TreeView1.LineColor = System.Drawing.Color.Empty
        TreeView1.Location = New System.Drawing.Point(488, 23)
        TreeView1.Name = "TreeView1"
        TreeView1.SelectedImageKey = "Class"
        TreeView1.Size = New System.Drawing.Size(393, 255)
        TreeView1.TabIndex = 1
        Label14.BackColor = System.Drawing.Color.Navy
        Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Label14.ForeColor = System.Drawing.Color.White
        Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label14.Location = New System.Drawing.Point(488, 0)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(393, 20)
        Label14.TabIndex = 83
        Label14.Text = "Source Project"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label15.BackColor = System.Drawing.Color.Navy
        Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Label15.ForeColor = System.Drawing.Color.White
        Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label15.Location = New System.Drawing.Point(3, 0)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(391, 20)
        Label15.TabIndex = 82
        Label15.Text = "Destination Project"
        Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        TreeView2.CheckBoxes = True
        TreeView2.Dock = System.Windows.Forms.DockStyle.Fill
        TreeView2.ImageKey = "Class"
        TreeView2.ImageList = ImageList1
        TreeView2.LineColor = System.Drawing.Color.Empty
        TreeView2.Location = New System.Drawing.Point(3, 23)
        TreeView2.Name = "TreeView2"
        TreeView2.SelectedImageKey = "Class"
        TreeView2.Size = New System.Drawing.Size(391, 255)
        TreeView2.TabIndex = 0
        UltraTabSharedControlsPage2.Location = New System.Drawing.Point(0, 0)
        UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        UltraTabSharedControlsPage2.Size = New System.Drawing.Size(893, 364)
        UltraTabPageControl11.Controls.Add(Label21)
        UltraTabPageControl11.Controls.Add(GroupBox2)
        UltraTabPageControl11.Controls.Add(UltraLabel1)
        UltraTabPageControl11.Location = New System.Drawing.Point(0, 0)
        UltraTabPageControl11.Name = "UltraTabPageControl11"
        UltraTabPageControl11.Size = New System.Drawing.Size(893, 364)
        Label21.AutoSize = True
        Label21.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.Location = New System.Drawing.Point(42, 14)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(269, 32)
        Label21.TabIndex = 5
        Label21.Text = "Project Merge Tool"
        GroupBox2.Controls.Add(CheckBox1)
        GroupBox2.Controls.Add(RadioButton1)
        GroupBox2.Controls.Add(RadioButton2)
        GroupBox2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox2.Location = New System.Drawing.Point(230, 164)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(408, 182)
        GroupBox2.TabIndex = 4
        GroupBox2.TabStop = False
        GroupBox2.Text = "Merge Projects"
        CheckBox1.Location = New System.Drawing.Point(36, 135)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.Size = New System.Drawing.Size(307, 27)
        CheckBox1.TabIndex = 2
        CheckBox1.Text = "Copy localization"
        CheckBox1.UseVisualStyleBackColor = True
        UltraLabel1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel1.Location = New System.Drawing.Point(48, 62)
        UltraLabel1.Name = "UltraLabel1"
        UltraLabel1.Size = New System.Drawing.Size(794, 96)
        UltraLabel1.TabIndex = 3
        UltraLabel1.Text = "This tool enables you to copy classes and class elements from one project to another project." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The Wizard will guide you through the merge process."
        UltraTabPageControl12.Controls.Add(Button1)
        UltraTabPageControl12.Controls.Add(Button2)
        UltraTabPageControl12.Controls.Add(Label22)
        UltraTabPageControl12.Controls.Add(Label25)
        UltraTabPageControl12.Controls.Add(Button3)
        UltraTabPageControl12.Controls.Add(Button4)
        UltraTabPageControl12.Controls.Add(TextBox1)
        UltraTabPageControl12.Controls.Add(TextBox2)
        UltraTabPageControl12.Controls.Add(Panel8)
        UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl12.Name = "UltraTabPageControl12"
        UltraTabPageControl12.Size = New System.Drawing.Size(893, 364)
        Button1.ContextMenuStrip = ctmSrcMRU
        Button1.Enabled = False
        Button1.Location = New System.Drawing.Point(673, 188)
        Button1.Margin = New System.Windows.Forms.Padding(2)
        Button1.Name = "Button1"
        Button1.Size = New System.Drawing.Size(43, 22)
        Button1.TabIndex = 24
        Button1.Text = "..."
        Button1.UseVisualStyleBackColor = True
        Button2.ContextMenuStrip = ctmDestMRU
        Button2.Enabled = False
        Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Button2.FlatAppearance.BorderSize = 0
        Button2.Location = New System.Drawing.Point(673, 161)
        Button2.Margin = New System.Windows.Forms.Padding(2)
        Button2.Name = "Button2"
        Button2.Size = New System.Drawing.Size(43, 22)
        Button2.TabIndex = 23
        Button2.Text = "..."
        Button2.UseVisualStyleBackColor = True
        Label22.AutoSize = True
        Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.Location = New System.Drawing.Point(56, 191)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(106, 16)
        Label22.TabIndex = 20
        Label22.Text = "Source Project"
        Label25.AutoSize = True
        Label25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.Location = New System.Drawing.Point(28, 163)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(134, 16)
        Label25.TabIndex = 19
        Label25.Text = "Destination Project"
        Button3.AutoSize = True
        Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Button3.Location = New System.Drawing.Point(625, 188)
        Button3.Name = "Button3"
        Button3.Size = New System.Drawing.Size(43, 22)
        Button3.TabIndex = 17
        Button3.UseVisualStyleBackColor = True
        Button4.AutoSize = True
        Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Button4.Location = New System.Drawing.Point(625, 160)
        Button4.Name = "Button4"
        Button4.Size = New System.Drawing.Size(43, 22)
        Button4.TabIndex = 15
        Button4.UseVisualStyleBackColor = True
        TextBox1.Location = New System.Drawing.Point(168, 190)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New System.Drawing.Size(451, 20)
        TextBox1.TabIndex = 16
        TextBox2.Location = New System.Drawing.Point(168, 162)
        TextBox2.Name = "TextBox2"
        TextBox2.Size = New System.Drawing.Size(451, 20)
        TextBox2.TabIndex = 14
        Panel8.BackColor = System.Drawing.Color.AliceBlue
        Panel8.Controls.Add(UltraLabel3)
        Panel8.Controls.Add(Label26)
        Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Panel8.Location = New System.Drawing.Point(0, 0)
        Panel8.Name = "Panel8"
        Panel8.Size = New System.Drawing.Size(893, 64)
        Panel8.TabIndex = 25
        UltraLabel3.AutoSize = True
        UltraLabel3.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel3.Location = New System.Drawing.Point(10, 3)
        UltraLabel3.Name = "UltraLabel3"
        UltraLabel3.Size = New System.Drawing.Size(152, 26)
        UltraLabel3.TabIndex = 21
        UltraLabel3.Text = "Select Projects"
        Label26.AutoSize = True
        Label26.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label26.Location = New System.Drawing.Point(12, 32)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(386, 16)
        Label26.TabIndex = 22
        Label26.Text = "Please select the destination and the source project file."
        UltraTabPageControl13.Controls.Add(Label27)
        UltraTabPageControl13.Controls.Add(Panel9)
        UltraTabPageControl13.Controls.Add(Panel10)
        UltraTabPageControl13.Location = New System.Drawing.Point(0, 0)
        UltraTabPageControl13.Name = "UltraTabPageControl13"
        UltraTabPageControl13.Size = New System.Drawing.Size(893, 364)
        Label27.AutoSize = True
        Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.Location = New System.Drawing.Point(2, 351)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(27, 13)
        Label27.TabIndex = 1
        Label27.Text = "Log"
        Panel9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Panel9.Controls.Add(TableLayoutPanel7)
        Panel9.Location = New System.Drawing.Point(3, 67)
        Panel9.Name = "Panel9"
        Panel9.Size = New System.Drawing.Size(884, 281)
        Panel9.TabIndex = 31
        TableLayoutPanel7.ColumnCount = 3
        TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        TableLayoutPanel7.Controls.Add(TreeView3, 2, 1)
        TableLayoutPanel7.Controls.Add(Label28, 2, 0)
        TableLayoutPanel7.Controls.Add(Label29, 0, 0)
        TableLayoutPanel7.Controls.Add(TreeView4, 0, 1)
        TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel7.Name = "TableLayoutPanel7"
        TableLayoutPanel7.RowCount = 2
        TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel7.Size = New System.Drawing.Size(884, 281)
        TableLayoutPanel7.TabIndex = 6
        TreeView3.CheckBoxes = True
        TreeView3.Dock = System.Windows.Forms.DockStyle.Fill
        TreeView3.ImageKey = "Class"
        TreeView3.ImageList = ImageList1
        TreeView3.Location = New System.Drawing.Point(488, 23)
        TreeView3.Name = "TreeView3"
        TreeView3.SelectedImageKey = "Class"
        TreeView3.Size = New System.Drawing.Size(393, 255)
        TreeView3.TabIndex = 1
        Label28.BackColor = System.Drawing.Color.Navy
        Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Label28.ForeColor = System.Drawing.Color.White
        Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label28.Location = New System.Drawing.Point(488, 0)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(393, 20)
        Label28.TabIndex = 83
        Label28.Text = "Source Project"
        Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label29.BackColor = System.Drawing.Color.Navy
        Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Label29.ForeColor = System.Drawing.Color.White
        Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label29.Location = New System.Drawing.Point(3, 0)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(391, 20)
        Label29.TabIndex = 82
        Label29.Text = "Destination Project"
        Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        TreeView4.CheckBoxes = True
        TreeView4.Dock = System.Windows.Forms.DockStyle.Fill
        TreeView4.ImageKey = "Class"
        TreeView4.ImageList = ImageList1
        TreeView4.Location = New System.Drawing.Point(3, 23)
        TreeView4.Name = "TreeView4"
        TreeView4.SelectedImageKey = "Class"
        TreeView4.Size = New System.Drawing.Size(391, 255)
        TreeView4.TabIndex = 0
        Panel10.BackColor = System.Drawing.Color.AliceBlue
        Panel10.Controls.Add(Label30)
        Panel10.Controls.Add(UltraLabel4)
        Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Panel10.Location = New System.Drawing.Point(0, 0)
        Panel10.Name = "Panel10"
        Panel10.Size = New System.Drawing.Size(893, 64)
        Panel10.TabIndex = 32
        Label30.AutoSize = True
        Label30.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.Location = New System.Drawing.Point(12, 28)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(576, 32)
        Label30.TabIndex = 32
        Label30.Text = CDESCRENTIRE
        UltraLabel4.AutoSize = True
        UltraLabel4.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel4.Location = New System.Drawing.Point(10, 3)
        UltraLabel4.Name = "UltraLabel4"
        UltraLabel4.Size = New System.Drawing.Size(147, 26)
        UltraLabel4.TabIndex = 31
        UltraLabel4.Text = "Select Classes"
        UltraTabPageControl14.Controls.Add(RadioButton3)
        UltraTabPageControl14.Controls.Add(RadioButton4)
        UltraTabPageControl14.Controls.Add(Label31)
        UltraTabPageControl14.Controls.Add(UltraLabel5)
        UltraTabPageControl14.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl14.Name = "UltraTabPageControl14"
        UltraTabPageControl14.Size = New System.Drawing.Size(893, 364)
        RadioButton3.AutoSize = True
        RadioButton3.Checked = True
        RadioButton3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButton3.Location = New System.Drawing.Point(300, 224)
        RadioButton3.Name = "RadioButton3"
        RadioButton3.Size = New System.Drawing.Size(252, 20)
        RadioButton3.TabIndex = 29
        RadioButton3.TabStop = True
        RadioButton3.Text = "Overwrite with source class script"
        RadioButton3.UseVisualStyleBackColor = True
        RadioButton4.AutoSize = True
        RadioButton4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButton4.Location = New System.Drawing.Point(300, 259)
        RadioButton4.Name = "RadioButton4"
        RadioButton4.Size = New System.Drawing.Size(216, 20)
        RadioButton4.TabIndex = 28
        RadioButton4.Text = "Keep destination class script"
        RadioButton4.UseVisualStyleBackColor = True
        Label31.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label31.Location = New System.Drawing.Point(44, 51)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(725, 115)
        Label31.TabIndex = 27
        Label31.Text = resources.GetString("Label31.Text")
        UltraLabel5.AutoSize = True
        UltraLabel5.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel5.Location = New System.Drawing.Point(10, 3)
        UltraLabel5.Name = "UltraLabel5"
        UltraLabel5.Size = New System.Drawing.Size(120, 26)
        UltraLabel5.TabIndex = 24
        UltraLabel5.Text = "Copy Script"
        UltraTabPageControl15.Controls.Add(Label32)
        UltraTabPageControl15.Controls.Add(Button5)
        UltraTabPageControl15.Controls.Add(UltraLabel7)
        UltraTabPageControl15.Controls.Add(UltraLabel9)
        UltraTabPageControl15.Controls.Add(ListBox1)
        UltraTabPageControl15.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl15.Name = "UltraTabPageControl15"
        UltraTabPageControl15.Size = New System.Drawing.Size(893, 364)
        Label32.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label32.ForeColor = System.Drawing.Color.Black
        Label32.Location = New System.Drawing.Point(9, 206)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(545, 100)
        Label32.TabIndex = 28
        UltraLabel7.AutoSize = True
        UltraLabel7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel7.Location = New System.Drawing.Point(12, 32)
        UltraLabel7.Name = "UltraLabel7"
        UltraLabel7.Size = New System.Drawing.Size(590, 34)
        UltraLabel7.TabIndex = 26
        UltraLabel7.Text = "All validation errors are displayed below. Click on a warning to get further information." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Save the merged project by clicking Save button."
        UltraLabel9.AutoSize = True
        UltraLabel9.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel9.Location = New System.Drawing.Point(10, 3)
        UltraLabel9.Name = "UltraLabel9"
        UltraLabel9.Size = New System.Drawing.Size(378, 26)
        UltraLabel9.TabIndex = 25
        UltraLabel9.Text = "Validate and Save the Merged Project"
        ListBox1.FormattingEnabled = True
        ListBox1.Location = New System.Drawing.Point(12, 95)
        ListBox1.Name = "ListBox1"
        ListBox1.Size = New System.Drawing.Size(344, 108)
        ListBox1.TabIndex = 0
        UltraTabPageControl16.Controls.Add(Panel11)
        UltraTabPageControl16.Controls.Add(Label35)
        UltraTabPageControl16.Controls.Add(UltraLabel10)
        UltraTabPageControl16.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl16.Name = "UltraTabPageControl16"
        UltraTabPageControl16.Size = New System.Drawing.Size(893, 364)
        Panel11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Panel11.Controls.Add(TableLayoutPanel8)
        Panel11.Location = New System.Drawing.Point(3, 67)
        Panel11.Name = "Panel11"
        Panel11.Size = New System.Drawing.Size(884, 281)
        Panel11.TabIndex = 33
        TableLayoutPanel8.ColumnCount = 3
        TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        TableLayoutPanel8.Controls.Add(TreeView5, 2, 1)
        TableLayoutPanel8.Controls.Add(Label33, 2, 0)
        TableLayoutPanel8.Controls.Add(Label34, 0, 0)
        TableLayoutPanel8.Controls.Add(TreeView6, 0, 1)
        TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel8.Name = "TableLayoutPanel8"
        TableLayoutPanel8.RowCount = 2
        TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel8.Size = New System.Drawing.Size(884, 281)
        TableLayoutPanel8.TabIndex = 6
        TreeView5.CheckBoxes = True
        TreeView5.Dock = System.Windows.Forms.DockStyle.Fill
        TreeView5.ImageKey = "Class"
        TreeView5.ImageList = ImageList1
        TreeView5.Location = New System.Drawing.Point(488, 23)
        TreeView5.Name = "TreeView5"
        TreeView5.SelectedImageKey = "Class"
        TreeView5.Size = New System.Drawing.Size(393, 255)
        TreeView5.TabIndex = 1
        Label33.BackColor = System.Drawing.Color.Navy
        Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Label33.ForeColor = System.Drawing.Color.White
        Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label33.Location = New System.Drawing.Point(488, 0)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(393, 20)
        Label33.TabIndex = 83
        Label33.Text = "Source Project"
        Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label34.BackColor = System.Drawing.Color.Navy
        Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Label34.ForeColor = System.Drawing.Color.White
        Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label34.Location = New System.Drawing.Point(3, 0)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(391, 20)
        Label34.TabIndex = 82
        Label34.Text = "Destination Project"
        Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        TreeView6.CheckBoxes = True
        TreeView6.Dock = System.Windows.Forms.DockStyle.Fill
        TreeView6.ImageKey = "Class"
        TreeView6.ImageList = ImageList1
        TreeView6.Location = New System.Drawing.Point(3, 23)
        TreeView6.Name = "TreeView6"
        TreeView6.SelectedImageKey = "Class"
        TreeView6.Size = New System.Drawing.Size(391, 255)
        TreeView6.TabIndex = 0
        Label35.AutoSize = True
        Label35.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.Location = New System.Drawing.Point(12, 32)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(709, 32)
        Label35.TabIndex = 28
        Label35.Text = "The preselected fields are used by validation forms selected in the previous step." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If you clear any of the selected fields, the validation form may not work correctly in the merged project.."
        UltraLabel10.AutoSize = True
        UltraLabel10.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel10.Location = New System.Drawing.Point(10, 3)
        UltraLabel10.Name = "UltraLabel10"
        UltraLabel10.Size = New System.Drawing.Size(130, 26)
        UltraLabel10.TabIndex = 23
        UltraLabel10.Text = "Select Fields"
        UltraTabPageControl17.Controls.Add(Panel12)
        UltraTabPageControl17.Controls.Add(Label38)
        UltraTabPageControl17.Controls.Add(UltraLabel11)
        UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl17.Name = "UltraTabPageControl17"
        UltraTabPageControl17.Size = New System.Drawing.Size(893, 364)
        Panel12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Panel12.Controls.Add(TableLayoutPanel9)
        Panel12.Location = New System.Drawing.Point(3, 67)
        Panel12.Name = "Panel12"
        Panel12.Size = New System.Drawing.Size(884, 281)
        Panel12.TabIndex = 34
        TableLayoutPanel9.ColumnCount = 3
        TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        TableLayoutPanel9.Controls.Add(TreeView7, 2, 1)
        TableLayoutPanel9.Controls.Add(Label36, 2, 0)
        TableLayoutPanel9.Controls.Add(Label37, 0, 0)
        TableLayoutPanel9.Controls.Add(TreeView8, 0, 1)
        TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel9.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel9.Name = "TableLayoutPanel9"
        TableLayoutPanel9.RowCount = 2
        TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel9.Size = New System.Drawing.Size(884, 281)
        TableLayoutPanel9.TabIndex = 6
        TreeView7.CheckBoxes = True
        TreeView7.Dock = System.Windows.Forms.DockStyle.Fill
        TreeView7.ImageKey = "Class"
        TreeView7.ImageList = ImageList1
        TreeView7.Location = New System.Drawing.Point(488, 23)
        TreeView7.Name = "TreeView7"
        TreeView7.SelectedImageKey = "Class"
        TreeView7.Size = New System.Drawing.Size(393, 255)
        TreeView7.TabIndex = 1
        Label36.BackColor = System.Drawing.Color.Navy
        Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Label36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Label36.ForeColor = System.Drawing.Color.White
        Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label36.Location = New System.Drawing.Point(488, 0)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(393, 20)
        Label36.TabIndex = 83
        Label36.Text = "Source Project"
        Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label37.BackColor = System.Drawing.Color.Navy
        Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Label37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Label37.ForeColor = System.Drawing.Color.White
        Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label37.Location = New System.Drawing.Point(3, 0)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(391, 20)
        Label37.TabIndex = 82
        Label37.Text = "Destination Project"
        Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        TreeView8.CheckBoxes = True
        TreeView8.Dock = System.Windows.Forms.DockStyle.Fill
        TreeView8.ImageKey = "Class"
        TreeView8.ImageList = ImageList1
        TreeView8.Location = New System.Drawing.Point(3, 23)
        TreeView8.Name = "TreeView8"
        TreeView8.SelectedImageKey = "Class"
    End Sub

End Class
