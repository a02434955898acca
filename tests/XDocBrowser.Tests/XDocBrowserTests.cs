/*
 * Tests the XDocBrowser window in two ways: in a child process through RunProgram, for start-up
 * from the command line and for licensing, and in this process through Browser, for menus,
 * navigation, zoom, editing and saving. Sandbox redirects the user settings folder and the
 * registry into a temporary root and writes generated documents there. Each test instance clears
 * the settings folder and switches licensing on. Browser opens documents by adding them to the
 * recent list and clicking the menu item, and it captures message boxes with TestHost.Answering.
 * The recent list manager is also tested without a window.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Galtarix.Cascade.Image;
using Galtarix.Cascade.XDoc;
using Galtarix.Mailroom.Common;
using XDocBrowserControl;
using Xunit;
namespace XDocBrowser.Tests
{
    /// <summary>
    /// The user's settings (application-data folder) and HKLM live in a temporary folder.
    /// </summary>
    public static class Sandbox
    {
        /// <summary>
        /// A GUID makes the root unique for each run of the test process.
        /// </summary>
        public static readonly string Root = Path.Combine(Path.GetTempPath(), "xdbtests-" + Guid.NewGuid().ToString("N"));
        public static readonly string Config = Path.Combine(Root, "config");

        static Sandbox()
        {
            // The static constructor runs before Root or Config is first used, so the variables
            // are set before any browser reads its settings. A child process inherits them with
            // the rest of the environment.
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Config);
            Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Root, "registry"));
        }

        public static void Reset()
        {
            // Only the settings folder is cleared between tests; the registry and generated
            // documents stay.
            if (Directory.Exists(Config))
            {
                Directory.Delete(Config, true);
            }
        }

        /// <summary>
        /// A new folder with one .xdc per page count: page images 200x300, a field and an
        /// annotation on page 0.
        /// </summary>
        public static string[] Documents(params int[] pageCounts)
        {
            // Each call writes into a new folder, so the browser's document list holds only that
            // call's files.
            string dir = Path.Combine(Root, Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            List<string> files = new List<string>();
            for (int d = 0; d < pageCounts.Length; d++)
            {
                string xml = "<XDocument>";
                // For example, Documents(3, 1) writes doc0.xdc with pages d0p0 to d0p2 and
                // doc1.xdc with the single page d1p0.
                for (int p = 0; p < pageCounts[d]; p++)
                {
                    string img = "d" + d + "p" + p + ".png";
                    using (Bitmap bmp = new Bitmap(200, 300))
                    {
                        using (Graphics g = Graphics.FromImage(bmp))
                        {
                            // Pages are plain white, so any non-white pixel read by PagePixel
                            // comes from the drawn field or annotation.
                            g.Clear(Color.White);
                        }
                        bmp.Save(Path.Combine(dir, img), ImageFormat.Png);
                    }
                    xml += "<Page Image=\"" + img + "\" />";
                }
                // The field covers 20 to 120 by 20 to 50 and the annotation covers 20 to 120 by
                // 100 to 140. The points (70,35) and (110,130) probed later fall inside each of
                // them.
                xml += "<Field Name=\"Total\" Value=\"12.50\" Page=\"0\" Left=\"20\" Top=\"20\" Width=\"100\" Height=\"30\" />"
                    + "<Annotation Text=\"\" Page=\"0\" Left=\"20\" Top=\"100\" Width=\"100\" Height=\"40\" /></XDocument>";
                string file = Path.Combine(dir, "doc" + d + ".xdc");
                File.WriteAllText(file, xml);
                files.Add(file);
            }
            return files.ToArray();
        }
    }

    /// <summary>
    /// The browser window created and shown in the test process, documents opened through the
    /// recent-files menu.
    /// </summary>
    public sealed class Browser : IDisposable
    {
        public XDocBrowser Form;

        public Browser()
        {
            // Creating and showing the window inside Answering catches any box raised while it
            // loads, and the assertion fails with their texts.
            List<string> messages = TestHost.Answering(DialogResult.OK, () =>
            {
                Form = new XDocBrowser();
                Form.Show();
                Application.DoEvents();
            });
            Assert.True(messages.Count == 0, string.Join("; ", messages));
        }

        public T Get<T>(string name)
        {
            return TestHost.Get<T>(Form, name);
        }

        public ToolStripButton Button(string name)
        {
            return Get<ToolStripButton>(name);
        }

        public ctlXDocBrowser Viewer
        {
            get { return Get<ctlXDocBrowser>("xdbMain"); }
        }

        public DataGridView Fields
        {
            get { return TestHost.Get<DataGridView>(Viewer, "m_dgvFields"); }
        }

        public string Pages
        {
            get { return Get<ToolStripLabel>("tslblPages").Text; }
        }

        public ToolStripComboBox DocList
        {
            get { return Get<ToolStripComboBox>("tsddDocuments"); }
        }

        /// <summary>
        /// Puts the file on the recent list and clicks its menu item; returns the messages shown.
        /// </summary>
        public List<string> OpenRecent(string file)
        {
            // openItem puts the file at the top of the recent list. ClickRecent then clicks the
            // menu item whose Name is that path.
            Get<MRUManager>("m_oMRUManager").openItem(file);
            return ClickRecent(file);
        }

        public List<string> ClickRecent(string file)
        {
            // First throws if no recent item has that path as its name.
            ToolStripItem item = Get<ToolStripMenuItem>("tsMRU").DropDownItems.Cast<ToolStripItem>().First(i => i.Name == file);
            return TestHost.Answering(DialogResult.OK, () => item.PerformClick());
        }

        /// <summary>
        /// Colour of the drawn page at a point of the page image.
        /// </summary>
        public Color PagePixel(int x, int y)
        {
            Panel page = TestHost.Get<Panel>(Viewer, "m_pnlPage");
            using (Bitmap bmp = new Bitmap(page.Width, page.Height))
            {
                page.DrawToBitmap(bmp, new Rectangle(0, 0, page.Width, page.Height));
                // The image point is scaled by Zoom and truncated: at zoom 0.5, (70,35) is read at
                // (35,17).
                return bmp.GetPixel((int)(x * Viewer.Zoom), (int)(y * Viewer.Zoom));
            }
        }

        public void Dispose()
        {
            // Dispose can follow a Close that has already disposed the form, hence the check.
            if (!Form.IsDisposed)
            {
                Form.Hide();
                Form.Dispose();
            }
        }
    }

    public class XDocBrowserTests
    {
        public XDocBrowserTests()
        {
            Sandbox.Reset();
            TestHost.LicenceOn();
        }

        private static Dictionary<string, string> RunProgram(bool licensed, params string[] args)
        {
            string exe = typeof(TestHost).Assembly.Location;
            // The test assembly is itself the host program and is run under mono, with each
            // argument quoted.
            ProcessStartInfo psi = new ProcessStartInfo("mono", "\"" + exe + "\" " + string.Join(" ", args.Select(a => "\"" + a + "\"")));
            psi.UseShellExecute = false;
            psi.RedirectStandardOutput = true;
            psi.WorkingDirectory = Path.GetDirectoryName(exe);
            psi.EnvironmentVariables["XDB_TEST_HOST"] = "1";
            psi.EnvironmentVariables["XDB_TEST_LICENSED"] = licensed ? "1" : "0";
            // The settings folder is passed on so the child reads the recent list the test
            // prepared.
            psi.EnvironmentVariables["XDG_CONFIG_HOME"] = Sandbox.Config;
            using (Process p = Process.Start(psi))
            {
                // Reading all output before WaitForExit keeps the child from blocking on a full
                // output pipe. The child then has 60 seconds to end.
                string output = p.StandardOutput.ReadToEnd();
                Assert.True(p.WaitForExit(60000), "the program did not end");
                Dictionary<string, string> state = new Dictionary<string, string>();
                foreach (string line in output.Split('\n').Where(l => l.Contains("=")))
                {
                    string key = line.Substring(0, line.IndexOf('='));
                    // The key is the text before the first '=' and the value is the trimmed rest;
                    // lines without '=' are skipped. Repeated keys are joined, so "Message=a" and
                    // "Message=b" become "a / b".
                    state[key] = (state.ContainsKey(key) ? state[key] + " / " : "") + line.Substring(line.IndexOf('=') + 1).Trim();
                }
                return state;
            }
        }

        [Fact]
        public void StartWithoutFile_ShowsWindowRecentListAndNoNavigation()
        {
            string[] docs = Sandbox.Documents(2, 1);
            string mruDir = Path.Combine(Sandbox.Config, "XDocBrowser.Tests");
            Directory.CreateDirectory(mruDir);
            // The file is written where the child, running as XDocBrowser.Tests, reads its recent
            // list, so docs[1] is expected as item 1.
            File.WriteAllLines(Path.Combine(mruDir, "MRUList.txt"), new[] { docs[1], docs[0] });

            Dictionary<string, string> s = RunProgram(true);

            Assert.False(s.ContainsKey("Message"), s.ContainsKey("Message") ? s["Message"] : "");
            // Menu texts are numbered in list order, as "1: path".
            Assert.Equal("1: " + docs[1] + "|2: " + docs[0], s["MRU"]);
            Assert.Equal("True", s["MRUEnabled"]);
            foreach (string key in new[] { "NextPage", "PrevPage", "NextDoc", "PrevDoc", "Reload", "ZoomIn", "List" })
            {
                Assert.True(s[key] == "False", key);
            }
        }

        [Fact]
        public void CommandLineWithPageIndex_ShowsThatPageAndTheFolder()
        {
            string[] docs = Sandbox.Documents(3, 1, 1);

            // The page index is counted from 0, so "1" shows "2 / 3". Docs lists the folder's
            // documents and is sorted before comparing because its order is not asserted.
            Dictionary<string, string> s = RunProgram(true, docs[0], "1");

            Assert.False(s.ContainsKey("Message"), s.ContainsKey("Message") ? s["Message"] : "");
            Assert.Equal(docs[0], s["Title"]);
            Assert.Equal("2 / 3", s["Pages"]);
            Assert.Equal(new[] { "doc0.xdc", "doc1.xdc", "doc2.xdc" }, s["Docs"].Split('|').OrderBy(n => n));
            Assert.StartsWith("1: " + docs[0], s["MRU"]);
        }

        [Fact]
        public void Licence_RefusedActivation_LoadFromCommandLineReportsNotLicensed()
        {
            string[] docs = Sandbox.Documents(2);

            // Licensing stays off in the child, so loading reports that it is not licensed and the
            // list stays empty. The two activation calls below must also be refused.
            Dictionary<string, string> s = RunProgram(false, docs[0]);

            Assert.Contains("not licensed", s["Message"]);
            Assert.Equal("", s["Docs"]);
            Assert.Equal("False", s["NextPage"]);
            Assert.False(new CscXDocLicensing().ActivateLicense("LICENSEE_PLACEHOLDER", "endless", "", 0));
            Assert.False(new CscImageLicensing().ActivateLicense("LICENSEE_PLACEHOLDER", "endless", "", 0));
        }

        [Fact]
        public void RecentMenu_OpensFirstPageAndAGoneFileGivesItsMessage()
        {
            string[] docs = Sandbox.Documents(3, 1);
            using (Browser b = new Browser())
            {
                // Opening shows the first page, the two files of the folder and the single field
                // row.
                Assert.Empty(b.OpenRecent(docs[0]));
                Assert.Equal("1 / 3", b.Pages);
                Assert.Equal(2, b.DocList.Items.Count);
                Assert.Equal(1, b.Fields.Rows.Count);

                // docs[1] is listed while it still exists and deleted afterwards, so the click
                // must report the path, drop the item and leave docs[0] open.
                b.Get<MRUManager>("m_oMRUManager").openItem(docs[1]);
                File.Delete(docs[1]);
                List<string> messages = b.ClickRecent(docs[1]);

                Assert.Contains(messages, m => m.Contains(docs[1]));
                Assert.DoesNotContain(b.Get<ToolStripMenuItem>("tsMRU").DropDownItems.Cast<ToolStripItem>(), i => i.Name == docs[1]);
                Assert.Equal(docs[0], b.Form.Text);

                // A listed document that fails to load leaves the recent menu working.
                string[] gone = Sandbox.Documents(1, 1);
                // After gone[0] is open, selecting the deleted gone[1] in the list throws out of
                // the selection. The next OpenRecent must still succeed.
                b.OpenRecent(gone[0]);
                File.Delete(gone[1]);
                Assert.Throws<FileNotFoundException>(() => b.DocList.SelectedIndex = b.DocList.Items.IndexOf("doc1.xdc"));
                Assert.Empty(b.OpenRecent(docs[0]));
                Assert.Equal(docs[0], b.Form.Text);
            }
        }

        [Fact]
        public void PagesAndDocuments_MoveAndEnableOnlyWhereTheyCan()
        {
            string[] docs = Sandbox.Documents(3, 1, 1);
            using (Browser b = new Browser())
            {
                b.OpenRecent(docs[0]);
                // The page buttons and menu items must follow the position within the three pages.
                Assert.False(b.Button("btnPreviousPage").Enabled);
                Assert.True(b.Button("btnNextPage").Enabled);
                b.Button("btnNextPage").PerformClick();
                Assert.Equal("2 / 3", b.Pages);
                Assert.True(b.Button("btnPreviousPage").Enabled && b.Button("btnNextPage").Enabled);
                b.Get<ToolStripMenuItem>("tsNextPage").PerformClick();
                Assert.Equal("3 / 3", b.Pages);
                Assert.False(b.Button("btnNextPage").Enabled || b.Get<ToolStripMenuItem>("tsNextPage").Enabled);
                b.Get<ToolStripMenuItem>("tsPreviousPage").PerformClick();
                Assert.Equal("2 / 3", b.Pages);

                // The list is in folder order, so the test relies only on indexes.
                b.DocList.SelectedIndex = 0;
                Assert.EndsWith((string)b.DocList.Items[0], b.Form.Text);
                Assert.False(b.Button("btnPrevDoc").Enabled || b.Get<ToolStripMenuItem>("tsPreviousDocument").Enabled);
                b.Button("btnNextDoc").PerformClick();
                Assert.Equal(1, b.DocList.SelectedIndex);
                Assert.EndsWith((string)b.DocList.Items[1], b.Form.Text);
                Assert.True(b.Button("btnPrevDoc").Enabled && b.Button("btnNextDoc").Enabled);
                b.Get<ToolStripMenuItem>("tsNextDocument").PerformClick();
                Assert.Equal(2, b.DocList.SelectedIndex);
                Assert.False(b.Button("btnNextDoc").Enabled || b.Get<ToolStripMenuItem>("tsNextDocument").Enabled);
                b.Get<ToolStripMenuItem>("tsPreviousDocument").PerformClick();
                Assert.Equal(1, b.DocList.SelectedIndex);
                // Moving to another document shows its first page, "1 / 3" if it is doc0.xdc and
                // "1 / 1" otherwise.
                Assert.Equal("1 / " + (b.DocList.Items[1].Equals("doc0.xdc") ? 3 : 1), b.Pages);
            }
        }

        [Fact]
        public void Zoom_StepsHoldRepeatsAndFitButtonsMatch()
        {
            string[] docs = Sandbox.Documents(1);
            using (Browser b = new Browser())
            {
                b.OpenRecent(docs[0]);
                double start = b.Viewer.Zoom;
                b.Button("btnZoomIn").PerformClick();
                // One zoom-in step multiplies Zoom by 1.25, and zooming out from the menu returns
                // to the start value, compared to 6 decimal places.
                Assert.Equal(start * 1.25, b.Viewer.Zoom, 6);
                Assert.False(b.Button("btnZoomBestFit").Checked || b.Button("btnZoomFitToWidth").Checked);
                b.Get<ToolStripMenuItem>("zoomOutToolStripMenuItem").PerformClick();
                Assert.Equal(start, b.Viewer.Zoom, 6);

                // Fit to width and best fit exclude each other.
                b.Button("btnZoomFitToWidth").PerformClick();
                Assert.True(b.Button("btnZoomFitToWidth").Checked);
                Assert.False(b.Button("btnZoomBestFit").Checked);
                b.Button("btnZoomBestFit").PerformClick();
                Assert.True(b.Button("btnZoomBestFit").Checked);
                Assert.False(b.Button("btnZoomFitToWidth").Checked);

                // Holding the zoom-in button down: after the hold delay the zoom repeats.
                ToolStrip strip = b.Get<ToolStrip>("toolStrip1");
                Rectangle r = b.Button("btnZoomIn").Bounds;
                // The mouse handlers are protected, so they are invoked by reflection. The move
                // comes first so the strip knows which item is under the pointer before the button
                // goes down.
                MethodInfo move = typeof(Control).GetMethod("OnMouseMove", BindingFlags.NonPublic | BindingFlags.Instance);
                MethodInfo down = typeof(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic | BindingFlags.Instance);
                MethodInfo up = typeof(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic | BindingFlags.Instance);
                MouseEventArgs e = new MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0);
                double before = b.Viewer.Zoom;
                move.Invoke(strip, new object[] { new MouseEventArgs(MouseButtons.None, 0, r.X + 5, r.Y + 5, 0) });
                down.Invoke(strip, new object[] { e });
                Stopwatch sw = Stopwatch.StartNew();
                // Messages are pumped for 1.2 seconds so the hold timers can tick.
                while (sw.ElapsedMilliseconds < 1200)
                {
                    Application.DoEvents();
                }
                up.Invoke(strip, new object[] { e });
                double held = b.Viewer.Zoom;
                // Growing by more than two steps shows that the zoom repeated beyond the single
                // click.
                Assert.True(held > before * 1.25 * 1.25, "zoom did not repeat: " + before + " -> " + held);
                sw.Restart();
                // After release, a further 400 ms of pumping must leave Zoom unchanged, so the
                // repeat has stopped.
                while (sw.ElapsedMilliseconds < 400)
                {
                    Application.DoEvents();
                }
                Assert.Equal(held, b.Viewer.Zoom);
            }
        }

        [Fact]
        public void TogglesEditSaveAndReload()
        {
            string[] docs = Sandbox.Documents(1);
            using (Browser b = new Browser())
            {
                b.OpenRecent(docs[0]);
                // (70,35) lies inside the field, so it is coloured while highlighting is on and
                // white once highlighting is off, while the annotation at (110,130) is still
                // drawn.
                Assert.NotEqual(Color.White.ToArgb(), b.PagePixel(70, 35).ToArgb());
                b.Button("btnHighlighting").PerformClick();
                Assert.False(b.Viewer.ShowHighlighting || b.Button("btnHighlighting").Checked);
                Assert.Equal(Color.White.ToArgb(), b.PagePixel(70, 35).ToArgb());
                Assert.NotEqual(Color.White.ToArgb(), b.PagePixel(110, 130).ToArgb());
                b.Button("btnAnnotations").PerformClick();
                Assert.False(b.Viewer.ShowAnnotations || b.Button("btnAnnotations").Checked);
                Assert.Equal(Color.White.ToArgb(), b.PagePixel(110, 130).ToArgb());

                b.Button("btnReadOnly").PerformClick();
                Assert.True(b.Viewer.ReadOnlyXDoc && b.Button("btnReadOnly").Checked);
                // Read-only mode locks the value column of the fields grid, and a second click
                // unlocks it.
                Assert.True(b.Fields.Columns[1].ReadOnly);
                b.Button("btnReadOnly").PerformClick();
                Assert.False(b.Fields.Columns[1].ReadOnly);

                Assert.False(b.Button("btnSave").Enabled);
                // Editing a cell marks the document changed and enables Save; saving writes the
                // new value to the file and disables Save again.
                b.Fields.Rows[0].Cells[1].Value = "99.00";
                Assert.True(b.Viewer.HasChanged && b.Button("btnSave").Enabled);
                b.Button("btnSave").PerformClick();
                Assert.Contains("Value=\"99.00\"", File.ReadAllText(docs[0]));
                Assert.False(b.Button("btnSave").Enabled);

                // An unsaved edit followed by Reload brings back the saved value and clears
                // HasChanged.
                b.Fields.Rows[0].Cells[1].Value = "1.00";
                b.Button("btnReload").PerformClick();
                Assert.Equal("99.00", b.Fields.Rows[0].Cells[1].Value);
                Assert.False(b.Viewer.HasChanged);
            }
        }

        [Fact]
        public void ClosingChangedDocumentAsksAndSettingsAndRecentListAreSaved()
        {
            string[] docs = Sandbox.Documents(1);
            using (Browser b = new Browser())
            {
                b.OpenRecent(docs[0]);
                b.Fields.Rows[0].Cells[1].Value = "7.00";

                // Cancel on the save question keeps the window and writes no settings file.
                List<string> asked = TestHost.Answering(DialogResult.Cancel, () => b.Form.Close());
                Assert.Contains(asked, m => m.Contains("Save before exit?"));
                Assert.False(b.Form.IsDisposed);
                Assert.False(File.Exists(Path.Combine(Sandbox.Config, "XDocBrowser", "Settings.xml")));

                // The bounds set before the confirmed close are saved and come back as the size of
                // the next window.
                b.Form.Bounds = new Rectangle(10, 20, 700, 500);
                TestHost.Answering(DialogResult.Yes, () => b.Form.Close());
                Assert.Contains("Value=\"7.00\"", File.ReadAllText(docs[0]));
            }
            // A fresh manager loads the saved list with the closed document first.
            MRUManager mru = new MRUManager(10);
            mru.LoadMRUList();
            Assert.Equal(docs[0], mru.GetItems()[0]);
            using (Browser again = new Browser())
            {
                Assert.Equal(new Size(700, 500), again.Form.Size);
            }
        }

        [Fact]
        public void HelpContentsAndAbout()
        {
            using (Browser b = new Browser())
            {
                List<string> help = TestHost.Answering(DialogResult.OK,
                    () => b.Get<ToolStripMenuItem>("contentsToolStripMenuItem").PerformClick());
                // No help root is registered, so Contents shows a message naming WebHelp and
                // HelpRootPath.
                Assert.Contains(help, m => m.Contains("WebHelp") && m.Contains("HelpRootPath"));

                List<string> about = TestHost.Answering(DialogResult.OK,
                    () => b.Get<ToolStripMenuItem>("aboutToolStripMenuItem").PerformClick());
                Assert.Contains(about, m => m.Contains("XDoc Browser"));
            }
        }

        [Fact]
        public void UpdateToolStripControls_SinglePageSingleDocumentAndReadOnlySetting()
        {
            string[] docs = Sandbox.Documents(1);
            // The settings file is written before the window exists, so ReadOnly applies from the
            // start and hides Save and the read-only button.
            Directory.CreateDirectory(Path.Combine(Sandbox.Config, "XDocBrowser"));
            File.WriteAllText(Path.Combine(Sandbox.Config, "XDocBrowser", "Settings.xml"),
                "<Settings ReadOnly=\"true\" Left=\"0\" Top=\"0\" Width=\"640\" Height=\"480\" />");
            using (Browser b = new Browser())
            {
                b.OpenRecent(docs[0]);
                Assert.Equal("1 / 1", b.Pages);
                foreach (string n in new[] { "btnNextPage", "btnPreviousPage", "btnNextDoc", "btnPrevDoc" })
                {
                    Assert.False(b.Button(n).Enabled, n);
                }
                Assert.False(b.DocList.Enabled);
                Assert.True(b.Button("btnReload").Enabled && b.Button("btnZoomIn").Enabled);
                Assert.False(b.Button("btnSave").Visible || b.Button("btnReadOnly").Visible);
                Assert.True(b.Viewer.ReadOnlyXDoc && b.Fields.Columns[1].ReadOnly);
                Assert.False(b.Get<ToolStripMenuItem>("saveStripMenuItem").Enabled);
            }
        }

        [Fact]
        public void MRUManager_KeepsNewestFirstUpToMaxAndDropsGoneFiles()
        {
            string[] docs = Sandbox.Documents(1, 1, 1, 1);
            // The manager keeps at most 3 entries, so after four opens the oldest is gone and the
            // newest comes first.
            MRUManager mru = new MRUManager(3);
            int changes = 0;
            mru.ListHasChanged += () => changes++;
            foreach (string d in docs)
            {
                mru.openItem(d);
            }
            Assert.Equal(new[] { docs[3], docs[2], docs[1] }, mru.GetItems());
            // Opening a listed file again moves it to the top without a duplicate.
            mru.openItem(docs[1]);
            Assert.Equal(new[] { docs[1], docs[3], docs[2] }, mru.GetItems());

            File.Delete(docs[3]);
            changes = 0;
            // Opening a deleted file throws, removes it from the list and raises ListHasChanged
            // exactly once.
            Assert.Throws<FileNotFoundException>(() => mru.openItem(docs[3]));
            Assert.Equal(new[] { docs[1], docs[2] }, mru.GetItems());
            Assert.Equal(1, changes);

            // Saving and loading into a new manager keeps the same entries in the same order.
            mru.SaveMRUList();
            MRUManager loaded = new MRUManager(3);
            loaded.LoadMRUList();
            Assert.Equal(new[] { docs[1], docs[2] }, loaded.GetItems());
        }
    }
}
