Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.   
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Select this option if there are one or more elements in a class in a source project " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that you want to copy to a destination project.", Infragistics.Win.ToolTipImage.Default, "Merge elements", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Select this option to copy an entire class and all of its contents " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from a source project to a destination project.", Infragistics.Win.ToolTipImage.Default, "Merge class", Infragistics.Win.DefaultableBoolean.[Default])
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkLocalization = New System.Windows.Forms.CheckBox()
        Me.rbCopyElements = New System.Windows.Forms.RadioButton()
        Me.rbCopyClass = New System.Windows.Forms.RadioButton()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbBaseProject = New System.Windows.Forms.TextBox()
        Me.btnSrcMru = New System.Windows.Forms.Button()
        Me.ctmSrcMRU = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tbImportProject = New System.Windows.Forms.TextBox()
        Me.btnDestMru = New System.Windows.Forms.Button()
        Me.ctmDestMRU = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnSelectBaseProject = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSelectImportProject = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lbLoadProjects = New Infragistics.Win.Misc.UltraLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tvImportProjectClasses = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblClasses = New System.Windows.Forms.Label()
        Me.tvBaseProjectClasses = New System.Windows.Forms.TreeView()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lbClassesDescription = New System.Windows.Forms.Label()
        Me.lbClasses = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.tvImportValForms = New System.Windows.Forms.TreeView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tvBaseValForms = New System.Windows.Forms.TreeView()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbValForms = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.tvImportProjectFields = New System.Windows.Forms.TreeView()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tvBaseProjectFields = New System.Windows.Forms.TreeView()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lbFields = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.tvImportProjectLocators = New System.Windows.Forms.TreeView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tvBaseProjectLocators = New System.Windows.Forms.TreeView()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbLocators = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.tvImportValRules = New System.Windows.Forms.TreeView()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tvBaseValRules = New System.Windows.Forms.TreeView()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lbValidationRules = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbScriptCopy = New System.Windows.Forms.RadioButton()
        Me.rbScriptKeep = New System.Windows.Forms.RadioButton()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.FlowLayoutPanelLabel = New System.Windows.Forms.FlowLayoutPanel()
        Me.panelClasses = New System.Windows.Forms.FlowLayoutPanel()
        Me.pbClasses = New System.Windows.Forms.PictureBox()
        Me.lbSelClasses = New System.Windows.Forms.Label()
        Me.panelValidationForms = New System.Windows.Forms.FlowLayoutPanel()
        Me.pbValForms = New System.Windows.Forms.PictureBox()
        Me.lbSelValForms = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pbFields = New System.Windows.Forms.PictureBox()
        Me.lbSelFields = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pbLocators = New System.Windows.Forms.PictureBox()
        Me.lbSelLocators = New System.Windows.Forms.Label()
        Me.panelValidationRules = New System.Windows.Forms.FlowLayoutPanel()
        Me.pbValRules = New System.Windows.Forms.PictureBox()
        Me.lbSelValRules = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pbScript = New System.Windows.Forms.PictureBox()
        Me.lbSelScript = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel6 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pbLocalization = New System.Windows.Forms.PictureBox()
        Me.lblLocalization = New System.Windows.Forms.Label()
        Me.lbOverviewClass = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbMerge = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lbWarningDescription = New System.Windows.Forms.Label()
        Me.btnSaveMergedProject = New System.Windows.Forms.Button()
        Me.listWarnings = New System.Windows.Forms.ListBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.plNavigation = New System.Windows.Forms.Panel()
        Me.btnHelp = New Infragistics.Win.Misc.UltraButton()
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton()
        Me.btnBack = New Infragistics.Win.Misc.UltraButton()
        Me.btnNext = New Infragistics.Win.Misc.UltraButton()
        Me.plLog = New System.Windows.Forms.Panel()
        Me.rtbLog = New System.Windows.Forms.RichTextBox()
        Me.bwLoadProjects = New System.ComponentModel.BackgroundWorker()
        Me.tcSteps = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ofdProjectFile = New System.Windows.Forms.OpenFileDialog()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.UltraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me.MainForm_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TreeView2 = New System.Windows.Forms.TreeView()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.TreeView3 = New System.Windows.Forms.TreeView()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TreeView4 = New System.Windows.Forms.TreeView()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.UltraTabPageControl16 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.TreeView5 = New System.Windows.Forms.TreeView()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TreeView6 = New System.Windows.Forms.TreeView()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.TreeView7 = New System.Windows.Forms.TreeView()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TreeView8 = New System.Windows.Forms.TreeView()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl18 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.TreeView9 = New System.Windows.Forms.TreeView()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TreeView10 = New System.Windows.Forms.TreeView()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl20 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.TreeView11 = New System.Windows.Forms.TreeView()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TreeView12 = New System.Windows.Forms.TreeView()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.FlowLayoutPanelLabel.SuspendLayout()
        Me.panelClasses.SuspendLayout()
        CType(Me.pbClasses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelValidationForms.SuspendLayout()
        CType(Me.pbValForms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel2.SuspendLayout()
        CType(Me.pbFields, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel3.SuspendLayout()
        CType(Me.pbLocators, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelValidationRules.SuspendLayout()
        CType(Me.pbValRules, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel5.SuspendLayout()
        CType(Me.pbScript, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel6.SuspendLayout()
        CType(Me.pbLocalization, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel21.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.plNavigation.SuspendLayout()
        Me.plLog.SuspendLayout()
        CType(Me.tcSteps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcSteps.SuspendLayout()
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainForm_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.UltraTabPageControl12.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.UltraTabPageControl14.SuspendLayout()
        Me.UltraTabPageControl15.SuspendLayout()
        Me.UltraTabPageControl16.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.UltraTabPageControl17.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.UltraTabPageControl18.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.UltraTabPageControl19.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl20.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GroupBox1)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel19)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(893, 364)
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.chkLocalization)
        Me.GroupBox1.Controls.Add(Me.rbCopyElements)
        Me.GroupBox1.Controls.Add(Me.rbCopyClass)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(240, 127)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(408, 182)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Merge Projects"
        '
        'chkLocalization
        '
        Me.chkLocalization.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkLocalization.Location = New System.Drawing.Point(36, 135)
        Me.chkLocalization.Name = "chkLocalization"
        Me.chkLocalization.Size = New System.Drawing.Size(307, 27)
        Me.chkLocalization.TabIndex = 2
        Me.chkLocalization.Text = "Copy localization"
        Me.chkLocalization.UseVisualStyleBackColor = True
        '
        'rbCopyElements
        '
        Me.rbCopyElements.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbCopyElements.AutoSize = True
        Me.rbCopyElements.Checked = True
        Me.rbCopyElements.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCopyElements.Location = New System.Drawing.Point(36, 42)
        Me.rbCopyElements.Name = "rbCopyElements"
        Me.rbCopyElements.Size = New System.Drawing.Size(202, 22)
        Me.rbCopyElements.TabIndex = 1
        Me.rbCopyElements.TabStop = True
        Me.rbCopyElements.Text = "Copy class elements"
        UltraToolTipInfo1.ToolTipText = "Select this option if there are one or more elements in a class in a source project " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that you want to copy to a destination project."
        UltraToolTipInfo1.ToolTipTitle = "Merge elements"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.rbCopyElements, UltraToolTipInfo1)
        Me.rbCopyElements.UseVisualStyleBackColor = True
        '
        'rbCopyClass
        '
        Me.rbCopyClass.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbCopyClass.AutoSize = True
        Me.rbCopyClass.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCopyClass.Location = New System.Drawing.Point(36, 84)
        Me.rbCopyClass.Name = "rbCopyClass"
        Me.rbCopyClass.Size = New System.Drawing.Size(307, 22)
        Me.rbCopyClass.TabIndex = 0
        Me.rbCopyClass.Text = "Copy one or more entire classes"
        UltraToolTipInfo2.ToolTipText = "Select this option to copy an entire class and all of its contents " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from a source project to a destin" & _
            "ation project."
        UltraToolTipInfo2.ToolTipTitle = "Merge class"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.rbCopyClass, UltraToolTipInfo2)
        Me.rbCopyClass.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel19.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label16)
        Me.Panel19.Controls.Add(Me.UltraLabel6)
        Me.Panel19.Location = New System.Drawing.Point(1, 0)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(887, 78)
        Me.Panel19.TabIndex = 26
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(269, 32)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Project Merge Tool"
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.UltraLabel6.Location = New System.Drawing.Point(14, 42)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(794, 35)
        Me.UltraLabel6.TabIndex = 3
        Me.UltraLabel6.Text = "This tool enables you to copy classes and class elements from one project to anoth" & _
            "er project." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The Wizard will guide" & _
            " you through the merge process."
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.GroupBox4)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(893, 364)
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.tbBaseProject)
        Me.GroupBox4.Controls.Add(Me.btnSrcMru)
        Me.GroupBox4.Controls.Add(Me.tbImportProject)
        Me.GroupBox4.Controls.Add(Me.btnDestMru)
        Me.GroupBox4.Controls.Add(Me.btnSelectBaseProject)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.btnSelectImportProject)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(36, 122)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(820, 182)
        Me.GroupBox4.TabIndex = 26
        Me.GroupBox4.TabStop = False
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(29, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 16)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Destination Project"
        '
        'tbBaseProject
        '
        Me.tbBaseProject.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tbBaseProject.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.tbBaseProject.Location = New System.Drawing.Point(169, 72)
        Me.tbBaseProject.Name = "tbBaseProject"
        Me.tbBaseProject.Size = New System.Drawing.Size(451, 20)
        Me.tbBaseProject.TabIndex = 14
        '
        'btnSrcMru
        '
        Me.btnSrcMru.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSrcMru.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSrcMru.ContextMenuStrip = Me.ctmSrcMRU
        Me.btnSrcMru.Enabled = False
        Me.btnSrcMru.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.btnSrcMru.Image = Global.ProjectMergeTool.My.Resources.Resources.AddonArrowDown_16_256
        Me.btnSrcMru.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSrcMru.Location = New System.Drawing.Point(668, 98)
        Me.btnSrcMru.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSrcMru.Name = "btnSrcMru"
        Me.btnSrcMru.Size = New System.Drawing.Size(130, 23)
        Me.btnSrcMru.TabIndex = 24
        Me.btnSrcMru.Text = "Recent Projects"
        Me.btnSrcMru.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSrcMru.UseVisualStyleBackColor = False
        '
        'ctmSrcMRU
        '
        Me.ctmSrcMRU.Name = "ctmSrcMRU"
        Me.ctmSrcMRU.Size = New System.Drawing.Size(61, 4)
        '
        'tbImportProject
        '
        Me.tbImportProject.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tbImportProject.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.tbImportProject.Location = New System.Drawing.Point(169, 100)
        Me.tbImportProject.Name = "tbImportProject"
        Me.tbImportProject.Size = New System.Drawing.Size(451, 20)
        Me.tbImportProject.TabIndex = 16
        '
        'btnDestMru
        '
        Me.btnDestMru.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnDestMru.ContextMenuStrip = Me.ctmDestMRU
        Me.btnDestMru.Enabled = False
        Me.btnDestMru.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnDestMru.FlatAppearance.BorderSize = 0
        Me.btnDestMru.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnDestMru.Image = Global.ProjectMergeTool.My.Resources.Resources.AddonArrowDown_16_256
        Me.btnDestMru.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDestMru.Location = New System.Drawing.Point(668, 70)
        Me.btnDestMru.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDestMru.Name = "btnDestMru"
        Me.btnDestMru.Size = New System.Drawing.Size(130, 23)
        Me.btnDestMru.TabIndex = 23
        Me.btnDestMru.Text = "Recent Projects"
        Me.btnDestMru.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDestMru.UseVisualStyleBackColor = False
        '
        'ctmDestMRU
        '
        Me.ctmDestMRU.Name = "ctmDestMRU"
        Me.ctmDestMRU.Size = New System.Drawing.Size(61, 4)
        '
        'btnSelectBaseProject
        '
        Me.btnSelectBaseProject.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSelectBaseProject.AutoSize = True
        Me.btnSelectBaseProject.Image = CType(resources.GetObject("btnSelectBaseProject.Image"), System.Drawing.Image)
        Me.btnSelectBaseProject.Location = New System.Drawing.Point(626, 70)
        Me.btnSelectBaseProject.Name = "btnSelectBaseProject"
        Me.btnSelectBaseProject.Size = New System.Drawing.Size(37, 22)
        Me.btnSelectBaseProject.TabIndex = 15
        Me.btnSelectBaseProject.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(57, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 16)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Source Project"
        '
        'btnSelectImportProject
        '
        Me.btnSelectImportProject.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSelectImportProject.AutoSize = True
        Me.btnSelectImportProject.Image = CType(resources.GetObject("btnSelectImportProject.Image"), System.Drawing.Image)
        Me.btnSelectImportProject.Location = New System.Drawing.Point(626, 98)
        Me.btnSelectImportProject.Name = "btnSelectImportProject"
        Me.btnSelectImportProject.Size = New System.Drawing.Size(37, 22)
        Me.btnSelectImportProject.TabIndex = 17
        Me.btnSelectImportProject.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.lbLoadProjects)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Location = New System.Drawing.Point(1, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(887, 78)
        Me.Panel6.TabIndex = 25
        '
        'lbLoadProjects
        '
        Me.lbLoadProjects.AutoSize = True
        Me.lbLoadProjects.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLoadProjects.Location = New System.Drawing.Point(10, 3)
        Me.lbLoadProjects.Name = "lbLoadProjects"
        Me.lbLoadProjects.Size = New System.Drawing.Size(152, 26)
        Me.lbLoadProjects.TabIndex = 21
        Me.lbLoadProjects.Text = "Select Projects"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label6.Location = New System.Drawing.Point(12, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(363, 14)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Please select the destination and the source project file."
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl3.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(893, 364)
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Location = New System.Drawing.Point(3, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(884, 268)
        Me.Panel1.TabIndex = 31
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tvImportProjectClasses, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblClasses, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tvBaseProjectClasses, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(884, 268)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'tvImportProjectClasses
        '
        Me.tvImportProjectClasses.CheckBoxes = True
        Me.tvImportProjectClasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvImportProjectClasses.ImageKey = "Class"
        Me.tvImportProjectClasses.ImageList = Me.ImageList1
        Me.tvImportProjectClasses.Location = New System.Drawing.Point(479, 23)
        Me.tvImportProjectClasses.Name = "tvImportProjectClasses"
        Me.tvImportProjectClasses.SelectedImageKey = "Class"
        Me.tvImportProjectClasses.Size = New System.Drawing.Size(402, 242)
        Me.tvImportProjectClasses.TabIndex = 1
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Project")
        Me.ImageList1.Images.SetKeyName(1, "Class")
        Me.ImageList1.Images.SetKeyName(2, "ValForm")
        Me.ImageList1.Images.SetKeyName(3, "Field")
        Me.ImageList1.Images.SetKeyName(4, "ValRule")
        Me.ImageList1.Images.SetKeyName(5, "Locator")
        Me.ImageList1.Images.SetKeyName(6, "Script")
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Navy
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(479, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(402, 20)
        Me.Label4.TabIndex = 83
        Me.Label4.Text = "Source Project"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblClasses
        '
        Me.lblClasses.BackColor = System.Drawing.Color.Navy
        Me.lblClasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblClasses.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblClasses.ForeColor = System.Drawing.Color.White
        Me.lblClasses.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblClasses.Location = New System.Drawing.Point(3, 0)
        Me.lblClasses.Name = "lblClasses"
        Me.lblClasses.Size = New System.Drawing.Size(400, 20)
        Me.lblClasses.TabIndex = 82
        Me.lblClasses.Text = "Destination Project"
        Me.lblClasses.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tvBaseProjectClasses
        '
        Me.tvBaseProjectClasses.CheckBoxes = True
        Me.tvBaseProjectClasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvBaseProjectClasses.ImageKey = "Class"
        Me.tvBaseProjectClasses.ImageList = Me.ImageList1
        Me.tvBaseProjectClasses.Location = New System.Drawing.Point(3, 23)
        Me.tvBaseProjectClasses.Name = "tvBaseProjectClasses"
        Me.tvBaseProjectClasses.SelectedImageKey = "Class"
        Me.tvBaseProjectClasses.Size = New System.Drawing.Size(400, 242)
        Me.tvBaseProjectClasses.TabIndex = 0
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.lbClassesDescription)
        Me.Panel7.Controls.Add(Me.lbClasses)
        Me.Panel7.Location = New System.Drawing.Point(1, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(887, 78)
        Me.Panel7.TabIndex = 32
        '
        'lbClassesDescription
        '
        Me.lbClassesDescription.AutoSize = True
        Me.lbClassesDescription.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.lbClassesDescription.Location = New System.Drawing.Point(12, 28)
        Me.lbClassesDescription.Name = "lbClassesDescription"
        Me.lbClassesDescription.Size = New System.Drawing.Size(537, 28)
        Me.lbClassesDescription.TabIndex = 32
        Me.lbClassesDescription.Text = CDESCRENTIRE
        '
        'lbClasses
        '
        Me.lbClasses.AutoSize = True
        Me.lbClasses.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbClasses.Location = New System.Drawing.Point(10, 3)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.Size = New System.Drawing.Size(147, 26)
        Me.lbClasses.TabIndex = 31
        Me.lbClasses.Text = "Select Classes"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl8.Controls.Add(Me.Panel15)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(893, 364)
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Location = New System.Drawing.Point(3, 80)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(884, 268)
        Me.Panel2.TabIndex = 32
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.tvImportValForms, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.tvBaseValForms, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(884, 268)
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'tvImportValForms
        '
        Me.tvImportValForms.CheckBoxes = True
        Me.tvImportValForms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvImportValForms.ImageKey = "ValForm"
        Me.tvImportValForms.ImageList = Me.ImageList1
        Me.tvImportValForms.Location = New System.Drawing.Point(479, 23)
        Me.tvImportValForms.Name = "tvImportValForms"
        Me.tvImportValForms.SelectedImageKey = "ValForm"
        Me.tvImportValForms.Size = New System.Drawing.Size(402, 242)
        Me.tvImportValForms.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Navy
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(479, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(402, 20)
        Me.Label5.TabIndex = 83
        Me.Label5.Text = "Source Project"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Navy
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(400, 20)
        Me.Label13.TabIndex = 82
        Me.Label13.Text = "Destination Project"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tvBaseValForms
        '
        Me.tvBaseValForms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvBaseValForms.ImageKey = "ValForm"
        Me.tvBaseValForms.ImageList = Me.ImageList1
        Me.tvBaseValForms.Location = New System.Drawing.Point(3, 23)
        Me.tvBaseValForms.Name = "tvBaseValForms"
        Me.tvBaseValForms.SelectedImageKey = "ValForm"
        Me.tvBaseValForms.Size = New System.Drawing.Size(400, 242)
        Me.tvBaseValForms.TabIndex = 0
        '
        'Panel15
        '
        Me.Panel15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel15.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label11)
        Me.Panel15.Controls.Add(Me.lbValForms)
        Me.Panel15.Location = New System.Drawing.Point(1, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(887, 78)
        Me.Panel15.TabIndex = 33
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label11.Location = New System.Drawing.Point(12, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(582, 28)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "Select a validation form from the source project to be imported into the destinat" & _
            "ion project." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This step is optional."
        '
        'lbValForms
        '
        Me.lbValForms.AutoSize = True
        Me.lbValForms.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbValForms.Location = New System.Drawing.Point(10, 3)
        Me.lbValForms.Name = "lbValForms"
        Me.lbValForms.Size = New System.Drawing.Size(238, 26)
        Me.lbValForms.TabIndex = 30
        Me.lbValForms.Text = "Select Validation Forms"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl6.Controls.Add(Me.Panel16)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(893, 364)
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel3.Location = New System.Drawing.Point(3, 80)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(884, 268)
        Me.Panel3.TabIndex = 33
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.tvImportProjectFields, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label9, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.tvBaseProjectFields, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(884, 268)
        Me.TableLayoutPanel3.TabIndex = 6
        '
        'tvImportProjectFields
        '
        Me.tvImportProjectFields.CheckBoxes = True
        Me.tvImportProjectFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvImportProjectFields.ImageKey = "Field"
        Me.tvImportProjectFields.ImageList = Me.ImageList1
        Me.tvImportProjectFields.Location = New System.Drawing.Point(479, 23)
        Me.tvImportProjectFields.Name = "tvImportProjectFields"
        Me.tvImportProjectFields.SelectedImageKey = "Field"
        Me.tvImportProjectFields.Size = New System.Drawing.Size(402, 242)
        Me.tvImportProjectFields.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Navy
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(479, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(402, 20)
        Me.Label9.TabIndex = 83
        Me.Label9.Text = "Source Project"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Navy
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(400, 20)
        Me.Label10.TabIndex = 82
        Me.Label10.Text = "Destination Project"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tvBaseProjectFields
        '
        Me.tvBaseProjectFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvBaseProjectFields.ImageKey = "Field"
        Me.tvBaseProjectFields.ImageList = Me.ImageList1
        Me.tvBaseProjectFields.Location = New System.Drawing.Point(3, 23)
        Me.tvBaseProjectFields.Name = "tvBaseProjectFields"
        Me.tvBaseProjectFields.SelectedImageKey = "Field"
        Me.tvBaseProjectFields.Size = New System.Drawing.Size(400, 242)
        Me.tvBaseProjectFields.TabIndex = 0
        '
        'Panel16
        '
        Me.Panel16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel16.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label23)
        Me.Panel16.Controls.Add(Me.lbFields)
        Me.Panel16.Location = New System.Drawing.Point(1, 0)
        Me.Panel16.Name = "Panel16"
        InitializeSteps()
        InitializeToolbars()
        InitializeLayout()
    End Sub


End Class
