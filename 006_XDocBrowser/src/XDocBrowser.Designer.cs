namespace XDocBrowser
{
    /// <summary>
	/// Central form
	/// </summary>
	partial class XDocBrowser
    {
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose (bool disposing)
		{
			if (disposing)
			{
				if(components != null)
					components.Dispose();
			}
			base.Dispose(disposing);
		}

		#region Windows Form Designer generated code

		/// <summary>
		/// Required method for Designer support - do not modify the contents of this method with the code editor.
		/// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(XDocBrowser));
            this.toolStrip1 = new System.Windows.Forms.ToolStrip();
            this.btnOpenFile = new System.Windows.Forms.ToolStripButton();
            this.btnSave = new System.Windows.Forms.ToolStripButton();
            this.btnReload = new System.Windows.Forms.ToolStripButton();
            this.toolStripSeparator3 = new System.Windows.Forms.ToolStripSeparator();
            this.tsddDocuments = new System.Windows.Forms.ToolStripComboBox();
            this.btnPrevDoc = new System.Windows.Forms.ToolStripButton();
            this.btnNextDoc = new System.Windows.Forms.ToolStripButton();
            this.btnPreviousPage = new System.Windows.Forms.ToolStripButton();
            this.tslblPages = new System.Windows.Forms.ToolStripLabel();
            this.btnNextPage = new System.Windows.Forms.ToolStripButton();
            this.toolStripSeparator1 = new System.Windows.Forms.ToolStripSeparator();
            this.btnZoomIn = new System.Windows.Forms.ToolStripButton();
            this.btnZoomOut = new System.Windows.Forms.ToolStripButton();
            this.btnZoomBestFit = new System.Windows.Forms.ToolStripButton();
            this.btnZoomFitToWidth = new System.Windows.Forms.ToolStripButton();
            this.toolStripSeparator2 = new System.Windows.Forms.ToolStripSeparator();
            this.btnHighlighting = new System.Windows.Forms.ToolStripButton();
            this.btnAnnotations = new System.Windows.Forms.ToolStripButton();
            this.btnReadOnly = new System.Windows.Forms.ToolStripButton();
            this.MouseDownTimer = new System.Windows.Forms.Timer(this.components);
            this.ZoomTimer = new System.Windows.Forms.Timer(this.components);
            this.ofdXDoc = new System.Windows.Forms.OpenFileDialog();
            this.menuStrip1 = new System.Windows.Forms.MenuStrip();
            this.fileToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.openToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.saveStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.tsMRU = new System.Windows.Forms.ToolStripMenuItem();
            this.toolStripSeparator5 = new System.Windows.Forms.ToolStripSeparator();
            this.exitToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.viewToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.zoomInToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.zoomOutToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.bestFitToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.fitWidthToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.documentToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.tsPreviousDocument = new System.Windows.Forms.ToolStripMenuItem();
            this.tsNextDocument = new System.Windows.Forms.ToolStripMenuItem();
            this.tsbRefreshDoc = new System.Windows.Forms.ToolStripMenuItem();
            this.pageToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.tsPreviousPage = new System.Windows.Forms.ToolStripMenuItem();
            this.tsNextPage = new System.Windows.Forms.ToolStripMenuItem();
            this.helpToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.contentsToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.toolStripSeparator4 = new System.Windows.Forms.ToolStripSeparator();
            this.aboutToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.xdbMain = new XDocBrowserControl.ctlXDocBrowser();
            this.toolStrip1.SuspendLayout();
            this.menuStrip1.SuspendLayout();
            this.SuspendLayout();
            // 
            // toolStrip1
            // 
            this.toolStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.btnOpenFile,
            this.btnSave,
            this.btnReload,
            this.toolStripSeparator3,
            this.tsddDocuments,
            this.btnPrevDoc,
            this.btnNextDoc,
            this.btnPreviousPage,
            this.tslblPages,
            this.btnNextPage,
            this.toolStripSeparator1,
            this.btnZoomIn,
            this.btnZoomOut,
            this.btnZoomBestFit,
            this.btnZoomFitToWidth,
            this.toolStripSeparator2,
            this.btnHighlighting,
            this.btnAnnotations,
            this.btnReadOnly});
            this.toolStrip1.Location = new System.Drawing.Point(0, 24);
            this.toolStrip1.Name = "toolStrip1";
            this.toolStrip1.Size = new System.Drawing.Size(963, 25);
            this.toolStrip1.TabIndex = 3;
            this.toolStrip1.Text = "toolStrip1";
            // 
            // btnOpenFile
            // 
            this.btnOpenFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.btnOpenFile.Image = ((System.Drawing.Image)(resources.GetObject("btnOpenFile.Image")));
            this.btnOpenFile.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.btnOpenFile.Name = "btnOpenFile";
            this.btnOpenFile.Size = new System.Drawing.Size(23, 22);
            this.btnOpenFile.Text = "Open Document";
            this.btnOpenFile.ToolTipText = "Open Document";
            this.btnOpenFile.Click += new System.EventHandler(this.tsbOpenFile_Click);
            // 
            // btnSave
            // 
            this.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.btnSave.Image = ((System.Drawing.Image)(resources.GetObject("btnSave.Image")));
            this.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.btnSave.Name = "btnSave";
            this.btnSave.Size = new System.Drawing.Size(23, 22);
            this.btnSave.Text = "&Save Changes";
            this.btnSave.ToolTipText = "Save changes (Ctrl + S)";
            this.btnSave.Click += new System.EventHandler(this.tsbtnSave_Click);
            // 
            // btnReload
            // 
            this.btnReload.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.btnReload.Image = ((System.Drawing.Image)(resources.GetObject("btnReload.Image")));
            this.btnReload.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.btnReload.Name = "btnReload";
            this.btnReload.Size = new System.Drawing.Size(23, 22);
            this.btnReload.Text = "Refresh Current Document";
            this.btnReload.Click += new System.EventHandler(this.btnReload_Click);
            // 
            // toolStripSeparator3
            // 
            this.toolStripSeparator3.Name = "toolStripSeparator3";
            this.toolStripSeparator3.Size = new System.Drawing.Size(6, 25);
            // 
            // tsddDocuments
            // 
            this.tsddDocuments.Name = "tsddDocuments";
            this.tsddDocuments.Size = new System.Drawing.Size(200, 25);
            this.tsddDocuments.ToolTipText = "XDocs in Same Folder";
            this.tsddDocuments.SelectedIndexChanged += new System.EventHandler(this.tscbDocuments_SelectedIndexChanged);
            // 
            // btnPrevDoc
            // 
            this.btnPrevDoc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.btnPrevDoc.Image = ((System.Drawing.Image)(resources.GetObject("btnPrevDoc.Image")));
            this.btnPrevDoc.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.btnPrevDoc.Name = "btnPrevDoc";
            this.btnPrevDoc.Size = new System.Drawing.Size(23, 22);
            this.btnPrevDoc.Text = "<=";
            this.btnPrevDoc.ToolTipText = "Previous Document";
            this.btnPrevDoc.Click += new System.EventHandler(this.tsbtnPrevDoc_Click);
            // 
            // btnNextDoc
            // 
            this.btnNextDoc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.btnNextDoc.Image = ((System.Drawing.Image)(resources.GetObject("btnNextDoc.Image")));
            this.btnNextDoc.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.btnNextDoc.Name = "btnNextDoc";
            this.btnNextDoc.Size = new System.Drawing.Size(23, 22);
            this.btnNextDoc.Text = "=>";
            this.btnNextDoc.ToolTipText = "Next Document";
            this.btnNextDoc.Click += new System.EventHandler(this.tsbtnNextDoc_Click);
            // 
            // btnPreviousPage
            // 
            this.btnPreviousPage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.btnPreviousPage.Image = ((System.Drawing.Image)(resources.GetObject("btnPreviousPage.Image")));
            this.btnPreviousPage.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.btnPreviousPage.Name = "btnPreviousPage";
            this.btnPreviousPage.Size = new System.Drawing.Size(23, 22);
            this.btnPreviousPage.Text = "tsbtnPreviousPage";
            this.btnPreviousPage.ToolTipText = "Previous Page";
            this.btnPreviousPage.Click += new System.EventHandler(this.tsbtnPreviousPage_Click);
            // 
            // tslblPages
            // 
            this.tslblPages.Name = "tslblPages";
            this.tslblPages.Size = new System.Drawing.Size(0, 22);
            // 
            // btnNextPage
            // 
            this.btnNextPage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.btnNextPage.Image = ((System.Drawing.Image)(resources.GetObject("btnNextPage.Image")));
            this.btnNextPage.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.btnNextPage.Name = "btnNextPage";
            this.btnNextPage.Size = new System.Drawing.Size(23, 22);
            this.btnNextPage.Text = "tsbtnNextPage";
            this.btnNextPage.ToolTipText = "Next Page";
            this.btnNextPage.Click += new System.EventHandler(this.tsbtnNextPage_Click);
            // 
            // toolStripSeparator1
            // 
            this.toolStripSeparator1.Name = "toolStripSeparator1";
            this.toolStripSeparator1.Size = new System.Drawing.Size(6, 25);
            // 
            // btnZoomIn
            // 
            this.btnZoomIn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.btnZoomIn.Image = ((System.Drawing.Image)(resources.GetObject("btnZoomIn.Image")));
            this.btnZoomIn.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.btnZoomIn.Name = "btnZoomIn";
            this.btnZoomIn.Size = new System.Drawing.Size(23, 22);
            this.btnZoomIn.Text = "tsbtnZoomIn";
            this.btnZoomIn.ToolTipText = "Zoom In";
            this.btnZoomIn.Click += new System.EventHandler(this.tsbtnZoomIn_Click);
            this.btnZoomIn.MouseDown += new System.Windows.Forms.MouseEventHandler(this.tsbtnZoomIn_MouseDown);
            this.btnZoomIn.MouseUp += new System.Windows.Forms.MouseEventHandler(this.tsbtnZoomIn_MouseUp);
            // 
            // btnZoomOut
            // 
            this.btnZoomOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.btnZoomOut.Image = ((System.Drawing.Image)(resources.GetObject("btnZoomOut.Image")));
            this.btnZoomOut.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.btnZoomOut.Name = "btnZoomOut";
            this.btnZoomOut.Size = new System.Drawing.Size(23, 22);
            this.btnZoomOut.Text = "tsbtnZoomOut";
            this.btnZoomOut.ToolTipText = "Zoom Out";
            this.btnZoomOut.Click += new System.EventHandler(this.tsbtnZoomOut_Click);
            this.btnZoomOut.MouseDown += new System.Windows.Forms.MouseEventHandler(this.tsbtnZoomOut_MouseDown);
            this.btnZoomOut.MouseUp += new System.Windows.Forms.MouseEventHandler(this.tsbtnZoomOut_MouseUp);
            // 
            // btnZoomBestFit
            // 
            this.btnZoomBestFit.CheckOnClick = true;
            this.btnZoomBestFit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.btnZoomBestFit.Image = ((System.Drawing.Image)(resources.GetObject("btnZoomBestFit.Image")));
            this.btnZoomBestFit.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.btnZoomBestFit.Name = "btnZoomBestFit";
            this.btnZoomBestFit.Size = new System.Drawing.Size(23, 22);
            this.btnZoomBestFit.Text = "tsbtnBestFit";
            this.btnZoomBestFit.ToolTipText = "Best Fit";
            this.btnZoomBestFit.Click += new System.EventHandler(this.tsbtnZoomBestFit_Click);
            // 
            // btnZoomFitToWidth
            // 
            this.btnZoomFitToWidth.CheckOnClick = true;
            this.btnZoomFitToWidth.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.btnZoomFitToWidth.Image = ((System.Drawing.Image)(resources.GetObject("btnZoomFitToWidth.Image")));
            this.btnZoomFitToWidth.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.btnZoomFitToWidth.Name = "btnZoomFitToWidth";
            this.btnZoomFitToWidth.Size = new System.Drawing.Size(23, 22);
            this.btnZoomFitToWidth.ToolTipText = "Fit Width";
            this.btnZoomFitToWidth.Click += new System.EventHandler(this.btnZoomFitToWidth_Click);
            // 
            // toolStripSeparator2
            // 
            this.toolStripSeparator2.Name = "toolStripSeparator2";
            this.toolStripSeparator2.Size = new System.Drawing.Size(6, 25);
            // 
            // btnHighlighting
            // 
            this.btnHighlighting.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None;
            this.btnHighlighting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.btnHighlighting.Image = ((System.Drawing.Image)(resources.GetObject("btnHighlighting.Image")));
            this.btnHighlighting.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.btnHighlighting.Name = "btnHighlighting";
            this.btnHighlighting.Size = new System.Drawing.Size(23, 22);
            this.btnHighlighting.Text = "Show Highlighting";
            this.btnHighlighting.ToolTipText = "Show Highlighting";
            this.btnHighlighting.Click += new System.EventHandler(this.tsbtnHighlighting_Click);
            // 
            // btnAnnotations
            // 
            this.btnAnnotations.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.btnAnnotations.Image = ((System.Drawing.Image)(resources.GetObject("btnAnnotations.Image")));
            this.btnAnnotations.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.btnAnnotations.Name = "btnAnnotations";
            this.btnAnnotations.Size = new System.Drawing.Size(23, 22);
            this.btnAnnotations.Text = "Show Sticky Notes";
            this.btnAnnotations.ToolTipText = "Show Sticky Notes";
            this.btnAnnotations.Click += new System.EventHandler(this.btnAnnotations_Click);
            // 
            // btnReadOnly
            // 
            this.btnReadOnly.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.btnReadOnly.Image = ((System.Drawing.Image)(resources.GetObject("btnReadOnly.Image")));
            this.btnReadOnly.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.btnReadOnly.Name = "btnReadOnly";
            this.btnReadOnly.Size = new System.Drawing.Size(23, 22);
            this.btnReadOnly.Text = "Make Document Read Only";
            this.btnReadOnly.ToolTipText = "Make Document Read Only";
            this.btnReadOnly.Click += new System.EventHandler(this.tsbtnReadOnly_Click);
            // 
            // MouseDownTimer
            // 
            this.MouseDownTimer.Interval = 500;
            this.MouseDownTimer.Tick += new System.EventHandler(this.MouseDownTimer_Tick);
            // 
            // ZoomTimer
            // 
            this.ZoomTimer.Interval = 75;
            this.ZoomTimer.Tick += new System.EventHandler(this.ZoomTimer_Tick);
            // 
            // ofdXDoc
            // 
            this.ofdXDoc.FileName = "*.xdc";
            // 
            // menuStrip1
            // 
            this.menuStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.fileToolStripMenuItem,
            this.viewToolStripMenuItem,
            this.documentToolStripMenuItem,
            this.pageToolStripMenuItem,
            this.helpToolStripMenuItem});
            this.menuStrip1.Location = new System.Drawing.Point(0, 0);
            this.menuStrip1.Name = "menuStrip1";
            this.menuStrip1.Padding = new System.Windows.Forms.Padding(4, 2, 0, 2);
            this.menuStrip1.Size = new System.Drawing.Size(963, 24);
            this.menuStrip1.TabIndex = 5;
            this.menuStrip1.Text = "menuStrip1";
            // 
            // fileToolStripMenuItem
            // 
            this.fileToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.openToolStripMenuItem,
            this.saveStripMenuItem,
            this.tsMRU,
            this.toolStripSeparator5,
            this.exitToolStripMenuItem});
            this.fileToolStripMenuItem.Name = "fileToolStripMenuItem";
            this.fileToolStripMenuItem.Size = new System.Drawing.Size(37, 20);
            this.fileToolStripMenuItem.Text = "&File";
            // 
            // openToolStripMenuItem
            // 
            this.openToolStripMenuItem.Name = "openToolStripMenuItem";
            this.openToolStripMenuItem.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.O)));
            this.openToolStripMenuItem.Size = new System.Drawing.Size(221, 22);
            this.openToolStripMenuItem.Text = "&Open XDocument...";
            this.openToolStripMenuItem.Click += new System.EventHandler(this.openToolStripMenuItem_Click);
            // 
            // saveStripMenuItem
            // 
            this.saveStripMenuItem.Enabled = false;
            this.saveStripMenuItem.Name = "saveStripMenuItem";
            this.saveStripMenuItem.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.S)));
            this.saveStripMenuItem.Size = new System.Drawing.Size(221, 22);
            this.saveStripMenuItem.Text = "&Save";
            this.saveStripMenuItem.Visible = false;
            this.saveStripMenuItem.Click += new System.EventHandler(this.saveStripMenuItem_Click);
            // 
            // tsMRU
            // 
            this.tsMRU.Name = "tsMRU";
            this.tsMRU.Size = new System.Drawing.Size(221, 22);
            this.tsMRU.Text = "&Recent XDocuments";
            // 
            // toolStripSeparator5
            // 
            this.toolStripSeparator5.Name = "toolStripSeparator5";
            this.toolStripSeparator5.Size = new System.Drawing.Size(218, 6);
            // 
            // exitToolStripMenuItem
            // 
            this.exitToolStripMenuItem.Name = "exitToolStripMenuItem";
            this.exitToolStripMenuItem.Size = new System.Drawing.Size(221, 22);
            this.exitToolStripMenuItem.Text = "&Exit";
            this.exitToolStripMenuItem.Click += new System.EventHandler(this.exitToolStripMenuItem_Click);
            // 
            // viewToolStripMenuItem
            // 
            this.viewToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.zoomInToolStripMenuItem,
            this.zoomOutToolStripMenuItem,
            this.bestFitToolStripMenuItem,
            this.fitWidthToolStripMenuItem});
            this.viewToolStripMenuItem.Name = "viewToolStripMenuItem";
            this.viewToolStripMenuItem.Size = new System.Drawing.Size(44, 20);
            this.viewToolStripMenuItem.Text = "&View";
            // 
            // zoomInToolStripMenuItem
            // 
            this.zoomInToolStripMenuItem.Image = ((System.Drawing.Image)(resources.GetObject("zoomInToolStripMenuItem.Image")));
            this.zoomInToolStripMenuItem.Name = "zoomInToolStripMenuItem";
            this.zoomInToolStripMenuItem.Size = new System.Drawing.Size(129, 22);
            this.zoomInToolStripMenuItem.Text = "&Zoom In";
            this.zoomInToolStripMenuItem.Click += new System.EventHandler(this.zoomInToolStripMenuItem_Click);
            // 
            // zoomOutToolStripMenuItem
            // 
            this.zoomOutToolStripMenuItem.Image = ((System.Drawing.Image)(resources.GetObject("zoomOutToolStripMenuItem.Image")));
            this.zoomOutToolStripMenuItem.Name = "zoomOutToolStripMenuItem";
            this.zoomOutToolStripMenuItem.Size = new System.Drawing.Size(129, 22);
            this.zoomOutToolStripMenuItem.Text = "Z&oom Out";
            this.zoomOutToolStripMenuItem.Click += new System.EventHandler(this.zoomOutToolStripMenuItem_Click);
            // 
            // bestFitToolStripMenuItem
            // 
            this.bestFitToolStripMenuItem.Image = ((System.Drawing.Image)(resources.GetObject("bestFitToolStripMenuItem.Image")));
            this.bestFitToolStripMenuItem.Name = "bestFitToolStripMenuItem";
            this.bestFitToolStripMenuItem.Size = new System.Drawing.Size(129, 22);
            this.bestFitToolStripMenuItem.Text = "&Best Fit";
            this.bestFitToolStripMenuItem.Click += new System.EventHandler(this.bestFitToolStripMenuItem_Click);
            // 
            // fitWidthToolStripMenuItem
            // 
            this.fitWidthToolStripMenuItem.Image = ((System.Drawing.Image)(resources.GetObject("fitWidthToolStripMenuItem.Image")));
            this.fitWidthToolStripMenuItem.Name = "fitWidthToolStripMenuItem";
            this.fitWidthToolStripMenuItem.Size = new System.Drawing.Size(129, 22);
            this.fitWidthToolStripMenuItem.Text = "&Fit Width";
            this.fitWidthToolStripMenuItem.Click += new System.EventHandler(this.fitWidthToolStripMenuItem_Click);
            // 
            // documentToolStripMenuItem
            // 
            this.documentToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsPreviousDocument,
            this.tsNextDocument,
            this.tsbRefreshDoc});
            this.documentToolStripMenuItem.Name = "documentToolStripMenuItem";
            this.documentToolStripMenuItem.Size = new System.Drawing.Size(75, 20);
            this.documentToolStripMenuItem.Text = "&Document";
            // 
            // tsPreviousDocument
            // 
            this.tsPreviousDocument.Image = ((System.Drawing.Image)(resources.GetObject("tsPreviousDocument.Image")));
            this.tsPreviousDocument.Name = "tsPreviousDocument";
            this.tsPreviousDocument.ShortcutKeys = ((System.Windows.Forms.Keys)((((System.Windows.Forms.Keys.LButton | System.Windows.Forms.Keys.MButton) 
            | System.Windows.Forms.Keys.Space) 
            | System.Windows.Forms.Keys.Control)));
            this.tsPreviousDocument.Size = new System.Drawing.Size(234, 22);
            this.tsPreviousDocument.Text = "P&revious Document";
            this.tsPreviousDocument.Click += new System.EventHandler(this.tsPreviousDocument_Click);
            // 
            // tsNextDocument
            // 
            this.tsNextDocument.Image = ((System.Drawing.Image)(resources.GetObject("tsNextDocument.Image")));
            this.tsNextDocument.Name = "tsNextDocument";
            this.tsNextDocument.ShortcutKeys = ((System.Windows.Forms.Keys)(((((System.Windows.Forms.Keys.LButton | System.Windows.Forms.Keys.RButton) 
            | System.Windows.Forms.Keys.MButton) 
            | System.Windows.Forms.Keys.Space) 
            | System.Windows.Forms.Keys.Control)));
            this.tsNextDocument.Size = new System.Drawing.Size(234, 22);
            this.tsNextDocument.Text = "N&ext Document";
            this.tsNextDocument.Click += new System.EventHandler(this.tsNextDocument_Click);
            // 
            // tsbRefreshDoc
            // 
            this.tsbRefreshDoc.Image = ((System.Drawing.Image)(resources.GetObject("tsbRefreshDoc.Image")));
            this.tsbRefreshDoc.Name = "tsbRefreshDoc";
            this.tsbRefreshDoc.ShortcutKeys = System.Windows.Forms.Keys.F5;
            this.tsbRefreshDoc.Size = new System.Drawing.Size(234, 22);
            this.tsbRefreshDoc.Text = "Refresh Current Document";
            this.tsbRefreshDoc.Click += new System.EventHandler(this.refreshCurrentDocumentToolStripMenuItem_Click);
            // 
            // pageToolStripMenuItem
            // 
            this.pageToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsPreviousPage,
            this.tsNextPage});
            this.pageToolStripMenuItem.Name = "pageToolStripMenuItem";
            this.pageToolStripMenuItem.Size = new System.Drawing.Size(45, 20);
            this.pageToolStripMenuItem.Text = "&Page";
            // 
            // tsPreviousPage
            // 
            this.tsPreviousPage.Image = ((System.Drawing.Image)(resources.GetObject("tsPreviousPage.Image")));
            this.tsPreviousPage.Name = "tsPreviousPage";
            this.tsPreviousPage.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.L | System.Windows.Forms.Keys.Control)));
            this.tsPreviousPage.Size = new System.Drawing.Size(188, 22);
            this.tsPreviousPage.Text = "P&revious Page";
            this.tsPreviousPage.Click += new System.EventHandler(this.previousPageToolStripMenuItem_Click);
            // 
            // tsNextPage
            // 
            this.tsNextPage.Image = ((System.Drawing.Image)(resources.GetObject("tsNextPage.Image")));
            this.tsNextPage.Name = "tsNextPage";
            this.tsNextPage.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.P | System.Windows.Forms.Keys.Control)));
            this.tsNextPage.Size = new System.Drawing.Size(188, 22);
            this.tsNextPage.Text = "&Next Page";
            this.tsNextPage.Click += new System.EventHandler(this.nextPageToolStripMenuItem_Click);
            // 
            // helpToolStripMenuItem
            // 
            this.helpToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.contentsToolStripMenuItem,
            this.toolStripSeparator4,
            this.aboutToolStripMenuItem});
            this.helpToolStripMenuItem.Name = "helpToolStripMenuItem";
            this.helpToolStripMenuItem.Size = new System.Drawing.Size(44, 20);
            this.helpToolStripMenuItem.Text = "&Help";
            // 
            // contentsToolStripMenuItem
            // 
            this.contentsToolStripMenuItem.Image = ((System.Drawing.Image)(resources.GetObject("contentsToolStripMenuItem.Image")));
            this.contentsToolStripMenuItem.Name = "contentsToolStripMenuItem";
            this.contentsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1;
            this.contentsToolStripMenuItem.Size = new System.Drawing.Size(150, 22);
            this.contentsToolStripMenuItem.Text = "&Contents...";
            this.contentsToolStripMenuItem.Click += new System.EventHandler(this.contentsToolStripMenuItem_Click);
            // 
            // toolStripSeparator4
            // 
            this.toolStripSeparator4.Name = "toolStripSeparator4";
            this.toolStripSeparator4.Size = new System.Drawing.Size(147, 6);
            // 
            // aboutToolStripMenuItem
            // 
            this.aboutToolStripMenuItem.Name = "aboutToolStripMenuItem";
            this.aboutToolStripMenuItem.Size = new System.Drawing.Size(150, 22);
            this.aboutToolStripMenuItem.Text = "&About...";
            this.aboutToolStripMenuItem.Click += new System.EventHandler(this.aboutToolStripMenuItem_Click);
            // 
            // xdbMain
            // 
            this.xdbMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.xdbMain.ImeMode = System.Windows.Forms.ImeMode.NoControl;
            this.xdbMain.Location = new System.Drawing.Point(0, 49);
            this.xdbMain.Margin = new System.Windows.Forms.Padding(4);
            this.xdbMain.Name = "xdbMain";
            this.xdbMain.ReadOnlyXDoc = false;
            this.xdbMain.ShowAnnotations = true;
            this.xdbMain.ShowHighlighting = true;
            this.xdbMain.Size = new System.Drawing.Size(963, 524);
            this.xdbMain.TabIndex = 4;
            // 
            // XDocBrowser
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(963, 573);
            this.Controls.Add(this.xdbMain);
            this.Controls.Add(this.toolStrip1);
            this.Controls.Add(this.menuStrip1);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MainMenuStrip = this.menuStrip1;
            this.Name = "XDocBrowser";
            this.Text = "XDoc Browser";
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.XDocBrowser_FormClosing);
            this.Load += new System.EventHandler(this.XDocBrowser_Load);
            this.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.XDocBrowser_KeyPress);
            this.toolStrip1.ResumeLayout(false);
            this.toolStrip1.PerformLayout();
            this.menuStrip1.ResumeLayout(false);
            this.menuStrip1.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

        }
        #endregion

        #region Designer Members
        private System.Windows.Forms.ToolStrip toolStrip1;
		private System.Windows.Forms.ToolStripButton btnOpenFile;
		private System.Windows.Forms.ToolStripButton btnPrevDoc;
		private System.Windows.Forms.ToolStripComboBox tsddDocuments;
		private System.Windows.Forms.ToolStripButton btnNextDoc;
		private System.Windows.Forms.ToolStripButton btnPreviousPage;
		private System.Windows.Forms.ToolStripLabel tslblPages;
		private System.Windows.Forms.ToolStripButton btnNextPage;
		private System.Windows.Forms.ToolStripButton btnZoomIn;
		private System.Windows.Forms.ToolStripButton btnZoomOut;
		private System.Windows.Forms.ToolStripButton btnZoomBestFit;
		private System.Windows.Forms.Timer MouseDownTimer;
		private System.Windows.Forms.Timer ZoomTimer;
        private System.Windows.Forms.OpenFileDialog ofdXDoc;
        private XDocBrowserControl.ctlXDocBrowser xdbMain;
        private System.Windows.Forms.ToolStripSeparator toolStripSeparator1;
        private System.Windows.Forms.ToolStripSeparator toolStripSeparator2;
        private System.Windows.Forms.ToolStripButton btnHighlighting;
        private System.Windows.Forms.ToolStripButton btnReadOnly;
        private System.Windows.Forms.ToolStripButton btnSave;
        private System.Windows.Forms.ToolStripSeparator toolStripSeparator3;
        private System.Windows.Forms.ToolStripButton btnReload;
        private System.Windows.Forms.ToolStripButton btnZoomFitToWidth;
        private System.Windows.Forms.ToolStripButton btnAnnotations;
        private System.Windows.Forms.MenuStrip menuStrip1;
        private System.Windows.Forms.ToolStripMenuItem fileToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem helpToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem contentsToolStripMenuItem;
        private System.Windows.Forms.ToolStripSeparator toolStripSeparator4;
        private System.Windows.Forms.ToolStripMenuItem aboutToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem openToolStripMenuItem;
        private System.Windows.Forms.ToolStripSeparator toolStripSeparator5;
        private System.Windows.Forms.ToolStripMenuItem exitToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem tsMRU;
        private System.Windows.Forms.ToolStripMenuItem viewToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem zoomInToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem zoomOutToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem bestFitToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem fitWidthToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem documentToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem tsPreviousDocument;
        private System.Windows.Forms.ToolStripMenuItem tsNextDocument;
        private System.Windows.Forms.ToolStripMenuItem pageToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem tsPreviousPage;
        private System.Windows.Forms.ToolStripMenuItem tsNextPage;
        private System.Windows.Forms.ToolStripMenuItem tsbRefreshDoc;
        private System.Windows.Forms.ToolStripMenuItem saveStripMenuItem;
        #endregion
    }

}
