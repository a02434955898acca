using System;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Windows.Forms;
using System.Xml;
namespace XDocBrowser
{
    /// <summary>
    /// User settings of the XDocBrowser (read-only flag, window position and size), kept in
    /// XDocBrowser\Settings.xml of the user's application-data folder
    /// </summary>
    public class Settings
    {
        /// <summary>
        /// Form whose position and size are kept
        /// </summary>
        private Form m_oForm;
        /// <summary>
        /// Open documents read-only
        /// </summary>
        private Boolean m_bReadOnly;

        /// <summary>
        /// Constructor
        /// </summary>
        /// <param name="oForm">Main form</param>
        public Settings(Form oForm)
        {
            m_oForm = oForm;
        }

        /// <summary>
        /// Open documents read-only
        /// </summary>
        public Boolean ReadOnly
        {
            get { return m_bReadOnly; }
        }

        /// <summary>
        /// Settings file in the user's application-data folder
        /// </summary>
        private static String SettingsFile
        {
            get
            {
                return Path.Combine(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData),
                    "XDocBrowser"), "Settings.xml");
            }
        }

        /// <summary>
        /// Reads the settings and puts the form at its saved position and size. Without a file
        /// the defaults stay.
        /// </summary>
        public void Load()
        {
            if (!File.Exists(SettingsFile))
            {
                return;
            }
            XmlDocument oXml = new XmlDocument();
            oXml.Load(SettingsFile);
            XmlElement oRoot = oXml.DocumentElement;
            m_bReadOnly = oRoot.GetAttribute("ReadOnly") == "true";
            if (oRoot.HasAttribute("Width"))
            {
                m_oForm.StartPosition = FormStartPosition.Manual;
                m_oForm.Bounds = new Rectangle(readInt(oRoot, "Left"), readInt(oRoot, "Top"),
                    readInt(oRoot, "Width"), readInt(oRoot, "Height"));
            }
        }

        /// <summary>
        /// Writes the settings with the form's current position and size.
        /// </summary>
        public void Save()
        {
            Rectangle rBounds = (m_oForm.WindowState == FormWindowState.Normal) ? m_oForm.Bounds : m_oForm.RestoreBounds;
            XmlDocument oXml = new XmlDocument();
            XmlElement oRoot = oXml.CreateElement("Settings");
            oXml.AppendChild(oRoot);
            oRoot.SetAttribute("ReadOnly", m_bReadOnly ? "true" : "false");
            oRoot.SetAttribute("Left", rBounds.Left.ToString(CultureInfo.InvariantCulture));
            oRoot.SetAttribute("Top", rBounds.Top.ToString(CultureInfo.InvariantCulture));
            oRoot.SetAttribute("Width", rBounds.Width.ToString(CultureInfo.InvariantCulture));
            oRoot.SetAttribute("Height", rBounds.Height.ToString(CultureInfo.InvariantCulture));
            Directory.CreateDirectory(Path.GetDirectoryName(SettingsFile));
            oXml.Save(SettingsFile);
        }

        private static int readInt(XmlElement oElement, String sName)
        {
            return Int32.Parse(oElement.GetAttribute(sName), CultureInfo.InvariantCulture);
        }
    }
}
