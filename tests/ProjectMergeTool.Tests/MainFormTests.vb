Imports System.Threading
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTabControl
Imports Xunit

''' <summary>
''' Runs the real program on its own thread and checks the wizard's layout from outside, so UI
''' access has to be marshalled onto the program's thread.
''' </summary>
Public Class MainFormTests

    ''' <summary>
    ''' Expected tab keys in order; the test compares both the tab order and the steps that show
    ''' alone against this array.
    ''' </summary>
    Private Shared ReadOnly StepKeys As String() = {"tWelcome", "tLoadProjects", "tClasses", "tValidationForms", "tFields",
                                                   "tLocators", "tValidationRules", "tScript", "tMerge", "tValidation"}

    ''' <summary>
    ''' Starts the program through its own entry point (My.Application and its startup form) and
    ''' reads, on the program's thread, the wizard's steps, the first step's options, the buttons,
    ''' the menu and the tree icons, then shows every step in turn.
    ''' </summary>
    <Fact>
    Public Sub ProgramOpensTheWizardWithItsTenSteps()
        Dim program As Reflection.Assembly = GetType(Global.ProjectMergeTool.MainForm).Assembly
        ' The entry point is invoked with an empty argument array, as if started with no
        ' command-line arguments.
        Dim runner As New Thread(Sub() program.EntryPoint.Invoke(Nothing, New Object() {New String() {}}))
        ' Windows Forms needs a single-threaded apartment on the thread that runs its message
        ' loop.
        runner.SetApartmentState(ApartmentState.STA)
        runner.Start()
        Dim form As Form = WaitForForm()
        Assert.IsType(Of Global.ProjectMergeTool.MainForm)(form)

        Dim keys As New List(Of String)
        Dim pagesInControl As Boolean
        Dim firstStepOptions As New List(Of String)
        Dim buttons As New List(Of String)
        Dim menus As New List(Of String)
        Dim icons As New List(Of String)
        Dim shownSteps As New List(Of String)
        Try
            ' Controls may only be touched on the thread that created them, so all reads happen
            ' inside Invoke and land in local lists; assertions run later, after the window is
            ' closed.
            form.Invoke(New MethodInvoker(
                Sub()
                    Dim steps = CType(form.Controls.Find("tcSteps", True)(0), UltraTabControl)
                    keys.AddRange(steps.Tabs.Select(Function(t) t.Key))
                    ' True only if every tab has a page and that page is a child of the tab
                    ' control.
                    pagesInControl = steps.Tabs.All(Function(t) t.TabPage IsNot Nothing AndAlso steps.Controls.Contains(t.TabPage))
                    For Each name In {"rbCopyElements", "rbCopyClass", "chkLocalization"}
                        If steps.Tabs(0).TabPage.Controls.Find(name, True).Length = 1 Then firstStepOptions.Add(name)
                    Next
                    For Each name In {"btnBack", "btnNext", "btnCancel", "btnHelp"}
                        Dim button = form.Controls.Find(name, True)(0)
                        If button.Visible Then buttons.Add(button.Text)
                    Next
                    ' The menu strip is looked for one level down, among children of the form's
                    ' direct child controls; Single fails if there is none or more than one.
                    Dim menuBar = form.Controls.OfType(Of Control)().SelectMany(Function(c) c.Controls.OfType(Of MenuStrip)()).Single()
                    For Each menu As ToolStripMenuItem In menuBar.Items
                        ' Each menu becomes text like "&File:&New Merge,Save Log,&Exit"; items
                        ' that are not menu items, such as separators, are left out.
                        menus.Add(menu.Text & ":" & String.Join(",", menu.DropDownItems.OfType(Of ToolStripMenuItem)().Select(Function(i) i.Text)))
                    Next
                    Dim tree = CType(form.Controls.Find("tvBaseProjectClasses", True)(0), TreeView)
                    icons.AddRange(tree.ImageList.Images.Keys.Cast(Of String)())
                    For Each stepTab As UltraTab In steps.Tabs
                        steps.SelectedTab = stepTab
                        ' A step counts as shown only if selecting it makes its page visible and
                        ' it is the only visible child of the tab control.
                        If stepTab.TabPage.Visible AndAlso steps.Controls.OfType(Of Control)().Count(Function(c) c.Visible) = 1 Then shownSteps.Add(stepTab.Key)
                    Next
                End Sub))
        Finally
            ' Closing in Finally lets the program's thread end even when a read fails; Join then
            ' allows it ten seconds.
            form.Invoke(New MethodInvoker(AddressOf form.Close))
            Assert.True(runner.Join(10000), "the program did not end when its window closed")
        End Try

        Assert.Equal(StepKeys, keys)
        Assert.True(pagesInControl)
        Assert.Equal({"rbCopyElements", "rbCopyClass", "chkLocalization"}, firstStepOptions)
        Assert.Equal({"Back", "Next", "Cancel", "Help"}, buttons)
        Assert.Equal({"&File:&New Merge,Save Log,&Exit", "&Help:&Contents...,&About..."}, menus)
        Assert.Equal({"Project", "Class", "ValForm", "Field", "ValRule", "Locator", "Script"}, icons)
        Assert.Equal(StepKeys, shownSteps)
    End Sub

    Private Shared Function WaitForForm() As Form
        Dim deadline = DateTime.Now.AddSeconds(30)
        Do
            ' Waits for the first open form's handle, since Invoke needs one; polls every 100 ms
            ' for up to 30 seconds.
            Dim form = Application.OpenForms.Cast(Of Form)().FirstOrDefault()
            If form IsNot Nothing AndAlso form.IsHandleCreated Then Return form
            Thread.Sleep(100)
        Loop While DateTime.Now < deadline
        Throw New TimeoutException("the program showed no window")
    End Function

End Class
