using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;

namespace Galtarix.Mailroom.Common
{
    /// <summary>
    /// Raised when the list of recently used files has changed.
    /// </summary>
    public delegate void MRUManagerHandler();

    /// <summary>
    /// List of the most recently used files of a program, newest first, kept in the user's
    /// settings (a file in the user's application-data folder, in the program's own folder).
    /// </summary>
    public class MRUManager
    {
        private const String MRUFILENAME = "MRUList.txt";
        private int m_iMaxItems;
        private List<String> m_oItems = new List<String>();

        /// <summary>
        /// Raised after an item was added, moved or removed.
        /// </summary>
        public event MRUManagerHandler ListHasChanged;

        /// <summary>
        /// Constructor
        /// </summary>
        /// <param name="iMaxItems">Maximum number of files kept in the list</param>
        public MRUManager(int iMaxItems)
        {
            m_iMaxItems = iMaxItems;
        }

        /// <summary>
        /// Reads the saved list from the user's settings. A missing list gives an empty one.
        /// </summary>
        public void LoadMRUList()
        {
            m_oItems.Clear();
            String sFile = getMRUFile();
            if (File.Exists(sFile))
            {
                foreach (String sLine in File.ReadAllLines(sFile))
                {
                    if (sLine.Length > 0 && !m_oItems.Contains(sLine) && m_oItems.Count < m_iMaxItems)
                    {
                        m_oItems.Add(sLine);
                    }
                }
            }
            onListHasChanged();
        }

        /// <summary>
        /// Writes the list to the user's settings.
        /// </summary>
        public void SaveMRUList()
        {
            String sFile = getMRUFile();
            Directory.CreateDirectory(Path.GetDirectoryName(sFile));
            File.WriteAllLines(sFile, m_oItems.ToArray());
        }

        /// <summary>
        /// Puts a file at the top of the list. A file that no longer exists leaves the list and
        /// throws FileNotFoundException.
        /// </summary>
        /// <param name="sFile">Full path of the file</param>
        public void openItem(String sFile)
        {
            m_oItems.Remove(sFile);
            if (!File.Exists(sFile))
            {
                onListHasChanged();
                throw new FileNotFoundException("File not found: " + sFile, sFile);
            }
            m_oItems.Insert(0, sFile);
            while (m_oItems.Count > m_iMaxItems)
            {
                m_oItems.RemoveAt(m_oItems.Count - 1);
            }
            onListHasChanged();
        }

        /// <summary>
        /// The files of the list, newest first.
        /// </summary>
        public List<String> GetItems()
        {
            return new List<String>(m_oItems);
        }

        private void onListHasChanged()
        {
            if (ListHasChanged != null)
            {
                ListHasChanged();
            }
        }

        /// <summary>
        /// The list file lies in the application-data folder under the program's name.
        /// </summary>
        private static String getMRUFile()
        {
            Assembly oEntry = Assembly.GetEntryAssembly();
            String sProgram = (oEntry != null) ? oEntry.GetName().Name : AppDomain.CurrentDomain.FriendlyName;
            return Path.Combine(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), sProgram), MRUFILENAME);
        }
    }
}
