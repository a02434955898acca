/*
 * Main-window logic of a viewer for .xdc documents. A file can come from the command line, the
 * open dialog or the recent-files menu; it is loaded into one shared CscXDocument, handed to the
 * xdbMain browser control, and the other .xdc files of its folder are listed for stepping through.
 * OpenXDocument is the one load path: it raises m_bIsLoadingDocument so combo-box and recent-file
 * events are ignored while it runs, and it ends in updateToolStripControls, which sets the
 * navigation, zoom and toggle buttons from the control's current page and m_iCurrentDocument. Page
 * and edit events from the control lead back into that same refresh, while zoom-mode changes only
 * update the two fit buttons. Construction order matters: OEM resources, designer components,
 * licensing, settings, the recent-files manager and event hookups all come before a startup
 * document is opened.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Galtarix.Cascade.Image;
using Galtarix.Cascade.XDoc;
using Galtarix.Mailroom.Common;
using Galtarix.OEM;
namespace XDocBrowser
{
    public partial class XDocBrowser : Form
    {
        /// <summary>
        /// Marker written into m_oXDoc.ErrorDescription when the constructor opens no file;
        /// updateToolStripControls compares against it to decide whether Reload is enabled.
        /// </summary>
        private String INITIALINDICATOR = "initial";
        /// <summary>
        /// Current document object model
        /// </summary>
        private CscXDocument m_oXDoc;
        /// <summary>
        /// Index of current document in document list
        /// </summary>
        private int m_iCurrentDocument;
        /// <summary>
        /// List of all XDocuments in folder
        /// </summary>
        private String[] m_sDocuments;
        /// <summary>
        /// Is the XDocument read-only
        /// </summary>
        private Boolean m_bReadOnly;
        /// <summary>
        /// Indicator if XDocument has changed
        /// </summary>
        private Boolean m_bXDocHasChanged;
        /// <summary>
        /// Class which loads user settings
        /// </summary>
        private Settings m_oSettings;
        /// <summary>
        /// Commandline arguments
        /// </summary>
        private String[] m_sArguments;
        /// <summary>
        /// OEM Class member
        /// </summary>
        private IOEM_NeutralApp m_IOEM;
        /// <summary>
        /// Error in loading OEM
        /// </summary>
        private Boolean m_bErrorOEM;
        /// <summary>
        /// MRU Manager class
        /// </summary>
        private MRUManager m_oMRUManager;
        /// <summary>
        /// Indicator if document is currently being loaded
        /// </summary>
        private Boolean m_bIsLoadingDocument;

        /// <summary>
        /// Default constructor
        /// </summary>
        public XDocBrowser()
        {
            // Init
            init_OEM();
            // Only the count is used until a file is passed. The array then holds empty entries
            // and is replaced by the real arguments inside the try below.
            m_sArguments = new String[Environment.GetCommandLineArgs().Length];
            // Element 0 of the command line is the executable, so a length of 1 means no file and
            // 2 means a file without a page index. This test must match the one in
            // XDocBrowser_Load that hides the splash.
            if (m_sArguments.Length <= 2 && !m_bErrorOEM)
            {
                // Called only when init_OEM succeeded, since showSplashScreen calls through
                // m_IOEM.
                showSplashScreen();
            }
            // Creates xdbMain and the tool strip items, which every later step of the constructor
            // reads.
            InitializeComponent();
            // Activates both libraries before the CscXDocument below is created.
            init_Licensing();
            // Sets m_bReadOnly, which XDocBrowser_Load and updateToolStripControls read. Settings
            // receives the form, so this call follows InitializeComponent.
            LoadUserSettings();
            // Init XDoc
            m_oXDoc = new CscXDocument();
            // Init MRU Manager
            m_oMRUManager = new MRUManager(10);
            // Reads the stored recent-files list; XDocBrowser_Load shows it through
            // fillMRUDropDown.
            m_oMRUManager.LoadMRUList();
            // Init document form
            m_bIsLoadingDocument = false;
            // Register event handlers
            RegisterEventHandlers();
            // The designer creates the Save menu item hidden and disabled. It appears only when
            // the settings do not make documents read-only.
            if (!m_oSettings.ReadOnly)
            {
                saveStripMenuItem.Enabled = true;
                saveStripMenuItem.Visible = true;
            }
            // Check for command line arguments
            if (m_sArguments.Length > 1)
            {
                // Any failure while opening the startup file is shown in a message box, and
                // construction goes on with whatever state the load left.
                try
                {
                    m_sArguments = Environment.GetCommandLineArgs();
                    FileInfo fiDocument = new FileInfo(m_sArguments[1]);
                    // The extension is compared in lower case, so ".XDC" is accepted. Any other
                    // extension loads nothing, and the else branch below does not run either.
                    if (fiDocument.Extension.ToLower() == ".xdc")
                    {
                        // Add to MRU list
                        m_oMRUManager.openItem(fiDocument.FullName);
                        // Load document
                        int iPageIndex = -1;
                        if (m_sArguments.Length > 2)
                        {
                            // A third argument is the page to show: "a.xdc 3" passes 3 to
                            // GotoPage. A non-numeric value makes Convert throw a FormatException,
                            // which the general catch reports after openItem has already run.
                            iPageIndex = Convert.ToInt32(m_sArguments[2]);
                        }
                        // Passes true so the combo box is filled with the folder's other
                        // documents.
                        OpenXDocument(fiDocument.FullName, true, iPageIndex);
                    }
                }
                catch (FileNotFoundException fEx)
                {
                    MessageBox.Show(fEx.Message);
                }
                catch (Exception Ex)
                {
                    MessageBox.Show(Ex.Message);
                }
            }
            else
            {
                // No XDoc was loaded so init gui components and properties
                m_oXDoc.ErrorDescription = INITIALINDICATOR;
                // m_sDocuments stays null here, so the first updateToolStripControls call ends in
                // its catch branch and disables navigation.
                m_iCurrentDocument = 0;
                m_bXDocHasChanged = false;
            }
            // Subscribed after the startup load, so a ZoomChanged raised during that load does not
            // reach OnZoomChanged.
            xdbMain.ZoomChanged += new XDocBrowserControl.ZoomChangedHandlerParams(OnZoomChanged);
        }

        /// <summary>
        /// Mirrors the control's zoom mode in the two fit buttons. Both are CheckOnClick, so this
        /// overrides the toggle a click produces; in any other mode, such as after Zoom In, neither
        /// stays checked.
        /// </summary>
        private void OnZoomChanged(XDocBrowserControl.ZoomMode zoom)
        {
            if(zoom == XDocBrowserControl.ZoomMode.zoomBestFit)
            {
                btnZoomBestFit.Checked = true;
                btnZoomFitToWidth.Checked = false;
            }
            else if(zoom == XDocBrowserControl.ZoomMode.zoomFitWidth)
            {
                btnZoomBestFit.Checked = false;
                btnZoomFitToWidth.Checked = true;
            }
            else
            {
                btnZoomBestFit.Checked = false;
                btnZoomFitToWidth.Checked = false;
            }
        }

        private void XDocBrowser_Load(Object sender, EventArgs e)
        {
            // m_bReadOnly comes from the user settings. When set, Save and the Read Only toggle
            // are hidden for the whole session.
            if (m_bReadOnly == true)
            {
                xdbMain.ReadOnlyXDoc = true;
                btnSave.Visible = false;
                btnReadOnly.Visible = false;
            }
            else
            {
                xdbMain.ReadOnlyXDoc = false;
                btnSave.Visible = true;
                btnReadOnly.Visible = true;
            }
            this.fillMRUDropDown();
            this.updateToolStripControls();
            // Same test as the constructor's splash check, so HideSplash runs only when the splash
            // was shown.
            if (!m_bErrorOEM && m_sArguments.Length <= 2)
            {
                 m_IOEM.HideSplash();
            }
        }



        /// <summary>
        /// Zoom in
        /// </summary>
        /// <param name="sender">Zoomin Button</param>
        /// <param name="e">Event Parameters</param>
        private void tsbtnZoomIn_Click(Object sender, EventArgs e)
        {
            xdbMain.ZoomIn();
        }

        /// <summary>
        /// Zoom out
        /// </summary>
        /// <param name="sender">Zoomout Button</param>
        /// <param name="e">Event Parameters</param>
        private void tsbtnZoomOut_Click(object sender, EventArgs e)
        {
            xdbMain.ZoomOut();
        }

        /// <summary>
        /// Zoom Best fit
        /// </summary>
        /// <param name="sender">Zoom Best fit Button</param>
        /// <param name="e">Event Parameters</param>
        private void tsbtnZoomBestFit_Click(Object sender, EventArgs e)
        {
            xdbMain.ZoomBestFit();
        }

        private void btnZoomFitToWidth_Click(Object sender, EventArgs e)
        {
            xdbMain.ZoomFitToWidth();
        }

        /// <summary>
        /// Mouse listeners
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void tsbtnZoomIn_MouseDown(Object sender, MouseEventArgs e)
        {
            // Press-and-hold: MouseDownTimer's first tick after 500 ms starts ZoomTimer, which
            // zooms every 75 ms while the button stays pressed. Holding for one second adds about
            // six steps to the single zoom from Click.
            MouseDownTimer.Start();
        }

        /// <summary>
        /// Mouse listeners
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void tsbtnZoomOut_MouseDown(Object sender, MouseEventArgs e)
        {
            MouseDownTimer.Start();
        }

        /// <summary>
        /// Mouse listeners
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void tsbtnZoomIn_MouseUp(Object sender, MouseEventArgs e)
        {
            // Stopping both timers ends the repeat; Click still zooms once on release.
            ZoomTimer.Stop();
            MouseDownTimer.Stop();
        }

        /// <summary>
        /// Mouse listeners
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void tsbtnZoomOut_MouseUp(Object sender, MouseEventArgs e)
        {
            ZoomTimer.Stop();
            MouseDownTimer.Stop();
        }

        /// <summary>
        /// Interval for repeated zooming
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ZoomTimer_Tick(object sender, EventArgs e)
        {
            // One ZoomTimer serves both buttons, so it checks which one is pressed rather than
            // remembering which one started it.
            if (btnZoomIn.Pressed == true)
            {
                xdbMain.ZoomIn();
            }
            else if (btnZoomOut.Pressed == true)
            {
                xdbMain.ZoomOut();
            }
        }

        /// <summary>
        /// Interval to recognize that mouse is still pressed
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void MouseDownTimer_Tick(object sender, EventArgs e)
        {
            // MouseDownTimer keeps running and calls Start again every 500 ms until the mouse is
            // released.
            ZoomTimer.Start();
        }

        /// <summary>
        /// Show the next or previous document
        /// </summary>
        /// <param name="nav">Navigation direction</param>
        private void showOtherDocument(XDocBrowserControl.Navigation nav)
        {
            // Clamps at the ends of the list instead of wrapping. With three documents at index 2,
            // next gives 3, which is set back to 2; that equals the old index, so nothing is
            // reloaded.
            this.Cursor = Cursors.WaitCursor;
            int oldDocument = m_iCurrentDocument;
            switch (nav)
            {
                case XDocBrowserControl.Navigation.next:
                    m_iCurrentDocument++;
                    if (m_iCurrentDocument >= m_sDocuments.Length)
                    {
                        m_iCurrentDocument = m_sDocuments.Length - 1;
                    }
                    break;
                case XDocBrowserControl.Navigation.previous:
                    m_iCurrentDocument--;
                    if (m_iCurrentDocument < 0)
                    {
                        m_iCurrentDocument = 0;
                    }
                    break;
                default:
                    break;
            }
            if (oldDocument != m_iCurrentDocument)
            {
                // Passes false, keeping the current list and the index just set.
                OpenXDocument(m_sDocuments[m_iCurrentDocument], false, -1);
            }
            this.Cursor = Cursors.Arrow;
        }

        /// <summary>
        /// Handler for events in document list
        /// </summary>
        /// <param name="sender">Document Combo Box</param>
        /// <param name="e">Event Parameters</param>
        private void tscbDocuments_SelectedIndexChanged(Object sender, EventArgs e)
        {
            // updateToolStripControls sets SelectedIndex during a load. When that index changes,
            // it raises this event, which would otherwise reopen the document from inside
            // OpenXDocument.
            if (!m_bIsLoadingDocument)
            {
                // The combo items are added from m_sDocuments in the same order, so the selected
                // index addresses that array directly.
                m_iCurrentDocument = tsddDocuments.SelectedIndex;
                OpenXDocument(m_sDocuments[m_iCurrentDocument], false, -1);
            }
        }

        /// <summary>
        /// Method to initialize the OEM_NeutralApp.
        /// </summary>
        private void init_OEM()
        { 
            String sTitle;
            String sAssemblyFile = Assembly.GetExecutingAssembly().Location;
            // Folder of the executable, cut at the last path separator.
            String sIniFolder = sAssemblyFile.Substring(0, sAssemblyFile.LastIndexOf(Path.DirectorySeparatorChar));
            OEMInfo oeminfo = new OEMInfo();	 
            try
		    {	 
			    // On any exception m_bErrorOEM is set, and the splash, its hiding and the about
			    // box take their fallback paths.
			    m_IOEM = oeminfo.InitNeutralResources(sIniFolder, "XDoc Browser");
			    sTitle = m_IOEM.ProductName + " - XDoc Browser";
                m_bErrorOEM = false;
            }
		    catch (Exception exc) 
		    {	 
			    MessageBox.Show(exc.Message);
                sTitle = "XDocBrowser";
                this.Text = sTitle;
                m_bErrorOEM = true;
		    }	 
        }

        /// <summary>
        /// Activate XDoc library by calling activate method
        /// </summary>
        private void init_Licensing()
        {
            CscImageLicensing oLic1 = new CscImageLicensing();
            CscXDocLicensing oLic2 = new CscXDocLicensing();
            oLic1.ActivateLicense("LICENSEE_PLACEHOLDER", "endless", "", 0);
            oLic2.ActivateLicense("LICENSEE_PLACEHOLDER", "endless", "", 0);
        }

        /// <summary>
        /// Register events to be able to process onChange-events
        /// </summary>
        private void RegisterEventHandlers()
        {
            // Recent-file changes rebuild the File menu. First page, last page and page switch end
            // in updateToolStripControls; property changes also set the change flag first.
            m_oMRUManager.ListHasChanged += new MRUManagerHandler(m_oMRUManager_ListHasChanged);
            xdbMain.ReachedFirstPage += new XDocBrowserControl.XDocBrowserHandler(xdbMain_OnReachedFirstPage);
            xdbMain.ReachedLastPage += new XDocBrowserControl.XDocBrowserHandler(xdbMain_OnReachedLastPage);
            xdbMain.SwitchedPage += new XDocBrowserControl.XDocBrowserHandler(xdbMain_OnSwitchedPage);
            xdbMain.PropertyChanged += new XDocBrowserControl.XDocBrowserHandler(xdbMain_OnPropertyChanged);
            // xdbMain_OnMouseCoordChanged has an empty body, so coordinate updates are received
            // and dropped.
            xdbMain.MouseCoordChanged += new XDocBrowserControl.XDocBrowserHandlerParams(xdbMain_OnMouseCoordChanged);
        }

        /// <summary>
        /// Method to refresh enabled status ot toolstrip buttons
        /// </summary>
        private void updateToolStripControls()
        {
            try
            {
                // Reload is enabled once ErrorDescription no longer holds the constructor's
                // marker.
                if (m_oXDoc.ErrorDescription != INITIALINDICATOR)
                {
                    btnReload.Enabled = true;
                    tsbRefreshDoc.Enabled = true;
                }
                else
                {
                    btnReload.Enabled = false;
                    tsbRefreshDoc.Enabled = false;
                }
                // The toggle buttons copy the control's current flags, so they stay correct after
                // a reload or a new document.
                btnHighlighting.Checked = xdbMain.ShowHighlighting;
                btnHighlighting.Enabled = true;
                btnAnnotations.Checked = xdbMain.ShowAnnotations;
                btnAnnotations.Enabled = true;
                // When the settings make documents read-only, these controls are hidden by
                // XDocBrowser_Load and left untouched. Save is enabled only while the control
                // reports unsaved changes.
                if (!m_bReadOnly)
                {
                    btnReadOnly.Checked = xdbMain.ReadOnlyXDoc;
                    btnReadOnly.Enabled = true;
                    btnSave.Enabled = xdbMain.HasChanged;
                }
                btnZoomIn.Enabled = true;
                btnZoomOut.Enabled = true;
                btnZoomBestFit.Enabled = true;
                btnZoomFitToWidth.Enabled = true;

                int pageCount = m_oXDoc.CDoc.Pages.Count;
                // pages counts from the current page to the end. With 5 pages: CurrentPage 0 gives
                // 5, which equals pageCount (first page, next only); CurrentPage 2 gives 3 (both
                // directions); CurrentPage 4 gives 1 (last page, previous only).
                if (pageCount > 1)
                {
                    int pages = pageCount - xdbMain.CurrentPage;
                    if (pageCount == pages)
                    {
                        btnNextPage.Enabled = true;
                        btnPreviousPage.Enabled = false;
                        tsNextPage.Enabled = true;
                        tsPreviousPage.Enabled = false;
                    }
                    else if (pages > 1 && pages < pageCount)
                    {
                        btnPreviousPage.Enabled = true;
                        btnNextPage.Enabled = true;
                        tsPreviousPage.Enabled = true;
                        tsNextPage.Enabled = true;
                    }
                    else if (1 == pages)
                    {
                        btnNextPage.Enabled = false;
                        btnPreviousPage.Enabled = true;
                        tsNextPage.Enabled = false;
                        tsPreviousPage.Enabled = true;
                    }
                }
                else
                {
                    btnNextPage.Enabled = false;
                    btnPreviousPage.Enabled = false;
                    tsNextPage.Enabled = false;
                    tsPreviousPage.Enabled = false;
                }
                // The label is one-based: CurrentPage 0 of 5 pages shows "1 / 5".
                tslblPages.Text = (xdbMain.CurrentPage + 1).ToString() + " / " + pageCount.ToString();
                // Throws while no folder list exists, as before the first load, and the catch
                // below then disables navigation.
                int documentCount = m_sDocuments.Length;
                if (documentCount > 1)
                {
                    // Same scheme as for pages. With 3 documents, index 0 gives 3 (first), 1 gives
                    // 2 (middle), 2 gives 1 (last). An index of -1 gives 4, which matches no case,
                    // so the buttons keep their earlier state.
                    int docs = documentCount - m_iCurrentDocument;
                    if (docs == documentCount)
                    {
                        btnPrevDoc.Enabled = false;
                        btnNextDoc.Enabled = true;
                        tsNextDocument.Enabled = true;
                        tsPreviousDocument.Enabled = false;
                    }
                    else if (docs > 1 && docs < documentCount)
                    {
                        btnPrevDoc.Enabled = true;
                        btnNextDoc.Enabled = true;
                        tsPreviousDocument.Enabled = true;
                        tsNextDocument.Enabled = true;
                    }
                    else if (1 == docs)
                    {
                        btnPrevDoc.Enabled = true;
                        btnNextDoc.Enabled = false;
                        tsPreviousDocument.Enabled = true;
                        tsNextDocument.Enabled = false;
                    }
                    tsddDocuments.Enabled = true;
                    // When the index changes this raises SelectedIndexChanged; during
                    // OpenXDocument the loading flag stops that from reopening the document.
                    tsddDocuments.SelectedIndex = m_iCurrentDocument;
                }
                else
                {
                    tsddDocuments.Enabled = false;
                    btnNextDoc.Enabled = false;
                    btnPrevDoc.Enabled = false;
                    tsNextDocument.Enabled = false;
                    tsPreviousDocument.Enabled = false;
                    tsddDocuments.SelectedIndex = m_iCurrentDocument;
                }
            }
            catch (Exception)
            {
                // Fallback for any exception: navigation, zoom and toggle controls are disabled
                // and the page label is blanked. Reload and Save keep whatever state was set
                // before the failure.
                btnNextPage.Enabled = false;
                btnPreviousPage.Enabled = false;
                btnNextDoc.Enabled = false;
                btnPrevDoc.Enabled = false;
                tsNextDocument.Enabled = false;
                tsPreviousDocument.Enabled = false;
                tsNextPage.Enabled = false;
                tsPreviousPage.Enabled = false;
                tsddDocuments.Enabled = false;
                btnZoomIn.Enabled = false;
                btnZoomOut.Enabled = false;
                btnZoomBestFit.Enabled = false;
                btnZoomFitToWidth.Enabled = false;
                tslblPages.Text = " ";
                btnHighlighting.Enabled = false;
                btnReadOnly.Enabled = false;
                btnAnnotations.Enabled = false;
            }

        }


        /// <summary>
        /// Shows MS-Style Open FileDialog
        /// </summary>
        private void showOpenFileDialog()
        {
            ofdXDoc.Filter = "XDoc files (*.xdc)|*.xdc";
            ofdXDoc.Title = "Select XDoc file";
            if (ofdXDoc.ShowDialog() == DialogResult.OK)
            {
                try
                {
                    // The file enters the recent list before it is loaded. Only
                    // FileNotFoundException is caught here; other load errors leave this method.
                    m_oMRUManager.openItem(ofdXDoc.FileName);
                    OpenXDocument(ofdXDoc.FileName, true, -1);
                }
                catch (FileNotFoundException fEx)
                {
                    MessageBox.Show("Document is not available\r\n" + fEx.Message);
                }
            }
        }

        /// <summary>
        /// Method to load XDocument
        /// </summary>
        /// <param name="sFileName">filename</param>
        /// <param name="bLoadFolder">Load all in folder</param>
        private void OpenXDocument(String sFileName, Boolean bLoadFolder, int PageIndex)
        {
            // Set before anything else so that selection changes and recent-file clicks raised
            // during the load are ignored; it is cleared only as the last step, also when the
            // load fails.
            m_bIsLoadingDocument = true;
            Cursor = Cursors.WaitCursor;
            try
            {
                // The same m_oXDoc instance is reused for every document. An exception from Load
                // leaves this method once the finally block has reset the cursor and the flag.
                m_oXDoc.Load(sFileName);
                xdbMain.StartWithDocument(m_oXDoc);
                // Every caller passes -1 except a command-line page number; -1 keeps the page that
                // StartWithDocument chose.
                if (PageIndex >= 0)
                {
                    xdbMain.GotoPage(PageIndex);
                }
                tsddDocuments.Text = new FileInfo(sFileName).Name;
                Text = m_oXDoc.FileName;
                // Only fresh opens rebuild the folder list. Stepping through the list passes
                // false, so the m_iCurrentDocument set by the caller is kept.
                if (bLoadFolder)
                {
                    LoadAllDocumentsInFolder();
                }
                // Runs after the list is built, so the combo selection and document buttons use
                // the new index.
                updateToolStripControls();
                // Cleared last, so a freshly loaded document counts as unchanged for the close
                // prompt.
                m_bXDocHasChanged = false;
            }
            finally
            {
                Cursor = Cursors.Arrow;
                m_bIsLoadingDocument = false;
            }
        }

        /// <summary>
        /// Method to Load all documents in folder
        /// </summary>
        private void LoadAllDocumentsInFolder()
        {
            m_sDocuments = null;
            // Uses the folder of the loaded document's FileName. Directory.GetFiles does not
            // promise an order, and the combo box mirrors whatever order it returns.
            String sFolder = new FileInfo(m_oXDoc.FileName).DirectoryName;
            m_sDocuments = Directory.GetFiles(sFolder, "*.xdc");
            tsddDocuments.Items.Clear();
            foreach (String sFile in m_sDocuments)
            {
                tsddDocuments.Items.Add(new FileInfo(sFile).Name);
            }
            // -1 if no entry equals FileName exactly; updateToolStripControls then matches none of
            // its document cases and clears the combo selection.
            m_iCurrentDocument = Array.IndexOf(m_sDocuments, m_oXDoc.FileName);
        }

        /// <summary>
        /// Show saving dialog
        /// </summary>
        /// <returns></returns>
        private Boolean canCloseApplication()
        {
            if (m_bXDocHasChanged == false)
            {
                return true;
            }
            else
            {
                Boolean bReturn = false;
                DialogResult objRes = MessageBox.Show("XDocument has been changed. Save before exit?","Save Changes",
                    MessageBoxButtons.YesNoCancel);
                // Cancel falls to the default branch and keeps bReturn false, which makes
                // XDocBrowser_FormClosing cancel the close. Yes saves through the control before
                // allowing it.
                switch (objRes)
                {
                    case DialogResult.Yes:
                        xdbMain.SaveDocument();
                        bReturn = true;
                        break;
                    case DialogResult.No:
                        bReturn = true;
                        break;
                    case DialogResult.Abort:
                        bReturn = false;
                        break;
                    default:
                        break;
                }
                return bReturn;
            }
        }

        /// <summary>
        /// Load MRU-List into dropdown
        /// </summary>
        private void fillMRUDropDown()
        {
            // With no items the menu is only disabled; entries from an earlier fill are not
            // removed.
            if (m_oMRUManager.GetItems().Count > 0)
            {
                tsMRU.DropDownItems.Clear();
                int i = 1;
                foreach (String sItem in m_oMRUManager.GetItems())
                {
                    ToolStripMenuItem mnuItem = new ToolStripMenuItem();
                    // Text numbers the entries from 1, as "1: " before the first path, while Name
                    // keeps the bare path that ddbtnMRUList_OnItemClick opens.
                    mnuItem.Text = (i.ToString() + ": " + sItem);
                    mnuItem.Name = sItem;
                    mnuItem.Click += new EventHandler(ddbtnMRUList_OnItemClick);
                    tsMRU.DropDownItems.Add(mnuItem);
                    i++;
                }
                tsMRU.Enabled = true;
            }
            else
            {
                tsMRU.Enabled = false;
            }
        }

        private void showSplashScreen()
        {
            m_IOEM.ShowSplash();
            // Lets pending window messages run, so the splash can paint before construction
            // continues.
            Application.DoEvents();
        }

        /// <summary>
        /// Save changes on XDocument
        /// </summary>
        private void saveChangesOnXDoc()
        {
            try
            {
                // If saving throws, the change flag stays set, so closing still prompts to save.
                xdbMain.SaveDocument();
                m_bXDocHasChanged = false;
                updateToolStripControls();
            }
            catch (Exception)
            {
                MessageBox.Show("Could not save changes on XDocument!");
            }
        }

        /// <summary>
        /// MRU-Item was clicked
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="args"></param>
        private void ddbtnMRUList_OnItemClick(Object sender, EventArgs args)
        {
            if (!m_bIsLoadingDocument)
            {
                ToolStripMenuItem mnuItem = (ToolStripMenuItem)sender;
                try
                {
                    m_oMRUManager.openItem(mnuItem.Name);
                    OpenXDocument(mnuItem.Name, true, -1);
                }
                catch (FileNotFoundException fEx)
                {
                    // Rebuilds the menu from the manager's current items, since openItem already
                    // ran for the missing file before the load failed.
                    m_oMRUManager_ListHasChanged();
                    MessageBox.Show(fEx.Message);
                }
            }
        }  

        /// <summary>
        /// Toggle highlighting
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void tsbtnHighlighting_Click(object sender, EventArgs e)
        {
            // Checked is computed from the control's flag before that flag is toggled, so both end
            // in the same new state.
            btnHighlighting.Checked = !xdbMain.ShowHighlighting;
            xdbMain.ShowHighlighting = !xdbMain.ShowHighlighting;
        }

        /// <summary>
        /// Make xdoc read-only
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void tsbtnReadOnly_Click(Object sender, EventArgs e)
        {
            // Both are toggled independently; they come back into step whenever
            // updateToolStripControls copies ReadOnlyXDoc into Checked.
            btnReadOnly.Checked = !btnReadOnly.Checked;
            xdbMain.ReadOnlyXDoc = !xdbMain.ReadOnlyXDoc;
        }     

        /// <summary>
        /// Save changes
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void tsbtnSave_Click(object sender, EventArgs e)
        {
            saveChangesOnXDoc();
        }

        /// <summary>
        /// Save user settings when application is beeing closed
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void XDocBrowser_FormClosing(object sender, FormClosingEventArgs e)
        {
            // Settings and the recent list are written only when the close goes ahead; Exit from
            // the File menu also passes through here.
            if (canCloseApplication() == true)
            {
                // Save user settings
                m_oSettings.Save();
                m_oMRUManager.SaveMRUList();
            }
            else
            {
                e.Cancel = true;
            }
        }

        /// <summary>
        /// Shows the product about box.
        /// </summary>
        private void ShowAbout()
        {
            if (!m_bErrorOEM)
            {
                m_IOEM.ShowAbout(this);
            }
            else
            {
                // Without OEM resources, the about box is a message showing the executable's file
                // version.
                MessageBox.Show("XDocBrowser Version " +
                FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly().Location).FileVersion,
                "XDocBrowser", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
        }

        /// <summary>
        /// reached first page event listener
        /// </summary>
        private void xdbMain_OnReachedFirstPage()
        {
            updateToolStripControls();
        }

        /// <summary>
        /// reached last page event-listener
        /// </summary>
        private void xdbMain_OnReachedLastPage()
        {
            updateToolStripControls();
        }

        /// <summary>
        /// switched to a page event-listener
        /// </summary>
        private void xdbMain_OnSwitchedPage()
        {
            updateToolStripControls();
        }

        /// <summary>
        /// field values were changed event-listener
        /// </summary>
        private void xdbMain_OnPropertyChanged()
        {
            // When the settings make documents read-only, edits reported by the control are not
            // flagged, so closing does not prompt to save.
            if (!m_bReadOnly)
            {
                m_bXDocHasChanged = true;
                updateToolStripControls();
            }
        }

        /// <summary>
        /// event fired when mouse coords change
        /// </summary>
        /// <param name="x">x coordinate</param>
        /// <param name="y">y coordinate</param>
        private void xdbMain_OnMouseCoordChanged(Int32 x, Int32 y)
        {
        }

        /// <summary>
        /// Go to next page
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void tsbtnNextPage_Click(object sender, EventArgs e)
        {
            xdbMain.NextPage();
        }

        /// <summary>
        /// Go to previous page
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void tsbtnPreviousPage_Click(object sender, EventArgs e)
        {
            xdbMain.PreviousPage();
        }

        /// <summary>
        /// Go to previous file
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void tsbtnPrevDoc_Click(object sender, EventArgs e)
        {
            showOtherDocument(XDocBrowserControl.Navigation.previous);
        }

        /// <summary>
        /// Go to next file
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void tsbtnNextDoc_Click(object sender, EventArgs e)
        {
            showOtherDocument(XDocBrowserControl.Navigation.next);
        }

        /// <summary>
        /// Open Document Dialog
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void tsbOpenFile_Click(Object sender, EventArgs e)
        {
            showOpenFileDialog();
        }

        /// <summary>
        /// Reload Document
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void btnReload_Click(object sender, EventArgs e)
        {
            // Reloading through the control leaves m_bXDocHasChanged as it was.
            xdbMain.ReloadDocument();
        }

        /// <summary>
        /// MRU list has changed, so refresh dropdown
        /// </summary>
        private void m_oMRUManager_ListHasChanged()
        {
            fillMRUDropDown();
        }

        /// <summary>
        /// User presses a key
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void XDocBrowser_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Marks every key press this handler receives as handled, so the character gets no
            // further default processing.
            e.Handled = true;
        }

        /// <summary>
        /// Loads user preferences out of configuration file
        /// </summary>
        private void LoadUserSettings()
        {
            m_oSettings = new Settings(this);
            m_oSettings.Load();
            // Read once at startup. The toolbar's Read Only toggle changes only the control, not
            // this flag.
            m_bReadOnly = m_oSettings.ReadOnly;
        }

        private void btnAnnotations_Click(object sender, EventArgs e)
        {
            // Same pattern as highlighting: the button state is derived first, then the control's
            // flag is flipped.
            btnAnnotations.Checked = !xdbMain.ShowAnnotations;
            xdbMain.ShowAnnotations = !xdbMain.ShowAnnotations;
        }

        private void aboutToolStripMenuItem_Click(Object sender, EventArgs e)
        {
            ShowAbout();
        }

        private void saveStripMenuItem_Click(Object sender, EventArgs e)
        {
            saveChangesOnXDoc();
        }

        private void openToolStripMenuItem_Click(Object sender, EventArgs e)
        {
            showOpenFileDialog();
        }

        private void contentsToolStripMenuItem_Click(Object sender, EventArgs e)
        {
            ShowHelp();
        }

        private void ShowHelp()
        {
            // Builds the help registry path from the OEM registry section and uses the OEM message
            // box title.
            Galtarix.Shared.modHelp.ShowWebHelp(
                0, "XDocBrowser", modMain.GetWebHelpRegistryPath(m_IOEM.RegSection),
                "HelpRootPath", m_IOEM.MsgBoxTitle);
        }

        private void exitToolStripMenuItem_Click(Object sender, EventArgs e)
        {
            // Application.Exit raises FormClosing, so unsaved changes still get the save prompt,
            // and Cancel stops the exit.
            Application.Exit();
        }

        private void zoomInToolStripMenuItem_Click(Object sender, EventArgs e)
        {
            xdbMain.ZoomIn();
        }

        private void zoomOutToolStripMenuItem_Click(Object sender, EventArgs e)
        {
            xdbMain.ZoomOut();
        }

        private void bestFitToolStripMenuItem_Click(Object sender, EventArgs e)
        {
            xdbMain.ZoomBestFit();

        }

        private void fitWidthToolStripMenuItem_Click(Object sender, EventArgs e)
        {
            xdbMain.ZoomFitToWidth();
        }

        private void tsPreviousDocument_Click(Object sender, EventArgs e)
        {
            showOtherDocument(XDocBrowserControl.Navigation.previous);
        }

        private void tsNextDocument_Click(Object sender, EventArgs e)
        {
            showOtherDocument(XDocBrowserControl.Navigation.next);
        }

        private void tsNextPage_Click(Object sender, EventArgs e)
        {
            xdbMain.NextPage();
        }

        private void tsPreviousPage_Click(Object sender, EventArgs e)
        {
            xdbMain.PreviousPage();
        }

        private void refreshCurrentDocumentToolStripMenuItem_Click(Object sender, EventArgs e)
        {
            xdbMain.ReloadDocument();
        }

        private void previousPageToolStripMenuItem_Click(Object sender, EventArgs e)
        {
            // Wired to the Page menu's Previous Page item, whose shortcut is Ctrl+L.
            xdbMain.PreviousPage();
        }

        private void nextPageToolStripMenuItem_Click(Object sender, EventArgs e)
        {
            // Wired to the Page menu's Next Page item, whose shortcut is Ctrl+P.
            xdbMain.NextPage();
        }
    }
}
