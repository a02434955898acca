Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        '
        'TreeView8
        '
        Me.TreeView8.Size = New System.Drawing.Size(391, 255)
        Me.TreeView8.TabIndex = 0
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(12, 32)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(672, 32)
        Me.Label38.TabIndex = 24
        Me.Label38.Text = "The preselected locators are used by the fields selected in the previous step." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If you clear any of th" & _
            "e selected locators, some fields may not work correctly in the merged project."
        '
        'UltraLabel11
        '
        Me.UltraLabel11.AutoSize = True
        Me.UltraLabel11.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(10, 3)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(157, 26)
        Me.UltraLabel11.TabIndex = 23
        Me.UltraLabel11.Text = "Select Locators"
        '
        'UltraTabPageControl18
        '
        Me.UltraTabPageControl18.Controls.Add(Me.Panel13)
        Me.UltraTabPageControl18.Controls.Add(Me.Label41)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl18.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl18.Name = "UltraTabPageControl18"
        Me.UltraTabPageControl18.Size = New System.Drawing.Size(893, 364)
        '
        'Panel13
        '
        Me.Panel13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel13.Controls.Add(Me.TableLayoutPanel10)
        Me.Panel13.Location = New System.Drawing.Point(3, 67)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(884, 281)
        Me.Panel13.TabIndex = 32
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 3
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.TreeView9, 2, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.Label39, 2, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Label40, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.TreeView10, 0, 1)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 2
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(884, 281)
        Me.TableLayoutPanel10.TabIndex = 6
        '
        'TreeView9
        '
        Me.TreeView9.CheckBoxes = True
        Me.TreeView9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView9.ImageKey = "Class"
        Me.TreeView9.ImageList = Me.ImageList1
        Me.TreeView9.Location = New System.Drawing.Point(488, 23)
        Me.TreeView9.Name = "TreeView9"
        Me.TreeView9.SelectedImageKey = "Class"
        Me.TreeView9.Size = New System.Drawing.Size(393, 255)
        Me.TreeView9.TabIndex = 1
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Navy
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(488, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(393, 20)
        Me.Label39.TabIndex = 83
        Me.Label39.Text = "Source Project"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Navy
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(3, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(391, 20)
        Me.Label40.TabIndex = 82
        Me.Label40.Text = "Destination Project"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TreeView10
        '
        Me.TreeView10.CheckBoxes = True
        Me.TreeView10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView10.ImageKey = "Class"
        Me.TreeView10.ImageList = Me.ImageList1
        Me.TreeView10.Location = New System.Drawing.Point(3, 23)
        Me.TreeView10.Name = "TreeView10"
        Me.TreeView10.SelectedImageKey = "Class"
        Me.TreeView10.Size = New System.Drawing.Size(391, 255)
        Me.TreeView10.TabIndex = 0
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(12, 32)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(621, 32)
        Me.Label41.TabIndex = 29
        Me.Label41.Text = "Select a validation form from the source project to be imported into the destinat" & _
            "ion project." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This step is optional."
        '
        'UltraLabel12
        '
        Me.UltraLabel12.AutoSize = True
        Me.UltraLabel12.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(10, 3)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(238, 26)
        Me.UltraLabel12.TabIndex = 24
        Me.UltraLabel12.Text = "Select Validation Forms"
        '
        'UltraTabPageControl19
        '
        Me.UltraTabPageControl19.Controls.Add(Me.PictureBox1)
        Me.UltraTabPageControl19.Controls.Add(Me.Label42)
        Me.UltraTabPageControl19.Controls.Add(Me.PictureBox2)
        Me.UltraTabPageControl19.Controls.Add(Me.Label43)
        Me.UltraTabPageControl19.Controls.Add(Me.PictureBox3)
        Me.UltraTabPageControl19.Controls.Add(Me.Label44)
        Me.UltraTabPageControl19.Controls.Add(Me.PictureBox4)
        Me.UltraTabPageControl19.Controls.Add(Me.Label45)
        Me.UltraTabPageControl19.Controls.Add(Me.PictureBox5)
        Me.UltraTabPageControl19.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl19.Controls.Add(Me.PictureBox6)
        Me.UltraTabPageControl19.Controls.Add(Me.PictureBox7)
        Me.UltraTabPageControl19.Controls.Add(Me.Label46)
        Me.UltraTabPageControl19.Controls.Add(Me.Label47)
        Me.UltraTabPageControl19.Controls.Add(Me.Label48)
        Me.UltraTabPageControl19.Controls.Add(Me.Label49)
        Me.UltraTabPageControl19.Controls.Add(Me.Label50)
        Me.UltraTabPageControl19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(893, 364)
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.ProjectMergeTool.My.Resources.Resources.Localization
        Me.PictureBox1.Location = New System.Drawing.Point(107, 317)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 53
        Me.PictureBox1.TabStop = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(129, 317)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(175, 16)
        Me.Label42.TabIndex = 52
        Me.Label42.Text = "do not import localization"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(107, 90)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 51
        Me.PictureBox2.TabStop = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(129, 90)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(132, 16)
        Me.Label43.TabIndex = 50
        Me.Label43.Text = "import {0} Classes"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.ProjectMergeTool.My.Resources.Resources.Script_16_256
        Me.PictureBox3.Location = New System.Drawing.Point(107, 280)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 49
        Me.PictureBox3.TabStop = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(12, 64)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(389, 16)
        Me.Label44.TabIndex = 37
        Me.Label44.Text = "This shows elements of {0} class(es) that will be copied."
        Me.Label44.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = Global.ProjectMergeTool.My.Resources.Resources.Locator_16_256
        Me.PictureBox4.Location = New System.Drawing.Point(107, 204)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 48
        Me.PictureBox4.TabStop = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(12, 32)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(780, 32)
        Me.Label45.TabIndex = 36
        Me.Label45.Text = "The following class elements will be merged to the destination project." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If any of the sel" & _
            "ections are incorrect, go back and correct them. Otherwise, click Merge to merge" & _
            " the two projects."
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = Global.ProjectMergeTool.My.Resources.Resources.FieldDef_Simple_16x18_256
        Me.PictureBox5.Location = New System.Drawing.Point(107, 166)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 18)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 47
        Me.PictureBox5.TabStop = False
        '
        'UltraLabel13
        '
        Me.UltraLabel13.AutoSize = True
        Me.UltraLabel13.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(10, 3)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(251, 26)
        Me.UltraLabel13.TabIndex = 24
        Me.UltraLabel13.Text = "Review Merge Selections"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = Global.ProjectMergeTool.My.Resources.Resources.ValRuleDesign_16_256
        Me.PictureBox6.Location = New System.Drawing.Point(107, 242)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 46
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = Global.ProjectMergeTool.My.Resources.Resources.ValForm_16_256
        Me.PictureBox7.Location = New System.Drawing.Point(107, 128)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 45
        Me.PictureBox7.TabStop = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(129, 128)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(191, 16)
        Me.Label46.TabIndex = 40
        Me.Label46.Text = "import {0} Validation Forms"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(129, 280)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(122, 16)
        Me.Label47.TabIndex = 44
        Me.Label47.Text = "import {0} Script"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(129, 243)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(186, 16)
        Me.Label48.TabIndex = 41
        Me.Label48.Text = "import {0} Validation Rules"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(129, 204)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(140, 16)
        Me.Label49.TabIndex = 43
        Me.Label49.Text = "import {0} Locators"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(129, 166)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(120, 16)
        Me.Label50.TabIndex = 42
        Me.Label50.Text = "import {0} Fields"
        '
        'UltraTabPageControl20
        '
        Me.UltraTabPageControl20.Controls.Add(Me.Panel14)
        Me.UltraTabPageControl20.Controls.Add(Me.Label53)
        Me.UltraTabPageControl20.Controls.Add(Me.UltraLabel14)
        Me.UltraTabPageControl20.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl20.Name = "UltraTabPageControl20"
        Me.UltraTabPageControl20.Size = New System.Drawing.Size(893, 364)
        '
        'Panel14
        '
        Me.Panel14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel14.Controls.Add(Me.TableLayoutPanel11)
        Me.Panel14.Location = New System.Drawing.Point(3, 67)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(884, 281)
        Me.Panel14.TabIndex = 36
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 3
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.TreeView11, 2, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.Label51, 2, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label52, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.TreeView12, 0, 1)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 2
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(884, 281)
        Me.TableLayoutPanel11.TabIndex = 6
        '
        'TreeView11
        '
        Me.TreeView11.CheckBoxes = True
        Me.TreeView11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView11.ImageKey = "Class"
        Me.TreeView11.ImageList = Me.ImageList1
        Me.TreeView11.Location = New System.Drawing.Point(488, 23)
        Me.TreeView11.Name = "TreeView11"
        Me.TreeView11.SelectedImageKey = "Class"
        Me.TreeView11.Size = New System.Drawing.Size(393, 255)
        Me.TreeView11.TabIndex = 1
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Navy
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(488, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(393, 20)
        Me.Label51.TabIndex = 83
        Me.Label51.Text = "Source Project"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Navy
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(3, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(391, 20)
        Me.Label52.TabIndex = 82
        Me.Label52.Text = "Destination Project"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TreeView12
        '
        Me.TreeView12.CheckBoxes = True
        Me.TreeView12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView12.ImageKey = "Class"
        Me.TreeView12.ImageList = Me.ImageList1
        Me.TreeView12.Location = New System.Drawing.Point(3, 23)
        Me.TreeView12.Name = "TreeView12"
        Me.TreeView12.SelectedImageKey = "Class"
        Me.TreeView12.Size = New System.Drawing.Size(391, 255)
        Me.TreeView12.TabIndex = 0
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(12, 32)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(718, 32)
        Me.Label53.TabIndex = 35
        Me.Label53.Text = "The preselected validation rules are used by fields selected in a previous step." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If you clear any" & _
            " of the selected validation rules, some fields may not work correctly in the merg" & _
            "ed project."
        '
        'UltraLabel14
        '
        Me.UltraLabel14.AutoSize = True
        Me.UltraLabel14.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel14.Location = New System.Drawing.Point(10, 3)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(231, 26)
        Me.UltraLabel14.TabIndex = 34
        Me.UltraLabel14.Text = "Select Validation Rules"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(12, 28)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(576, 32)
        Me.Label54.TabIndex = 32
        Me.Label54.Text = CDESCRENTIRE
        '
        'UltraLabel15
        '
        Me.UltraLabel15.AutoSize = True
        Me.UltraLabel15.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(10, 3)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(147, 26)
        Me.UltraLabel15.TabIndex = 31
        Me.UltraLabel15.Text = "Select Classes"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(893, 566)
        Me.Controls.Add(Me.MainForm_Fill_Panel)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.UltraStatusBar1)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(893, 564)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl9.PerformLayout()
        Me.FlowLayoutPanelLabel.ResumeLayout(False)
        Me.panelClasses.ResumeLayout(False)
        Me.panelClasses.PerformLayout()
        CType(Me.pbClasses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelValidationForms.ResumeLayout(False)
        Me.panelValidationForms.PerformLayout()
        CType(Me.pbValForms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        CType(Me.pbFields, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel3.PerformLayout()
        CType(Me.pbLocators, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelValidationRules.ResumeLayout(False)
        Me.panelValidationRules.PerformLayout()
        CType(Me.pbValRules, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel5.ResumeLayout(False)
        Me.FlowLayoutPanel5.PerformLayout()
        CType(Me.pbScript, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel6.ResumeLayout(False)
        Me.FlowLayoutPanel6.PerformLayout()
        CType(Me.pbLocalization, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.plNavigation.ResumeLayout(False)
        Me.plLog.ResumeLayout(False)
        CType(Me.tcSteps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcSteps.ResumeLayout(False)
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainForm_Fill_Panel.ResumeLayout(False)
        Me.MainForm_Fill_Panel.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl11.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.UltraTabPageControl12.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.UltraTabPageControl13.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.UltraTabPageControl14.ResumeLayout(False)
        Me.UltraTabPageControl14.PerformLayout()
        Me.UltraTabPageControl15.ResumeLayout(False)
        Me.UltraTabPageControl15.PerformLayout()
        Me.UltraTabPageControl16.ResumeLayout(False)
        Me.UltraTabPageControl16.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.UltraTabPageControl17.ResumeLayout(False)
        Me.UltraTabPageControl17.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.UltraTabPageControl18.ResumeLayout(False)
        Me.UltraTabPageControl18.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.UltraTabPageControl19.ResumeLayout(False)
        Me.UltraTabPageControl19.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl20.ResumeLayout(False)
        Me.UltraTabPageControl20.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
