/*
 * Shows offline instructions in a rich text box, prints them, and creates the host ID file the
 * instructions refer to. The constructor picks download instructions when App.GetRoutingCode() is
 * "DWN" and install instructions otherwise, and builds a matching FlowDocument with the sign-in
 * link and order key. Printing copies that document through a XAML stream into a new FlowDocument
 * and fits it to the chosen printer's page. Generating the host ID file opens Explorer on the
 * file, enables printing of the install instructions, and disables further generation.
 */
using System;
using System.IO;
using System.Printing;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Documents;
using System.Windows.Xps;

namespace WebULMConfig
{
    public partial class Offline : Page
    {
        public Offline()
        {            
            InitializeComponent();

            // "DWN" shows steps for downloading the software; any other code shows steps for
            // uploading the host ID and installing the returned .lic file.
            if (App.GetRoutingCode() == "DWN")
            {
                DownloadInstructionsBanner.Visibility = Visibility.Visible;
                DownloadInstructionsStack.Visibility = Visibility.Visible;
                InstallInstructionsBanner.Visibility = Visibility.Collapsed;
                InstallInstructionsStack.Visibility = Visibility.Collapsed;

                FlowDocument flowDoc = new FlowDocument();
                flowDoc.Blocks.Add(new Paragraph(new Run("From any computer with an internet connection navigate to")));
                Hyperlink _hl = new Hyperlink(new Run(App.CustomerLoginWebsiteAddress));
                // The Uri constructor throws if CustomerLoginWebsiteAddress is not an absolute
                // address.
                _hl.NavigateUri = new Uri(App.CustomerLoginWebsiteAddress, UriKind.Absolute);
                flowDoc.Blocks.Add(new Paragraph(_hl));
               
                flowDoc.Blocks.Add(new Paragraph(new Run("then sign in and enter your Order Key:")));
                flowDoc.Blocks.Add(new Paragraph(new Run(App.Globals.LastUserClientKey)));
                flowDoc.Blocks.Add(new Paragraph(new Run("to download software for your order.")));
                this.RichText.Document = flowDoc;
            }
            else
            {
                DownloadInstructionsBanner.Visibility = Visibility.Collapsed;
                DownloadInstructionsStack.Visibility = Visibility.Collapsed;
                InstallInstructionsBanner.Visibility = Visibility.Visible;
                InstallInstructionsStack.Visibility = Visibility.Visible;

                FlowDocument flowDoc = new FlowDocument();
                flowDoc.Blocks.Add(new Paragraph(new Run("From any computer with an internet connection navigate to")));

                Hyperlink _hl = new Hyperlink(new Run(App.CustomerLoginWebsiteAddress));
                _hl.NavigateUri = new Uri(App.CustomerLoginWebsiteAddress, UriKind.Absolute);
                flowDoc.Blocks.Add(new Paragraph(_hl));

                flowDoc.Blocks.Add(new Paragraph(new Run("then sign in and enter your Order Key:")));
                flowDoc.Blocks.Add(new Paragraph(new Run(App.Globals.LastUserClientKey)));
                flowDoc.Blocks.Add(new Paragraph(new Run("and upload a copy of your 'license.hostid' file (use the 'Generate HostID...' button at left to locate that file).")));
                flowDoc.Blocks.Add(new Paragraph(new Run("Download the resulting '.lic' file, copy it to this workstation and then double-click it to install the licenses.")));
                this.RichText.Document = flowDoc;
            }

            this.Loaded += new RoutedEventHandler(Offline_Loaded);
        }

        private void Offline_Loaded(object sender, RoutedEventArgs e)
        {
            // Clears any message left by an earlier page.
            App.Globals.InfoMessage = String.Empty;
        }

        private void PrintRichTextBox(PrintQueue pq)
        {
             try
            {
                // Get the rich text data out of the RichTextBox.
                TextRange oRange = new TextRange(this.RichText.Document.ContentStart, this.RichText.Document.ContentEnd);
                MemoryStream oStream = new System.IO.MemoryStream();
                oRange.Save(oStream, DataFormats.Xaml);
                // The stream must be rewound before Load reads it.
                oStream.Seek(0, SeekOrigin.Begin);

                // Create a FlowDocument to send to printer.
                FlowDocument oToPrint = new FlowDocument();
                TextRange oRange2 = new TextRange(oToPrint.ContentStart, oToPrint.ContentEnd);
                oRange2.Load(oStream, DataFormats.Xaml);

                // Do the printing.
                XpsDocumentWriter xpsWriter = PrintQueue.CreateXpsDocumentWriter(pq);
                // Without a writer or imageable area, nothing is printed and no message is shown.
                PageImageableArea ia = pq.GetPrintCapabilities().PageImageableArea;
                PrintTicket _pt = pq.UserPrintTicket;
                if (xpsWriter != null && ia != null)
                {
                    DocumentPaginator _dp = ((IDocumentPaginatorSource)oToPrint).DocumentPaginator;
                    _dp.PageSize = new Size(_pt.PageMediaSize.Width.Value, _pt.PageMediaSize.Height.Value);
                    Thickness _padding = oToPrint.PagePadding;
                    // Each margin is at least the unprintable edge; for example, page width 816
                    // with origin 48 and extent 720 gives a right margin of at least 816 - 768 =
                    // 48.
                    oToPrint.PagePadding = new Thickness(Math.Max(ia.OriginWidth, _padding.Left),
                                                         Math.Max(ia.OriginHeight, _padding.Top),
                                                         Math.Max(_pt.PageMediaSize.Width.Value - (ia.OriginWidth + ia.ExtentWidth), _padding.Right),
                                                         Math.Max(_pt.PageMediaSize.Height.Value - (ia.OriginHeight + ia.ExtentHeight), _padding.Bottom));
                    // An infinite column width keeps the text in one column across the page width.
                    oToPrint.ColumnWidth = double.PositiveInfinity;
                    xpsWriter.Write(_dp);
                }
            }
            catch (Exception _e)
            {
                MessageBox.Show("Printing failed due to " + _e.Message);
            }
        }

        private void PrintButton_Click(object sender, RoutedEventArgs e)
        {
            System.Windows.Controls.PrintDialog myDialog = new System.Windows.Controls.PrintDialog();
            // ShowDialog returns a nullable bool, so only an explicit OK prints.
            if (myDialog.ShowDialog() == true)
            {
                PrintRichTextBox(myDialog.PrintQueue);
            }

        }

        private void GenerateButton_Click(object sender, RoutedEventArgs e)
        {
            if (App.GenerateHostIDFile((bool)GenerateForDongleCheck.IsChecked))
            {
                // The path is the directory string plus the file name, so SimStationDirectory must
                // end with a separator; "/select," makes Explorer highlight the file.
                String arg = "/select, \"" + App.SimStationDirectory + "license.hostid\"";
                try
                {
                    System.Diagnostics.Process.Start("explorer.exe", arg);
                }
                catch (Exception _e)
                {
                    // A failure to start Explorer is only reported; the buttons below still change
                    // state.
                    App.Globals.InfoMessage = _e.Message;
                }

                PrintInstallInstructionsButton.IsEnabled = true;

                // Generation runs once per page; both the button and the checkbox are disabled
                // after success.
                GenerateButton.IsEnabled = GenerateForDongleCheck.IsEnabled = false;              
            }
        }

        private void GenerateForDongleCheck_Click(object sender, RoutedEventArgs e)
        {
            // The dongle image is fully visible when the box is checked and half transparent when
            // it is not.
            DongleImage.Opacity = ((bool)GenerateForDongleCheck.IsChecked) ? 1.0 : 0.5;
        }
    }
}
