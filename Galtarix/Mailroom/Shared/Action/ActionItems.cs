/*
 * Keeps a list of action items and writes it, in list order, as one XML file. The file has an
 * ActionItems root with one ActionItem element per entry, and each element carries its Action and
 * Target as attributes.
 */
using System.Collections.Generic;
using System.Text;
using System.Xml;

namespace Galtarix.Mailroom.Shared.Action
{
    /// <summary>
    /// A list of action items that can be saved as a plain XML tracking file.
    /// </summary>
    public class ActionItems : List<ActionItem>
    {
        public ActionItems(IEnumerable<ActionItem> items) : base(items)
        {
        }

        public void Save(string fileName)
        {
            // UTF8Encoding(false) writes no byte-order mark, and Indent puts each element on its
            // own line.
            var settings = new XmlWriterSettings { Indent = true, Encoding = new UTF8Encoding(false) };
            using (var writer = XmlWriter.Create(fileName, settings))
            {
                writer.WriteStartElement("ActionItems");
                foreach (var item in this)
                {
                    writer.WriteStartElement("ActionItem");
                    writer.WriteAttributeString("Action", item.Action);
                    writer.WriteAttributeString("Target", item.Target);
                    writer.WriteEndElement();
                }
                writer.WriteEndElement();
            }
        }
    }
}
