Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeSteps()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim UltraToolTipInfo10 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Save Merged Project", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraToolTipInfo12 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Select this option if there are one or more elements in a class in a source project " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that you want to copy to a destination project.", Infragistics.Win.ToolTipImage.Default, "Merge elements", Infragistics.Win.DefaultableBoolean.[Default])
        Me.Panel16.Size = New System.Drawing.Size(887, 78)
        Me.Panel16.TabIndex = 34
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label23.Location = New System.Drawing.Point(12, 28)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(660, 28)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "The preselected fields are used by validation forms selected in the previous step." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If you clear any" & _
    " of the selected fields, the validation form may not work correctly in the merged" & _
    " project.."
        Me.lbFields.AutoSize = True
        Me.lbFields.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFields.Location = New System.Drawing.Point(10, 3)
        Me.lbFields.Name = "lbFields"
        Me.lbFields.Size = New System.Drawing.Size(130, 26)
        Me.lbFields.TabIndex = 29
        Me.lbFields.Text = "Select Fields"
        Me.UltraTabPageControl7.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl7.Controls.Add(Me.Panel17)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(893, 364)
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel4.Location = New System.Drawing.Point(3, 80)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(884, 268)
        Me.Panel4.TabIndex = 34
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.tvImportProjectLocators, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label1, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.tvBaseProjectLocators, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(884, 268)
        Me.TableLayoutPanel4.TabIndex = 6
        Me.tvImportProjectLocators.CheckBoxes = True
        Me.tvImportProjectLocators.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvImportProjectLocators.ImageKey = "Locator"
        Me.tvImportProjectLocators.ImageList = Me.ImageList1
        Me.tvImportProjectLocators.Location = New System.Drawing.Point(479, 23)
        Me.tvImportProjectLocators.Name = "tvImportProjectLocators"
        Me.tvImportProjectLocators.SelectedImageKey = "Locator"
        Me.tvImportProjectLocators.Size = New System.Drawing.Size(402, 242)
        Me.tvImportProjectLocators.TabIndex = 1
        Me.Label1.BackColor = System.Drawing.Color.Navy
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(479, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(402, 20)
        Me.Label1.TabIndex = 83
        Me.Label1.Text = "Source Project"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.BackColor = System.Drawing.Color.Navy
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(400, 20)
        Me.Label8.TabIndex = 82
        Me.Label8.Text = "Destination Project"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tvBaseProjectLocators.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvBaseProjectLocators.ImageKey = "Locator"
        Me.tvBaseProjectLocators.ImageList = Me.ImageList1
        Me.tvBaseProjectLocators.Location = New System.Drawing.Point(3, 23)
        Me.tvBaseProjectLocators.Name = "tvBaseProjectLocators"
        Me.tvBaseProjectLocators.SelectedImageKey = "Locator"
        Me.tvBaseProjectLocators.Size = New System.Drawing.Size(400, 242)
        Me.tvBaseProjectLocators.TabIndex = 0
        Me.Panel17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel17.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label19)
        Me.Panel17.Controls.Add(Me.lbLocators)
        Me.Panel17.Location = New System.Drawing.Point(1, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(887, 78)
        Me.Panel17.TabIndex = 35
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label19.Location = New System.Drawing.Point(12, 28)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(626, 28)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "The preselected locators are used by the fields selected in the previous step." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If you clear any of" & _
    " the selected locators, some fields may not work correctly in the merged project."
        Me.lbLocators.AutoSize = True
        Me.lbLocators.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLocators.Location = New System.Drawing.Point(10, 3)
        Me.lbLocators.Name = "lbLocators"
        Me.lbLocators.Size = New System.Drawing.Size(157, 26)
        Me.lbLocators.TabIndex = 25
        Me.lbLocators.Text = "Select Locators"
        Me.UltraTabPageControl10.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl10.Controls.Add(Me.Panel18)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(893, 364)
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.Controls.Add(Me.TableLayoutPanel6)
        Me.Panel5.Location = New System.Drawing.Point(3, 80)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(884, 268)
        Me.Panel5.TabIndex = 36
        Me.TableLayoutPanel6.ColumnCount = 3
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.tvImportValRules, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label17, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label18, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.tvBaseValRules, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(884, 268)
        Me.TableLayoutPanel6.TabIndex = 6
        Me.tvImportValRules.CheckBoxes = True
        Me.tvImportValRules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvImportValRules.Enabled = False
        Me.tvImportValRules.ImageKey = "ValRule"
        Me.tvImportValRules.ImageList = Me.ImageList1
        Me.tvImportValRules.Location = New System.Drawing.Point(479, 23)
        Me.tvImportValRules.Name = "tvImportValRules"
        Me.tvImportValRules.SelectedImageKey = "ValRule"
        Me.tvImportValRules.Size = New System.Drawing.Size(402, 242)
        Me.tvImportValRules.TabIndex = 1
        Me.Label17.BackColor = System.Drawing.Color.Navy
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(479, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(402, 20)
        Me.Label17.TabIndex = 83
        Me.Label17.Text = "Source Project"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.BackColor = System.Drawing.Color.Navy
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(3, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(400, 20)
        Me.Label18.TabIndex = 82
        Me.Label18.Text = "Destination Project"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tvBaseValRules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvBaseValRules.Enabled = False
        Me.tvBaseValRules.ImageKey = "ValRule"
        Me.tvBaseValRules.ImageList = Me.ImageList1
        Me.tvBaseValRules.Location = New System.Drawing.Point(3, 23)
        Me.tvBaseValRules.Name = "tvBaseValRules"
        Me.tvBaseValRules.SelectedImageKey = "ValRule"
        Me.tvBaseValRules.Size = New System.Drawing.Size(400, 242)
        Me.tvBaseValRules.TabIndex = 0
        Me.Panel18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel18.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label24)
        Me.Panel18.Controls.Add(Me.lbValidationRules)
        Me.Panel18.Location = New System.Drawing.Point(1, 0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(887, 78)
        Me.Panel18.TabIndex = 37
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label24.Location = New System.Drawing.Point(12, 28)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(672, 28)
        Me.Label24.TabIndex = 37
        Me.Label24.Text = "The preselected validation rules are used by fields selected in a previous step." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If you cl" & _
    "ear any of the selected validation rules, some fields may not work correctly in " & _
    "the merged project."
        Me.lbValidationRules.AutoSize = True
        Me.lbValidationRules.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbValidationRules.Location = New System.Drawing.Point(10, 3)
        Me.lbValidationRules.Name = "lbValidationRules"
        Me.lbValidationRules.Size = New System.Drawing.Size(231, 26)
        Me.lbValidationRules.TabIndex = 36
        Me.lbValidationRules.Text = "Select Validation Rules"
        Me.UltraTabPageControl4.Controls.Add(Me.GroupBox3)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel20)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(893, 364)
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.rbScriptCopy)
        Me.GroupBox3.Controls.Add(Me.rbScriptKeep)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(240, 127)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(408, 182)
        Me.GroupBox3.TabIndex = 39
        Me.GroupBox3.TabStop = False
        Me.rbScriptCopy.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbScriptCopy.AutoSize = True
        Me.rbScriptCopy.Checked = True
        Me.rbScriptCopy.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbScriptCopy.Location = New System.Drawing.Point(65, 64)
        Me.rbScriptCopy.Name = "rbScriptCopy"
        Me.rbScriptCopy.Size = New System.Drawing.Size(252, 20)
        Me.rbScriptCopy.TabIndex = 29
        Me.rbScriptCopy.TabStop = True
        Me.rbScriptCopy.Text = "Overwrite with source class script"
        Me.rbScriptCopy.UseVisualStyleBackColor = True
        Me.rbScriptKeep.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbScriptKeep.AutoSize = True
        Me.rbScriptKeep.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbScriptKeep.Location = New System.Drawing.Point(65, 99)
        Me.rbScriptKeep.Name = "rbScriptKeep"
        Me.rbScriptKeep.Size = New System.Drawing.Size(216, 20)
        Me.rbScriptKeep.TabIndex = 28
        Me.rbScriptKeep.Text = "Keep destination class script"
        Me.rbScriptKeep.UseVisualStyleBackColor = True
        Me.Panel20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel20.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.UltraLabel16)
        Me.Panel20.Controls.Add(Me.Label20)
        Me.Panel20.Location = New System.Drawing.Point(1, 0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(887, 78)
        Me.Panel20.TabIndex = 38
        Me.UltraLabel16.AutoSize = True
        Me.UltraLabel16.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel16.Location = New System.Drawing.Point(10, 3)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(120, 26)
        Me.UltraLabel16.TabIndex = 37
        Me.UltraLabel16.Text = "Copy Script"
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label20.Location = New System.Drawing.Point(12, 27)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(870, 50)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = resources.GetString("Label20.Text")
        ' 
        ' UltraTabPageControl9
        ' 
        Me.UltraTabPageControl9.Controls.Add(Me.FlowLayoutPanelLabel)
        Me.UltraTabPageControl9.Controls.Add(Me.lbOverviewClass)
        Me.UltraTabPageControl9.Controls.Add(Me.Panel21)
        Me.UltraTabPageControl9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(893, 364)
        ' 
        ' FlowLayoutPanelLabel
        ' 
        Me.FlowLayoutPanelLabel.Controls.Add(Me.panelClasses)
        Me.FlowLayoutPanelLabel.Controls.Add(Me.panelValidationForms)
        Me.FlowLayoutPanelLabel.Controls.Add(Me.FlowLayoutPanel2)
        Me.FlowLayoutPanelLabel.Controls.Add(Me.FlowLayoutPanel3)
        Me.FlowLayoutPanelLabel.Controls.Add(Me.panelValidationRules)
        Me.FlowLayoutPanelLabel.Controls.Add(Me.FlowLayoutPanel5)
        Me.FlowLayoutPanelLabel.Controls.Add(Me.FlowLayoutPanel6)
        Me.FlowLayoutPanelLabel.Location = New System.Drawing.Point(30, 99)
        Me.FlowLayoutPanelLabel.Name = "FlowLayoutPanelLabel"
        Me.FlowLayoutPanelLabel.Size = New System.Drawing.Size(396, 257)
        Me.FlowLayoutPanelLabel.TabIndex = 56
        ' 
        ' panelClasses
        ' 
        Me.panelClasses.Controls.Add(Me.pbClasses)
        Me.panelClasses.Controls.Add(Me.lbSelClasses)
        Me.panelClasses.Location = New System.Drawing.Point(3, 3)
        Me.panelClasses.Name = "panelClasses"
        Me.panelClasses.Size = New System.Drawing.Size(249, 30)
        Me.panelClasses.TabIndex = 55
        ' 
        ' pbClasses
        ' 
        Me.pbClasses.Image = CType(resources.GetObject("pbClasses.Image"), System.Drawing.Image)
        Me.pbClasses.Location = New System.Drawing.Point(3, 3)
        Me.pbClasses.Name = "pbClasses"
        Me.pbClasses.Size = New System.Drawing.Size(16, 16)
        Me.pbClasses.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbClasses.TabIndex = 51
        Me.pbClasses.TabStop = False
        ' 
        ' lbSelClasses
        ' 
        Me.lbSelClasses.AutoSize = True
        Me.lbSelClasses.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSelClasses.Location = New System.Drawing.Point(25, 0)
        Me.lbSelClasses.Name = "lbSelClasses"
        Me.lbSelClasses.Size = New System.Drawing.Size(132, 16)
        Me.lbSelClasses.TabIndex = 50
        Me.lbSelClasses.Text = "import {0} Classes"
        ' 
        ' panelValidationForms
        ' 
        Me.panelValidationForms.Controls.Add(Me.pbValForms)
        Me.panelValidationForms.Controls.Add(Me.lbSelValForms)
        Me.panelValidationForms.Location = New System.Drawing.Point(3, 39)
        Me.panelValidationForms.Name = "panelValidationForms"
        Me.panelValidationForms.Size = New System.Drawing.Size(249, 30)
        Me.panelValidationForms.TabIndex = 57
        ' 
        ' pbValForms
        ' 
        Me.pbValForms.Image = CType(Global.ProjectMergeTool.My.Resources.Resources.ValForm_16_256, System.Drawing.Image)
        Me.pbValForms.Location = New System.Drawing.Point(3, 3)
        Me.pbValForms.Name = "pbValForms"
        Me.pbValForms.Size = New System.Drawing.Size(16, 16)
        Me.pbValForms.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbValForms.TabIndex = 45
        Me.pbValForms.TabStop = False
        ' 
        ' lbSelValForms
        ' 
        Me.lbSelValForms.AutoSize = True
        Me.lbSelValForms.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSelValForms.Location = New System.Drawing.Point(25, 0)
        Me.lbSelValForms.Name = "lbSelValForms"
        Me.lbSelValForms.Size = New System.Drawing.Size(191, 16)
        Me.lbSelValForms.TabIndex = 40
        Me.lbSelValForms.Text = "import {0} Validation Forms"
        ' 
        ' FlowLayoutPanel2
        ' 
        Me.FlowLayoutPanel2.Controls.Add(Me.pbFields)
        Me.FlowLayoutPanel2.Controls.Add(Me.lbSelFields)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(3, 75)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(249, 30)
        Me.FlowLayoutPanel2.TabIndex = 56
        ' 
        ' pbFields
        ' 
        Me.pbFields.Image = CType(Global.ProjectMergeTool.My.Resources.Resources.FieldDef_Simple_16x18_256, System.Drawing.Image)
        Me.pbFields.Location = New System.Drawing.Point(3, 3)
        Me.pbFields.Name = "pbFields"
        Me.pbFields.Size = New System.Drawing.Size(16, 18)
        Me.pbFields.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbFields.TabIndex = 47
        Me.pbFields.TabStop = False
        ' 
        ' lbSelFields
        ' 
        Me.lbSelFields.AutoSize = True
        Me.lbSelFields.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSelFields.Location = New System.Drawing.Point(25, 0)
        Me.lbSelFields.Name = "lbSelFields"
        Me.lbSelFields.Size = New System.Drawing.Size(120, 16)
        Me.lbSelFields.TabIndex = 42
        Me.lbSelFields.Text = "import {0} Fields"
        ' 
        ' FlowLayoutPanel3
        ' 
        Me.FlowLayoutPanel3.Controls.Add(Me.pbLocators)
        Me.FlowLayoutPanel3.Controls.Add(Me.lbSelLocators)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(3, 111)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(249, 30)
        Me.FlowLayoutPanel3.TabIndex = 56
        ' 
        ' pbLocators
        ' 
        Me.pbLocators.Image = CType(Global.ProjectMergeTool.My.Resources.Resources.Locator_16_256, System.Drawing.Image)
        Me.pbLocators.Location = New System.Drawing.Point(3, 3)
        Me.pbLocators.Name = "pbLocators"
        Me.pbLocators.Size = New System.Drawing.Size(16, 16)
        Me.pbLocators.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbLocators.TabIndex = 48
        Me.pbLocators.TabStop = False
        ' 
        ' lbSelLocators
        ' 
        Me.lbSelLocators.AutoSize = True
        Me.lbSelLocators.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSelLocators.Location = New System.Drawing.Point(25, 0)
        Me.lbSelLocators.Name = "lbSelLocators"
        Me.lbSelLocators.Size = New System.Drawing.Size(140, 16)
        Me.lbSelLocators.TabIndex = 43
        Me.lbSelLocators.Text = "import {0} Locators"
        ' 
        ' panelValidationRules
        ' 
        Me.panelValidationRules.Controls.Add(Me.pbValRules)
        Me.panelValidationRules.Controls.Add(Me.lbSelValRules)
        Me.panelValidationRules.Location = New System.Drawing.Point(3, 147)
        Me.panelValidationRules.Name = "panelValidationRules"
        Me.panelValidationRules.Size = New System.Drawing.Size(249, 30)
        Me.panelValidationRules.TabIndex = 56
        ' 
        ' pbValRules
        ' 
        Me.pbValRules.Image = CType(Global.ProjectMergeTool.My.Resources.Resources.ValRuleDesign_16_256, System.Drawing.Image)
        Me.pbValRules.Location = New System.Drawing.Point(3, 3)
        Me.pbValRules.Name = "pbValRules"
        Me.pbValRules.Size = New System.Drawing.Size(16, 16)
        Me.pbValRules.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbValRules.TabIndex = 46
        Me.pbValRules.TabStop = False
        ' 
        ' lbSelValRules
        ' 
        Me.lbSelValRules.AutoSize = True
        Me.lbSelValRules.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSelValRules.Location = New System.Drawing.Point(25, 0)
        Me.lbSelValRules.Name = "lbSelValRules"
        Me.lbSelValRules.Size = New System.Drawing.Size(186, 16)
        Me.lbSelValRules.TabIndex = 41
        Me.lbSelValRules.Text = "import {0} Validation Rules"
        ' 
        ' FlowLayoutPanel5
        ' 
        Me.FlowLayoutPanel5.Controls.Add(Me.pbScript)
        Me.FlowLayoutPanel5.Controls.Add(Me.lbSelScript)
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(3, 183)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(252, 30)
        Me.FlowLayoutPanel5.TabIndex = 56
        ' 
        ' pbScript
        ' 
        Me.pbScript.Image = CType(Global.ProjectMergeTool.My.Resources.Resources.Script_16_256, System.Drawing.Image)
        Me.pbScript.Location = New System.Drawing.Point(3, 3)
        Me.pbScript.Name = "pbScript"
        Me.pbScript.Size = New System.Drawing.Size(16, 16)
        Me.pbScript.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbScript.TabIndex = 49
        Me.pbScript.TabStop = False
        ' 
        ' lbSelScript
        ' 
        Me.lbSelScript.AutoSize = True
        Me.lbSelScript.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSelScript.Location = New System.Drawing.Point(25, 0)
        Me.lbSelScript.Name = "lbSelScript"
        Me.lbSelScript.Size = New System.Drawing.Size(122, 16)
        Me.lbSelScript.TabIndex = 44
        Me.lbSelScript.Text = "import {0} Script"
        ' 
        ' FlowLayoutPanel6
        ' 
        Me.FlowLayoutPanel6.Controls.Add(Me.pbLocalization)
        Me.FlowLayoutPanel6.Controls.Add(Me.lblLocalization)
        Me.FlowLayoutPanel6.Location = New System.Drawing.Point(3, 219)
        Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        Me.FlowLayoutPanel6.Size = New System.Drawing.Size(249, 30)
        Me.FlowLayoutPanel6.TabIndex = 56
        ' 
        ' pbLocalization
        ' 
        Me.pbLocalization.Image = CType(Global.ProjectMergeTool.My.Resources.Resources.Localization, System.Drawing.Image)
        Me.pbLocalization.Location = New System.Drawing.Point(3, 3)
        Me.pbLocalization.Name = "pbLocalization"
        Me.pbLocalization.Size = New System.Drawing.Size(16, 16)
        Me.pbLocalization.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbLocalization.TabIndex = 53
        Me.pbLocalization.TabStop = False
        ' 
        ' lblLocalization
        ' 
        Me.lblLocalization.AutoSize = True
        Me.lblLocalization.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalization.Location = New System.Drawing.Point(25, 0)
        Me.lblLocalization.Name = "lblLocalization"
        Me.lblLocalization.Size = New System.Drawing.Size(175, 16)
        Me.lblLocalization.TabIndex = 52
        Me.lblLocalization.Text = "do not import localization"
        ' 
        ' lbOverviewClass
        ' 
        Me.lbOverviewClass.AutoSize = True
        Me.lbOverviewClass.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOverviewClass.Location = New System.Drawing.Point(14, 80)
        Me.lbOverviewClass.Name = "lbOverviewClass"
        Me.lbOverviewClass.Size = New System.Drawing.Size(389, 16)
        Me.lbOverviewClass.TabIndex = 37
        Me.lbOverviewClass.Text = "This shows elements of {0} class(es) that will be copied."
        Me.lbOverviewClass.Visible = False
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label12)
        Me.Panel21.Controls.Add(Me.lbMerge)
        Me.Panel21.Location = New System.Drawing.Point(1, 0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(887, 78)
        Me.Panel21.TabIndex = 54
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label12.Location = New System.Drawing.Point(12, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(724, 28)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "The following class elements will be merged to the destination project." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If any of the selecti" & _
    "ons are incorrect, go back and correct them. Otherwise, click Merge to merge the" & _
    " two projects."
        Me.lbMerge.AutoSize = True
        Me.lbMerge.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMerge.Location = New System.Drawing.Point(10, 3)
        Me.lbMerge.Name = "lbMerge"
        Me.lbMerge.Size = New System.Drawing.Size(251, 26)
        Me.lbMerge.TabIndex = 37
        Me.lbMerge.Text = "Review Merge Selections"
        Me.UltraTabPageControl5.Controls.Add(Me.lbWarningDescription)
        Me.UltraTabPageControl5.Controls.Add(Me.btnSaveMergedProject)
        Me.UltraTabPageControl5.Controls.Add(Me.listWarnings)
        Me.UltraTabPageControl5.Controls.Add(Me.Panel22)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(893, 364)
        Me.lbWarningDescription.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbWarningDescription.ForeColor = System.Drawing.Color.Black
        Me.lbWarningDescription.Location = New System.Drawing.Point(9, 248)
        Me.lbWarningDescription.Name = "lbWarningDescription"
        Me.lbWarningDescription.Size = New System.Drawing.Size(545, 100)
        Me.lbWarningDescription.TabIndex = 28
        Me.btnSaveMergedProject.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveMergedProject.AutoSize = True
        Me.btnSaveMergedProject.Image = CType(resources.GetObject("btnSaveMergedProject.Image"), System.Drawing.Image)
        Me.btnSaveMergedProject.Location = New System.Drawing.Point(793, 307)
        Me.btnSaveMergedProject.Name = "btnSaveMergedProject"
        Me.btnSaveMergedProject.Size = New System.Drawing.Size(92, 54)
        Me.btnSaveMergedProject.TabIndex = 27
        UltraToolTipInfo10.ToolTipText = "Save Merged Project"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnSaveMergedProject, UltraToolTipInfo10)
        Me.btnSaveMergedProject.UseVisualStyleBackColor = True
        Me.listWarnings.FormattingEnabled = True
        Me.listWarnings.Location = New System.Drawing.Point(12, 95)
        Me.listWarnings.Name = "listWarnings"
        Me.listWarnings.Size = New System.Drawing.Size(344, 134)
        Me.listWarnings.TabIndex = 0
        Me.Panel22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel22.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.UltraLabel2)
        Me.Panel22.Controls.Add(Me.UltraLabel8)
        Me.Panel22.Location = New System.Drawing.Point(1, 0)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(887, 78)
        Me.Panel22.TabIndex = 55
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 28)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(545, 31)
        Me.UltraLabel2.TabIndex = 28
        Me.UltraLabel2.Text = "All validation errors are displayed below. Click on a warning to get further info" & _
    "rmation." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Save the merged project by clicking Save button."
        Me.UltraLabel8.AutoSize = True
        Me.UltraLabel8.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(10, 3)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(378, 26)
        Me.UltraLabel8.TabIndex = 27
        Me.UltraLabel8.Text = "Validate and Save the Merged Project"
        Me.plNavigation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.plNavigation.Controls.Add(Me.btnHelp)
        Me.plNavigation.Controls.Add(Me.btnCancel)
        Me.plNavigation.Controls.Add(Me.btnBack)
        Me.plNavigation.Controls.Add(Me.btnNext)
        Me.plNavigation.Location = New System.Drawing.Point(2, 481)
        Me.plNavigation.Name = "plNavigation"
        Me.plNavigation.Size = New System.Drawing.Size(887, 37)
        Me.plNavigation.TabIndex = 1
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.Image = CType(Global.ProjectMergeTool.My.Resources.Resources.Help, Object)
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.btnHelp.Appearance = Appearance1
        Me.btnHelp.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnHelp.Location = New System.Drawing.Point(808, 4)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(76, 27)
        Me.btnHelp.TabIndex = 23
        Me.btnHelp.Text = "Help"
        Me.btnHelp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.btnCancel.Appearance = Appearance2
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnCancel.Location = New System.Drawing.Point(726, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 27)
        Me.btnCancel.TabIndex = 22
        Me.btnCancel.Text = LBLCANCEL
        Me.btnCancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.Image = resources.GetObject("Appearance3.Image")
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.btnBack.Appearance = Appearance3
        Me.btnBack.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnBack.Location = New System.Drawing.Point(562, 4)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(76, 27)
        Me.btnBack.TabIndex = 21
        Me.btnBack.Text = "Back"
        Me.btnBack.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.Image = resources.GetObject("Appearance4.Image")
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.btnNext.Appearance = Appearance4
        Me.btnNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnNext.Location = New System.Drawing.Point(644, 4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(76, 27)
        Me.btnNext.TabIndex = 20
        Me.btnNext.Text = "Next"
        Me.btnNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.plLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.plLog.Controls.Add(Me.rtbLog)
        Me.plLog.Location = New System.Drawing.Point(5, 370)
        Me.plLog.Name = "plLog"
        Me.plLog.Size = New System.Drawing.Size(885, 109)
        Me.plLog.TabIndex = 2
        Me.rtbLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbLog.Location = New System.Drawing.Point(3, 0)
        Me.rtbLog.Name = "rtbLog"
        Me.rtbLog.ReadOnly = True
        Me.rtbLog.Size = New System.Drawing.Size(878, 105)
        Me.rtbLog.TabIndex = 0
        Me.rtbLog.Text = ""
        Me.bwLoadProjects.WorkerReportsProgress = True
        Me.tcSteps.AllowTabClosing = False
        Me.tcSteps.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcSteps.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tcSteps.Controls.Add(Me.UltraTabPageControl1)
        Me.tcSteps.Controls.Add(Me.UltraTabPageControl2)
        Me.tcSteps.Controls.Add(Me.UltraTabPageControl3)
        Me.tcSteps.Controls.Add(Me.UltraTabPageControl4)
        Me.tcSteps.Controls.Add(Me.UltraTabPageControl5)
        Me.tcSteps.Controls.Add(Me.UltraTabPageControl6)
        Me.tcSteps.Controls.Add(Me.UltraTabPageControl7)
        Me.tcSteps.Controls.Add(Me.UltraTabPageControl8)
        Me.tcSteps.Controls.Add(Me.UltraTabPageControl9)
        Me.tcSteps.Controls.Add(Me.UltraTabPageControl10)
        Me.tcSteps.Location = New System.Drawing.Point(2, 0)
        Me.tcSteps.Name = "tcSteps"
        Me.tcSteps.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tcSteps.Size = New System.Drawing.Size(893, 364)
        Me.tcSteps.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Classic3D
        Me.tcSteps.TabIndex = 6
        Me.tcSteps.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        UltraTab1.Key = "tWelcome"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Welcome"
        UltraTab2.Key = "tLoadProjects"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "LoadProjects"
        UltraTab3.Key = "tClasses"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Classes"
        UltraTab4.Key = "tValidationForms"
        UltraTab4.TabPage = Me.UltraTabPageControl8
        UltraTab4.Text = "ValidationForms"
        UltraTab5.Key = "tFields"
        UltraTab5.TabPage = Me.UltraTabPageControl6
        UltraTab5.Text = "Fields"
        UltraTab6.Key = "tLocators"
        UltraTab6.TabPage = Me.UltraTabPageControl7
        UltraTab6.Text = "Locators"
        UltraTab7.Key = "tValidationRules"
        UltraTab7.TabPage = Me.UltraTabPageControl10
        UltraTab7.Text = "ValidationRules"
        UltraTab8.Key = "tScript"
        UltraTab8.TabPage = Me.UltraTabPageControl4
        UltraTab8.Text = "Script"
        UltraTab9.Key = "tMerge"
        UltraTab9.TabPage = Me.UltraTabPageControl9
        UltraTab9.Text = "Merge"
        UltraTab10.Key = "tValidation"
        UltraTab10.TabPage = Me.UltraTabPageControl5
        UltraTab10.Text = "Validation"
        Me.tcSteps.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9, UltraTab10})
        Me.tcSteps.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.tcSteps.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(893, 364)
        Me.ofdProjectFile.FileName = "OpenFileDialog1"
        Me.ofdProjectFile.Filter = "Project Files (*.fpr)|*.fpr"
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.BalloonTip
        Me.UltraToolTipManager1.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(36, 42)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(202, 22)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Copy class elements"
        UltraToolTipInfo12.ToolTipText = "Select this option if there are one or more elements in a class in a source proj" & _
    "ect " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that you want to copy to a destination project."
        UltraToolTipInfo12.ToolTipTitle = "Merge elements"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.RadioButton1, UltraToolTipInfo12)
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(36, 84)
        Me.RadioButton2.Name = "RadioButton2"
    End Sub
End Class
