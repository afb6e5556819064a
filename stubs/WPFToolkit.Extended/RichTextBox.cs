// Stand-in for the extended WPF toolkit's RichTextBox (assembly WPFToolkit.Extended):
// a WPF RichTextBox whose Text property reads and writes the document as XAML.
using System.IO;
using System.Text;
using System.Windows;
using System.Windows.Documents;

namespace Microsoft.Windows.Controls
{
    public class RichTextBox : System.Windows.Controls.RichTextBox
    {
        public string Text
        {
            get
            {
                TextRange range = new TextRange(Document.ContentStart, Document.ContentEnd);
                using (MemoryStream stream = new MemoryStream())
                {
                    range.Save(stream, DataFormats.Xaml);
                    return Encoding.UTF8.GetString(stream.ToArray());
                }
            }
            set
            {
                TextRange range = new TextRange(Document.ContentStart, Document.ContentEnd);
                using (MemoryStream stream = new MemoryStream(Encoding.UTF8.GetBytes(value ?? string.Empty)))
                {
                    range.Load(stream, DataFormats.Xaml);
                }
            }
        }
    }
}
