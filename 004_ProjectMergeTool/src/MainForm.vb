' Declares the fields of MainForm, a Windows Forms form class marked as designer-generated: the
' controls it hosts and the private state kept alongside them. The controls include a step tab
' control with many tab pages, paired import and base tree views for classes, fields, locators,
' validation rules and validation forms, and navigation buttons. They also include open and save
' file dialogs, MRU buttons with context menus, a log box and a BackgroundWorker. The private
' state holds several kinds of data: wizard progress, the two project file paths, the chosen
' import and base classes, a MergeManager with its merge option, two MRU managers and several
' flags. Apart from the constants, every field is an instance field with no initializer, so each
' one starts at its type's default of Nothing, False or 0.
Imports System.IO
Imports Microsoft.Win32
Imports Galtarix.Cascade.Project
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
Imports ProjectMergeManager

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from anywhere in this assembly. WithEvents lets methods
    ''' of MainForm bind to the control's events with a Handles clause, and assigning a different
    ''' object to such a field moves those bindings to the new object.
    ''' </summary>
    Friend WithEvents plNavigation As System.Windows.Forms.Panel
    Friend WithEvents plLog As System.Windows.Forms.Panel
    Friend WithEvents rtbLog As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' A BackgroundWorker's DoWork handler runs on a thread-pool thread, so it must not touch
    ''' rtbLog or any other control. ProgressChanged and RunWorkerCompleted are raised on the UI
    ''' thread when RunWorkerAsync is called from it. Calling RunWorkerAsync again while IsBusy is
    ''' True throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents bwLoadProjects As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a file, so callers should
    ''' check that result before reading FileName.
    ''' </summary>
    Friend WithEvents ofdProjectFile As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' The order in which pages appear comes from the tab control's Tabs collection, not from the
    ''' order of the UltraTabPageControl declarations here.
    ''' </summary>
    Friend WithEvents tcSteps As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' Controls placed on an UltraTabSharedControlsPage are shown on every tab of its tab control,
    ''' not just on one page.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSelectImportProject As System.Windows.Forms.Button
    Friend WithEvents btnSelectBaseProject As System.Windows.Forms.Button
    Friend WithEvents tbImportProject As System.Windows.Forms.TextBox
    Friend WithEvents tbBaseProject As System.Windows.Forms.TextBox
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Tree views here and below come in import and base pairs, one pair per element kind. A
    ''' TreeView's SelectedNode is Nothing until a node is selected, so reads of it must allow for
    ''' that.
    ''' </summary>
    Friend WithEvents tvImportProjectClasses As System.Windows.Forms.TreeView
    Friend WithEvents tvBaseProjectClasses As System.Windows.Forms.TreeView
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents listWarnings As System.Windows.Forms.ListBox
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lbLoadProjects As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnSaveMergedProject As System.Windows.Forms.Button
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' In Windows Forms, radio buttons with the same parent container are mutually exclusive.
    ''' rbCopyElements and rbCopyClass therefore act as a single choice only if they share a parent,
    ''' and the same holds for rbScriptCopy and rbScriptKeep.
    ''' </summary>
    Friend WithEvents rbCopyElements As System.Windows.Forms.RadioButton
    Friend WithEvents rbCopyClass As System.Windows.Forms.RadioButton
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' Tree nodes and buttons refer to an ImageList image by index or key, so reordering its images
    ''' changes which picture each index shows.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents rbScriptCopy As System.Windows.Forms.RadioButton
    Friend WithEvents rbScriptKeep As System.Windows.Forms.RadioButton
    Friend WithEvents btnNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBack As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnHelp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    ''' <summary>
    ''' A hosted UltraToolbarsManager uses four dock areas, one for each edge of the form, plus a
    ''' fill panel for the remaining client area. The next fields are that panel, those areas and
    ''' their manager.
    ''' </summary>
    Friend WithEvents MainForm_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents lbOverviewClass As System.Windows.Forms.Label
    Friend WithEvents pbClasses As System.Windows.Forms.PictureBox
    Friend WithEvents lbSelClasses As System.Windows.Forms.Label
    Friend WithEvents pbScript As System.Windows.Forms.PictureBox
    Friend WithEvents pbLocators As System.Windows.Forms.PictureBox
    Friend WithEvents pbFields As System.Windows.Forms.PictureBox
    Friend WithEvents pbValRules As System.Windows.Forms.PictureBox
    Friend WithEvents pbValForms As System.Windows.Forms.PictureBox
    Friend WithEvents lbSelScript As System.Windows.Forms.Label
    Friend WithEvents lbSelLocators As System.Windows.Forms.Label
    Friend WithEvents lbSelFields As System.Windows.Forms.Label
    Friend WithEvents lbSelValRules As System.Windows.Forms.Label
    Friend WithEvents lbSelValForms As System.Windows.Forms.Label
    Friend WithEvents btnDestMru As System.Windows.Forms.Button
    Friend WithEvents btnSrcMru As System.Windows.Forms.Button
    Friend WithEvents ctmDestMRU As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctmSrcMRU As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents chkLocalization As System.Windows.Forms.CheckBox
    Friend WithEvents lblLocalization As System.Windows.Forms.Label
    Friend WithEvents pbLocalization As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblClasses As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tvImportValForms As System.Windows.Forms.TreeView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tvBaseValForms As System.Windows.Forms.TreeView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tvImportProjectFields As System.Windows.Forms.TreeView
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tvBaseProjectFields As System.Windows.Forms.TreeView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tvImportProjectLocators As System.Windows.Forms.TreeView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tvBaseProjectLocators As System.Windows.Forms.TreeView
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tvImportValRules As System.Windows.Forms.TreeView
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tvBaseValRules As System.Windows.Forms.TreeView
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TreeView2 As System.Windows.Forms.TreeView
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lbClassesDescription As System.Windows.Forms.Label
    Friend WithEvents lbClasses As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lbFields As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbLocators As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbValForms As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TreeView3 As System.Windows.Forms.TreeView
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TreeView4 As System.Windows.Forms.TreeView
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl14 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents UltraTabPageControl16 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TreeView5 As System.Windows.Forms.TreeView
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TreeView6 As System.Windows.Forms.TreeView
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TreeView7 As System.Windows.Forms.TreeView
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TreeView8 As System.Windows.Forms.TreeView
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl18 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TreeView9 As System.Windows.Forms.TreeView
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TreeView10 As System.Windows.Forms.TreeView
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl20 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TreeView11 As System.Windows.Forms.TreeView
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TreeView12 As System.Windows.Forms.TreeView
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lbValidationRules As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbMerge As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbWarningDescription As System.Windows.Forms.Label
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike ofdProjectFile, this dialog picks a path to write. With OverwritePrompt at its
    ''' default of True, the user must confirm before an existing file is chosen.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    ''' <summary>
    ''' A FlowLayoutPanel places its children in sequence and wraps them, so controls added to it at
    ''' run time need no explicit Location.
    ''' </summary>
    Friend WithEvents panelValidationRules As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel5 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel6 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents panelValidationForms As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanelLabel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents panelClasses As System.Windows.Forms.FlowLayoutPanel

#Region "Private members"

#Region "Wizard members"

    ''' <summary>
    ''' All three wizard fields start at their defaults: m_bCloseImmediately is False, and iSTEPS
    ''' and iCurrentStep are both 0 until assigned. iSTEPS is an ordinary variable despite its
    ''' capitalised name, so the step count is set at run time rather than fixed.
    ''' </summary>
    Private m_bCloseImmediately As Boolean
    Private iSTEPS As Integer
    Private iCurrentStep As Integer
#End Region

#Region "OEM"

    ''' <summary>
    ''' Because the field is typed by the interface, any object implementing IOEM_NeutralApp can be
    ''' held here. It is Nothing until assigned, and m_bErrorOEM starts False.
    ''' </summary>
    Private m_IOEM As Galtarix.OEM.IOEM_NeutralApp
    Private m_bErrorOEM As Boolean
#End Region

#Region "Merge"
    ''' <summary>
    ''' Declared WithEvents so MainForm methods can handle the merge manager's events through
    ''' Handles clauses. Assigning a new MergeManager detaches those handlers from the old instance
    ''' and attaches them to the new one, and setting the field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents m_MergeManager As MergeManager

    ''' <summary>
    ''' Both paths start as Nothing rather than as an empty string. In Visual Basic, the = operator
    ''' and String.IsNullOrEmpty both treat Nothing as empty, but calling a member such as Length or
    ''' Trim on Nothing throws NullReferenceException.
    ''' </summary>
    Private baseProjectFile As String
    Private importProjectFile As String

    ''' <summary>
    ''' Both selections start as Nothing, meaning no class has been chosen yet.
    ''' </summary>
    Private m_oSelectedBaseClass As CscClass
    Private m_oSelectedImportClass As CscClass
    ''' <summary>
    ''' Starts False, so the class trees count as not built until code sets this flag.
    ''' </summary>
    Private m_bBuiltClassTree As Boolean
    ''' <summary>
    ''' Holds a value of the MergeOption enumeration nested in MergeManager. Until it is assigned,
    ''' it holds 0, which is the enumeration's default value.
    ''' </summary>
    Private m_HowToMerge As MergeManager.MergeOption
    Private m_tmpProject As CscProject
    Private m_iHelpID As Integer
    ''' <summary>
    ''' These are two independent fields of the same type, so the chosen elements and the linked
    ''' elements are kept apart and one can change without the other.
    ''' </summary>
    Private m_Selection As ElementSelection
    Private m_LinkedElements As ElementSelection
#End Region

#End Region

#Region "Strings"

    ''' <summary>
    ''' This is a variable, not a constant, so the title is set at run time and stays Nothing until
    ''' then.
    ''' </summary>
    Private m_sAppTitle As String
    ''' <summary>
    ''' vbCrLf splits this text into two lines when it is displayed. Unlike CDESCRELEMENT, it treats
    ''' the destination class as optional, needed only to overwrite an existing class's settings,
    ''' while CDESCRELEMENT asks for both a source class and a destination class.
    ''' </summary>
    Private Const CDESCRENTIRE As String = "Select the source class to be merged to the destination project." & vbCrLf & "Select a destination class if you want to overwrite its settings with the source class."
    Private Const CDESCRELEMENT As String = "Select a source class and a destination class."
    ''' <summary>
    ''' Private constants are substituted at compile time and are visible only inside MainForm, so
    ''' changing a caption here changes every use of it within the class.
    ''' </summary>
    Private Const LBLFINISH As String = "Finish"
    Private Const LBLCANCEL As String = "Cancel"

#End Region

#Region "Registry path"

    ''' <summary>
    ''' Location where all the informations in registry will be stored
    ''' </summary>
    ''' <remarks></remarks>
    Private REGPATH As String
#End Region

#Region "MRU Managers"

    ''' <summary>
    ''' Separate managers for source and destination files, so each keeps its own recent-file list
    ''' and updating one leaves the other unchanged.
    ''' </summary>
    Private m_oSrcMRU As MRUManager
    Private m_oDestMRU As MRUManager

#End Region

#Region "Flag for merging project"

    ''' <summary>
    ''' Starts False, so merging counts as not allowed until code sets this flag.
    ''' </summary>
    Private m_bCanMerge As Boolean
#End Region

#Region "Static constant"

    ''' <summary>
    ''' Despite its region name, this field is neither Shared nor Const. Each MainForm has its own
    ''' value, which is Nothing until assigned.
    ''' </summary>
    Private _tempfile As String

#End Region

End Class
