// Stand-in for the Cascade SDK's XDocument (outside code, not to be had here): a plain XML .xdc
//   <XDocument>
//     <Page Image="page1.png" />                     page images are files beside the .xdc
//     <Field Name="Total" Value="12.50" Page="0" Left="10" Top="20" Width="100" Height="20" />
//     <Annotation Text="Check" Page="0" Left="10" Top="60" Width="80" Height="40" />
//   </XDocument>
// Load refuses to work unless both the XDoc and the image licence are active (see the licensing
// stand-ins, which refuse activation).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Xml;
using Galtarix.Cascade.Image;

namespace Galtarix.Cascade.XDoc
{
    /// <summary>
    /// One page of a document: its image file, as written in the .xdc (relative to its folder).
    /// </summary>
    public class CscCDocPage
    {
        public string ImageFileName { get; set; }
    }

    /// <summary>
    /// The document's pages.
    /// </summary>
    public class CscCDoc
    {
        private readonly List<CscCDocPage> m_oPages = new List<CscCDocPage>();

        public List<CscCDocPage> Pages
        {
            get { return m_oPages; }
        }
    }

    /// <summary>
    /// A rectangle on a page (pixels of the page image).
    /// </summary>
    public abstract class CscXDocPageItem
    {
        public int PageIndex { get; set; }
        public int Left { get; set; }
        public int Top { get; set; }
        public int Width { get; set; }
        public int Height { get; set; }
    }

    /// <summary>
    /// An extracted field: name, value and where it stands.
    /// </summary>
    public class CscXDocField : CscXDocPageItem
    {
        public string Name { get; set; }
        public string Text { get; set; }
    }

    /// <summary>
    /// A note put on a page.
    /// </summary>
    public class CscXDocAnnotation : CscXDocPageItem
    {
        public string Text { get; set; }
    }

    /// <summary>
    /// An XDocument read from and written to a .xdc file.
    /// </summary>
    public class CscXDocument
    {
        private CscCDoc m_oCDoc = new CscCDoc();
        private List<CscXDocField> m_oFields = new List<CscXDocField>();
        private List<CscXDocAnnotation> m_oAnnotations = new List<CscXDocAnnotation>();

        /// <summary>
        /// Full path of the loaded file.
        /// </summary>
        public string FileName { get; private set; }

        /// <summary>
        /// Description of the last load or save error; empty after a successful load.
        /// </summary>
        public string ErrorDescription { get; set; }

        public CscCDoc CDoc
        {
            get { return m_oCDoc; }
        }

        public List<CscXDocField> Fields
        {
            get { return m_oFields; }
        }

        public List<CscXDocAnnotation> Annotations
        {
            get { return m_oAnnotations; }
        }

        /// <summary>
        /// Reads a .xdc file.
        /// </summary>
        public void Load(string sFileName)
        {
            if (!CscXDocLicensing.Licensed || !CscImageLicensing.Licensed)
            {
                ErrorDescription = "XDocument library not licensed";
                throw new InvalidOperationException(ErrorDescription);
            }
            string sFullName = Path.GetFullPath(sFileName);
            if (!File.Exists(sFullName))
            {
                ErrorDescription = "File not found: " + sFullName;
                throw new FileNotFoundException(ErrorDescription, sFullName);
            }
            XmlDocument oXml = new XmlDocument();
            try
            {
                oXml.Load(sFullName);
            }
            catch (XmlException ex)
            {
                ErrorDescription = "Not a valid XDocument: " + ex.Message;
                throw new InvalidDataException(ErrorDescription, ex);
            }
            CscCDoc oCDoc = new CscCDoc();
            List<CscXDocField> oFields = new List<CscXDocField>();
            List<CscXDocAnnotation> oAnnotations = new List<CscXDocAnnotation>();
            foreach (XmlElement oPage in oXml.DocumentElement.SelectNodes("Page"))
            {
                oCDoc.Pages.Add(new CscCDocPage { ImageFileName = oPage.GetAttribute("Image") });
            }
            foreach (XmlElement oField in oXml.DocumentElement.SelectNodes("Field"))
            {
                CscXDocField f = new CscXDocField { Name = oField.GetAttribute("Name"), Text = oField.GetAttribute("Value") };
                readRect(oField, f);
                oFields.Add(f);
            }
            foreach (XmlElement oNote in oXml.DocumentElement.SelectNodes("Annotation"))
            {
                CscXDocAnnotation a = new CscXDocAnnotation { Text = oNote.GetAttribute("Text") };
                readRect(oNote, a);
                oAnnotations.Add(a);
            }
            m_oCDoc = oCDoc;
            m_oFields = oFields;
            m_oAnnotations = oAnnotations;
            FileName = sFullName;
            ErrorDescription = "";
        }

        /// <summary>
        /// Writes the document back to its file.
        /// </summary>
        public void Save()
        {
            if (FileName == null)
            {
                ErrorDescription = "No XDocument loaded";
                throw new InvalidOperationException(ErrorDescription);
            }
            XmlDocument oXml = new XmlDocument();
            XmlElement oRoot = oXml.CreateElement("XDocument");
            oXml.AppendChild(oRoot);
            foreach (CscCDocPage p in m_oCDoc.Pages)
            {
                XmlElement e = oXml.CreateElement("Page");
                e.SetAttribute("Image", p.ImageFileName);
                oRoot.AppendChild(e);
            }
            foreach (CscXDocField f in m_oFields)
            {
                XmlElement e = oXml.CreateElement("Field");
                e.SetAttribute("Name", f.Name);
                e.SetAttribute("Value", f.Text);
                writeRect(e, f);
                oRoot.AppendChild(e);
            }
            foreach (CscXDocAnnotation a in m_oAnnotations)
            {
                XmlElement e = oXml.CreateElement("Annotation");
                e.SetAttribute("Text", a.Text);
                writeRect(e, a);
                oRoot.AppendChild(e);
            }
            oXml.Save(FileName);
        }

        private static void readRect(XmlElement e, CscXDocPageItem item)
        {
            item.PageIndex = readInt(e, "Page");
            item.Left = readInt(e, "Left");
            item.Top = readInt(e, "Top");
            item.Width = readInt(e, "Width");
            item.Height = readInt(e, "Height");
        }

        private static int readInt(XmlElement e, string sName)
        {
            string s = e.GetAttribute(sName);
            return s.Length == 0 ? 0 : int.Parse(s, CultureInfo.InvariantCulture);
        }

        private static void writeRect(XmlElement e, CscXDocPageItem item)
        {
            e.SetAttribute("Page", item.PageIndex.ToString(CultureInfo.InvariantCulture));
            e.SetAttribute("Left", item.Left.ToString(CultureInfo.InvariantCulture));
            e.SetAttribute("Top", item.Top.ToString(CultureInfo.InvariantCulture));
            e.SetAttribute("Width", item.Width.ToString(CultureInfo.InvariantCulture));
            e.SetAttribute("Height", item.Height.ToString(CultureInfo.InvariantCulture));
        }
    }
}
