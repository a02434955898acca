using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.IO;
using System.Windows.Forms;
using Galtarix.Cascade.XDoc;
namespace XDocBrowserControl
{
    /// <summary>
    /// Raised by the viewer on page changes and field edits
    /// </summary>
    public delegate void XDocBrowserHandler();
    /// <summary>
    /// Raised by the viewer with page coordinates
    /// </summary>
    public delegate void XDocBrowserHandlerParams(int x, int y);
    /// <summary>
    /// Raised by the viewer when the zoom changes
    /// </summary>
    public delegate void ZoomChangedHandlerParams(ZoomMode zoom);

    /// <summary>
    /// How the page is scaled
    /// </summary>
    public enum ZoomMode
    {
        zoomBestFit,
        zoomFitWidth,
        zoomFree
    }

    /// <summary>
    /// Direction of a move between documents
    /// </summary>
    public enum Navigation
    {
        next,
        previous
    }

    /// <summary>
    /// Viewer of an XDocument: the current page image scaled by the zoom, with the fields'
    /// rectangles and the annotations drawn on it, and the document's fields listed beside it.
    /// </summary>
    public class ctlXDocBrowser : UserControl
    {
        private const double ZOOMSTEP = 1.25;
        private const double ZOOMMIN = 0.05;
        private const double ZOOMMAX = 8.0;

        /// <summary>
        /// Scrolling area holding the page
        /// </summary>
        private Panel m_pnlScroll;
        /// <summary>
        /// The page, painted scaled
        /// </summary>
        private PagePanel m_pnlPage;
        private Splitter m_oSplitter;
        /// <summary>
        /// Fields of the document: name and value
        /// </summary>
        private DataGridView m_dgvFields;
        private DataGridViewTextBoxColumn m_colName;
        private DataGridViewTextBoxColumn m_colValue;

        private CscXDocument m_oXDoc;
        private Image m_oPageImage;
        private int m_iCurrentPage;
        private double m_dZoom = 1.0;
        private ZoomMode m_eZoomMode = ZoomMode.zoomBestFit;
        private Boolean m_bReadOnlyXDoc;
        private Boolean m_bShowHighlighting = true;
        private Boolean m_bShowAnnotations = true;
        private Boolean m_bHasChanged;
        /// <summary>
        /// Set while the field list is filled, so filling is no edit
        /// </summary>
        private Boolean m_bFillingFields;

        public event XDocBrowserHandler ReachedFirstPage;
        public event XDocBrowserHandler ReachedLastPage;
        public event XDocBrowserHandler SwitchedPage;
        public event XDocBrowserHandler PropertyChanged;
        public event XDocBrowserHandlerParams MouseCoordChanged;
        public event ZoomChangedHandlerParams ZoomChanged;

        /// <summary>
        /// Page panel painted by the viewer alone; no back buffer, as the panel grows with the zoom
        /// </summary>
        private class PagePanel : Panel
        {
            public PagePanel()
            {
                SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.UserPaint | ControlStyles.Opaque, true);
                ResizeRedraw = true;
            }
        }

        public ctlXDocBrowser()
        {
            m_pnlPage = new PagePanel();
            m_pnlPage.BackColor = Color.White;
            m_pnlPage.Location = new Point(0, 0);
            m_pnlPage.Size = new Size(0, 0);
            m_pnlPage.Paint += new PaintEventHandler(m_pnlPage_Paint);
            m_pnlPage.MouseMove += new MouseEventHandler(m_pnlPage_MouseMove);

            m_pnlScroll = new Panel();
            m_pnlScroll.AutoScroll = true;
            m_pnlScroll.BackColor = SystemColors.AppWorkspace;
            m_pnlScroll.Dock = DockStyle.Fill;
            m_pnlScroll.Controls.Add(m_pnlPage);
            m_pnlScroll.Resize += new EventHandler(m_pnlScroll_Resize);

            m_colName = new DataGridViewTextBoxColumn();
            m_colName.HeaderText = "Field";
            m_colName.ReadOnly = true;
            m_colValue = new DataGridViewTextBoxColumn();
            m_colValue.HeaderText = "Value";
            m_colValue.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill;

            m_dgvFields = new DataGridView();
            m_dgvFields.Dock = DockStyle.Right;
            m_dgvFields.Width = 260;
            m_dgvFields.AllowUserToAddRows = false;
            m_dgvFields.AllowUserToDeleteRows = false;
            m_dgvFields.RowHeadersVisible = false;
            m_dgvFields.Columns.AddRange(new DataGridViewColumn[] { m_colName, m_colValue });
            m_dgvFields.CellValueChanged += new DataGridViewCellEventHandler(m_dgvFields_CellValueChanged);

            m_oSplitter = new Splitter();
            m_oSplitter.Dock = DockStyle.Right;

            Controls.Add(m_pnlScroll);
            Controls.Add(m_oSplitter);
            Controls.Add(m_dgvFields);
        }

        /// <summary>
        /// Fields cannot be edited
        /// </summary>
        public Boolean ReadOnlyXDoc
        {
            get { return m_bReadOnlyXDoc; }
            set
            {
                m_bReadOnlyXDoc = value;
                m_colValue.ReadOnly = value;
            }
        }

        /// <summary>
        /// Draw the fields' rectangles on the page
        /// </summary>
        public Boolean ShowHighlighting
        {
            get { return m_bShowHighlighting; }
            set
            {
                m_bShowHighlighting = value;
                m_pnlPage.Invalidate();
            }
        }

        /// <summary>
        /// Draw the annotations on the page
        /// </summary>
        public Boolean ShowAnnotations
        {
            get { return m_bShowAnnotations; }
            set
            {
                m_bShowAnnotations = value;
                m_pnlPage.Invalidate();
            }
        }

        /// <summary>
        /// A field was edited since the document was loaded or saved
        /// </summary>
        public Boolean HasChanged
        {
            get { return m_bHasChanged; }
        }

        /// <summary>
        /// Zero-based index of the page shown
        /// </summary>
        public int CurrentPage
        {
            get { return m_iCurrentPage; }
        }

        /// <summary>
        /// Current zoom factor (1.0 = image pixels)
        /// </summary>
        public double Zoom
        {
            get { return m_dZoom; }
        }

        /// <summary>
        /// Shows the first page of a document and lists its fields
        /// </summary>
        /// <param name="oXDoc">Loaded document</param>
        public void StartWithDocument(CscXDocument oXDoc)
        {
            m_oXDoc = oXDoc;
            m_bHasChanged = false;
            fillFields();
            showPage(0);
        }

        public void NextPage()
        {
            GotoPage(m_iCurrentPage + 1);
        }

        public void PreviousPage()
        {
            GotoPage(m_iCurrentPage - 1);
        }

        /// <summary>
        /// Shows a page; an index outside the document is ignored
        /// </summary>
        /// <param name="iPage">Zero-based page index</param>
        public void GotoPage(int iPage)
        {
            if (m_oXDoc == null || iPage < 0 || iPage >= m_oXDoc.CDoc.Pages.Count)
            {
                return;
            }
            showPage(iPage);
            raise(SwitchedPage);
            if (iPage == 0)
            {
                raise(ReachedFirstPage);
            }
            if (iPage == m_oXDoc.CDoc.Pages.Count - 1)
            {
                raise(ReachedLastPage);
            }
        }

        public void ZoomIn()
        {
            setZoom(ZoomMode.zoomFree, Math.Min(m_dZoom * ZOOMSTEP, ZOOMMAX));
        }

        public void ZoomOut()
        {
            setZoom(ZoomMode.zoomFree, Math.Max(m_dZoom / ZOOMSTEP, ZOOMMIN));
        }

        public void ZoomBestFit()
        {
            setZoom(ZoomMode.zoomBestFit, m_dZoom);
        }

        public void ZoomFitToWidth()
        {
            setZoom(ZoomMode.zoomFitWidth, m_dZoom);
        }

        /// <summary>
        /// Writes the document with its edited fields
        /// </summary>
        public void SaveDocument()
        {
            m_dgvFields.EndEdit();
            m_oXDoc.Save();
            m_bHasChanged = false;
        }

        /// <summary>
        /// Reads the document again from its file, staying on the current page where it still exists
        /// </summary>
        public void ReloadDocument()
        {
            if (m_oXDoc == null)
            {
                return;
            }
            m_oXDoc.Load(m_oXDoc.FileName);
            m_bHasChanged = false;
            fillFields();
            showPage(Math.Max(0, Math.Min(m_iCurrentPage, m_oXDoc.CDoc.Pages.Count - 1)));
            raise(SwitchedPage);
        }

        private void raise(XDocBrowserHandler handler)
        {
            if (handler != null)
            {
                handler();
            }
        }

        private void setZoom(ZoomMode eMode, double dZoom)
        {
            m_eZoomMode = eMode;
            m_dZoom = dZoom;
            applyZoom();
            if (ZoomChanged != null)
            {
                ZoomChanged(eMode);
            }
        }

        /// <summary>
        /// Loads the page image and lays it out at the current zoom
        /// </summary>
        private void showPage(int iPage)
        {
            m_iCurrentPage = iPage;
            if (m_oPageImage != null)
            {
                m_oPageImage.Dispose();
                m_oPageImage = null;
            }
            if (iPage < m_oXDoc.CDoc.Pages.Count)
            {
                String sImage = Path.Combine(Path.GetDirectoryName(m_oXDoc.FileName),
                    m_oXDoc.CDoc.Pages[iPage].ImageFileName);
                if (File.Exists(sImage))
                {
                    // Copied so the file stays free for other programs
                    using (FileStream fs = File.OpenRead(sImage))
                    using (Image oImage = Image.FromStream(fs))
                    {
                        m_oPageImage = new Bitmap(oImage);
                    }
                }
            }
            applyZoom();
        }

        /// <summary>
        /// Computes the zoom of the fit modes and sizes the page
        /// </summary>
        private void applyZoom()
        {
            if (m_oPageImage == null)
            {
                m_pnlPage.Size = new Size(0, 0);
                return;
            }
            Size szArea = m_pnlScroll.ClientSize;
            if (m_eZoomMode == ZoomMode.zoomBestFit)
            {
                m_dZoom = Math.Min((double)szArea.Width / m_oPageImage.Width, (double)szArea.Height / m_oPageImage.Height);
            }
            else if (m_eZoomMode == ZoomMode.zoomFitWidth)
            {
                m_dZoom = (double)(szArea.Width - SystemInformation.VerticalScrollBarWidth) / m_oPageImage.Width;
            }
            m_dZoom = Math.Max(m_dZoom, ZOOMMIN);
            m_pnlScroll.AutoScrollPosition = new Point(0, 0);
            m_pnlPage.Size = new Size((int)(m_oPageImage.Width * m_dZoom), (int)(m_oPageImage.Height * m_dZoom));
            m_pnlPage.Invalidate();
        }

        private void fillFields()
        {
            m_bFillingFields = true;
            m_dgvFields.Rows.Clear();
            foreach (CscXDocField oField in m_oXDoc.Fields)
            {
                int i = m_dgvFields.Rows.Add(oField.Name, oField.Text);
                m_dgvFields.Rows[i].Tag = oField;
            }
            m_bFillingFields = false;
        }

        private Rectangle scaled(CscXDocPageItem oItem)
        {
            return new Rectangle((int)(oItem.Left * m_dZoom), (int)(oItem.Top * m_dZoom),
                (int)(oItem.Width * m_dZoom), (int)(oItem.Height * m_dZoom));
        }

        private void m_pnlPage_Paint(Object sender, PaintEventArgs e)
        {
            if (m_oPageImage == null)
            {
                return;
            }
            Graphics g = e.Graphics;
            g.InterpolationMode = InterpolationMode.Bilinear;
            // Only the part of the page to be painted is scaled
            Rectangle rClip = e.ClipRectangle;
            g.DrawImage(m_oPageImage, rClip, new RectangleF((float)(rClip.X / m_dZoom), (float)(rClip.Y / m_dZoom),
                (float)(rClip.Width / m_dZoom), (float)(rClip.Height / m_dZoom)), GraphicsUnit.Pixel);
            if (m_bShowHighlighting)
            {
                using (Brush br = new SolidBrush(Color.FromArgb(60, Color.Blue)))
                {
                    foreach (CscXDocField oField in m_oXDoc.Fields)
                    {
                        if (oField.PageIndex == m_iCurrentPage)
                        {
                            Rectangle r = scaled(oField);
                            g.FillRectangle(br, r);
                            g.DrawRectangle(Pens.Blue, r);
                        }
                    }
                }
            }
            if (m_bShowAnnotations)
            {
                foreach (CscXDocAnnotation oNote in m_oXDoc.Annotations)
                {
                    if (oNote.PageIndex == m_iCurrentPage)
                    {
                        Rectangle r = scaled(oNote);
                        g.FillRectangle(Brushes.LightYellow, r);
                        g.DrawRectangle(Pens.Goldenrod, r);
                        g.DrawString(oNote.Text, Font, Brushes.Black, r);
                    }
                }
            }
        }

        private void m_pnlPage_MouseMove(Object sender, MouseEventArgs e)
        {
            if (MouseCoordChanged != null && m_dZoom > 0)
            {
                MouseCoordChanged((int)(e.X / m_dZoom), (int)(e.Y / m_dZoom));
            }
        }

        private void m_pnlScroll_Resize(Object sender, EventArgs e)
        {
            if (m_eZoomMode != ZoomMode.zoomFree)
            {
                applyZoom();
            }
        }

        private void m_dgvFields_CellValueChanged(Object sender, DataGridViewCellEventArgs e)
        {
            if (m_bFillingFields || e.RowIndex < 0 || e.ColumnIndex != m_colValue.Index)
            {
                return;
            }
            CscXDocField oField = (CscXDocField)m_dgvFields.Rows[e.RowIndex].Tag;
            Object oValue = m_dgvFields.Rows[e.RowIndex].Cells[e.ColumnIndex].Value;
            oField.Text = (oValue == null) ? "" : oValue.ToString();
            m_bHasChanged = true;
            m_pnlPage.Invalidate();
            raise(PropertyChanged);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && m_oPageImage != null)
            {
                m_oPageImage.Dispose();
                m_oPageImage = null;
            }
            base.Dispose(disposing);
        }
    }
}
