// Stand-in for the extraction engine (the recognition server of the product), which cannot be had
// here. It recognizes nothing; it works on the files of the task's batch folder (the directory of
// XFolderPath): documents are its *.xdc files, pages its image files (*.tif, *.tiff, *.png, *.jpg,
// *.bmp). Licence: ActivateLicense accepts no key; until a test calls LicenseForTest, every
// working call fails with a "not licensed" error.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;

using Galtarix.Mailroom.Shared.Action;
using Galtarix.Server.Scheduler.Interface;

namespace Galtarix.Server.Extraction
{
    public delegate void ProcessedPagesEventHandler(int processedPageCount);

    public class ExtractionServer
    {
        private static readonly string[] PageExtensions = { ".tif", ".tiff", ".png", ".jpg", ".bmp" };
        private static bool _licensedByTest;

        public event ProcessedPagesEventHandler ProcessedPages;

        public TaskMetrics Metrics { get; set; }

        public bool Licensed { get; private set; }

        public string KnowledgeBaseLicense { get; private set; }

        public int MaximumRecognitionProcesses { get; private set; }

        public bool HighAvailability { get; private set; }

        public int HAMaxRetrySeconds { get; private set; }

        public int HAMilliSecondsBetweenTries { get; private set; }

        /// <summary>
        /// The project the last working call loaded; DeinitializeProject unloads it.
        /// </summary>
        public string LoadedProject { get; private set; }

        /// <summary>
        /// Only a test calls this: every engine made afterwards in this process counts as licensed.
        /// </summary>
        public static void LicenseForTest(bool licensed)
        {
            _licensedByTest = licensed;
        }

        public ExtractionServer()
        {
            Licensed = _licensedByTest;
        }

        /// <summary>
        /// The stand-in has no valid key: activation is always refused.
        /// </summary>
        public bool ActivateLicense(string imageCode, string xdocCode, string projectCode, string recognizerCode)
        {
            return false;
        }

        public void AssignLicenseStringToProject(string licenseString)
        {
            KnowledgeBaseLicense = licenseString;
        }

        public void SetMaximumRecognitionProcesses(int count)
        {
            if (count < 1)
            {
                throw new ArgumentOutOfRangeException("count", count, "At least one recognition process is needed.");
            }
            MaximumRecognitionProcesses = count;
        }

        public void SupportHighAvailability(bool support, int maxRetrySeconds, int milliSecondsBetweenTries)
        {
            HighAvailability = support;
            HAMaxRetrySeconds = maxRetrySeconds;
            HAMilliSecondsBetweenTries = milliSecondsBetweenTries;
        }

        public ModifiedInfo FireBatchOpen(SchedulerTask task, out List<ActionItem> actionItems)
        {
            return RunBatchScript(task, "BatchOpen", out actionItems);
        }

        public ModifiedInfo ProcessFolder(SchedulerTask task, out List<ActionItem> actionItems)
        {
            var info = RunBatchScript(task, "Foldering", out actionItems);
            // Foldering puts the documents into the folder: batch and folder change when there are any.
            info.BatchStructureModified = actionItems.Count > 0;
            info.FolderFieldsModified = actionItems.Count > 0;
            info.DocumentFieldsModified = false;
            return info;
        }

        public ModifiedInfo FireBatchClose(SchedulerTask task, out List<ActionItem> actionItems)
        {
            return RunBatchScript(task, "BatchClose", out actionItems);
        }

        /// <summary>
        /// Separation needs the document named by GlobalDocumentID in the folder.
        /// </summary>
        public void SeparateDocument(SchedulerTask task)
        {
            Load(task);
            FindDocument(task);
        }

        public void ProcessFolderDocument(SchedulerTask task, bool emptyActivationCodes)
        {
            Load(task);
            var pages = PageFiles(task).Length;
            if (pages > 0 && ProcessedPages != null)
            {
                ProcessedPages(pages);
            }
        }

        /// <summary>
        /// Copies the folder's documents into the online-learning folder.
        /// </summary>
        public void OnlineLearning(SchedulerTask task)
        {
            Load(task);
            if (string.IsNullOrEmpty(task.OnlineLearningPath))
            {
                throw new ArgumentException("No online-learning folder given.");
            }
            Directory.CreateDirectory(task.OnlineLearningPath);
            foreach (var document in DocumentFiles(task))
            {
                File.Copy(document, Path.Combine(task.OnlineLearningPath, Path.GetFileName(document)), true);
            }
        }

        /// <summary>
        /// Writes a PDF with one blank page per page file of the folder to the file named by Data.
        /// </summary>
        public void GeneratePdf(SchedulerTask task)
        {
            Load(task);
            if (string.IsNullOrEmpty(task.Data))
            {
                throw new ArgumentException("No PDF file name given.");
            }
            var pageCount = Math.Max(1, PageFiles(task).Length);
            var objects = new List<string>
            {
                "<< /Type /Catalog /Pages 2 0 R >>",
                "<< /Type /Pages /Kids [" + string.Join(" ", Enumerable.Range(0, pageCount).Select(i => (i + 3) + " 0 R")) + "] /Count " + pageCount + " >>"
            };
            objects.AddRange(Enumerable.Repeat("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] >>", pageCount));

            var pdf = new StringBuilder("%PDF-1.4\n");
            var offsets = new List<int>();
            for (var i = 0; i < objects.Count; i++)
            {
                offsets.Add(pdf.Length);
                pdf.AppendFormat("{0} 0 obj\n{1}\nendobj\n", i + 1, objects[i]);
            }
            var xref = pdf.Length;
            pdf.AppendFormat("xref\n0 {0}\n0000000000 65535 f \n", objects.Count + 1);
            foreach (var offset in offsets)
            {
                pdf.AppendFormat("{0:D10} 00000 n \n", offset);
            }
            pdf.AppendFormat("trailer\n<< /Size {0} /Root 1 0 R >>\nstartxref\n{1}\n%%EOF\n", objects.Count + 1, xref);
            File.WriteAllText(task.Data, pdf.ToString(), Encoding.ASCII);
        }

        /// <summary>
        /// The rows of DbData with a cell that contains Data (ignoring case), at most MaxResultRows.
        /// </summary>
        public List<string[]> FuzzySearch(SchedulerTask task)
        {
            Load(task);
            return task.DbData
                .Where(row => row.Any(cell => cell != null && cell.IndexOf(task.Data ?? string.Empty, StringComparison.OrdinalIgnoreCase) >= 0))
                .Take(task.MaxResultRows)
                .ToList();
        }

        public void DeinitializeProject()
        {
            LoadedProject = null;
        }

        public void Deinitialize()
        {
            LoadedProject = null;
            Licensed = false;
        }

        private ModifiedInfo RunBatchScript(SchedulerTask task, string action, out List<ActionItem> actionItems)
        {
            Load(task);
            actionItems = DocumentFiles(task).Select(document => new ActionItem(action, document)).ToList();
            return new ModifiedInfo { DocumentFieldsModified = actionItems.Count > 0 };
        }

        private void Load(SchedulerTask task)
        {
            if (!Licensed)
            {
                throw new InvalidOperationException("The extraction engine is not licensed.");
            }
            LoadedProject = task.ProjectPath;
        }

        private static string FolderOf(SchedulerTask task)
        {
            return Path.GetDirectoryName(task.XFolderPath);
        }

        private static string[] DocumentFiles(SchedulerTask task)
        {
            return Directory.GetFiles(FolderOf(task), "*.xdc").OrderBy(f => f, StringComparer.Ordinal).ToArray();
        }

        private static string[] PageFiles(SchedulerTask task)
        {
            return Directory.GetFiles(FolderOf(task))
                .Where(f => PageExtensions.Contains(Path.GetExtension(f).ToLowerInvariant()))
                .ToArray();
        }

        private static string FindDocument(SchedulerTask task)
        {
            var document = Path.Combine(FolderOf(task), task.GlobalDocumentID + ".xdc");
            if (!File.Exists(document))
            {
                throw new FileNotFoundException("Document " + task.GlobalDocumentID + " is not in the folder.", document);
            }
            return document;
        }
    }
}
