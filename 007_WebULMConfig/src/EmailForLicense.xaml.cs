/*
 * Sends a license request for the current client key by e-mail, with a manual fallback. First the
 * host ID file is generated, and the routing and customer addresses are looked up. Then a quoted
 * argument string goes to MailTo.exe, and the page blocks until that process exits. If the process
 * cannot start or exits nonzero, a FlowDocument of step-by-step instructions is built in the rich
 * text box. It holds a mailto link, the subject line and a link that opens Explorer on the host ID
 * file. The printing path copies that document through a XAML round trip and paginates the copy to
 * the chosen printer's page and printable area. The send button is enabled only by picking a
 * new-install or move-install radio button.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Documents;
using System.Windows.Ink;
using System.Windows.Media.Animation;
using System.Windows.Xps;
using System.Windows.Xps.Packaging;
using System.Diagnostics;
using System.Printing;
using System.IO;

namespace WebULMConfig
{
    public partial class EmailForLicense : Page
    {
        public EmailForLicense()
        {
            InitializeComponent();
            // The failure banner, print button and instruction area stay hidden until a send
            // attempt fails.
            EmailFailedBanner.Visibility = PrintEmailInstructionsButton.Visibility = EmailInstructionsRichText.Visibility = Visibility.Hidden;
            ClientKeyRun.Text = App.Globals.LastUserClientKey;

            string ClientType = App.GetRoutingCode();
            // Routing codes starting with "EV" require customer info; without it the page
            // navigates back and returns before the Loaded handler is attached.
            if (ClientType.StartsWith("EV"))
            {
                if (App.CustomerInfo == null || App.CustomerInfo.Length == 0)
                {
                    App.GoBack();
                    return;
                }
            }

            Loaded += EmailForLicense_Loaded;
        }

        void EmailForLicense_Loaded(object sender, RoutedEventArgs e)
        {
            // Both radio buttons are cleared whenever the page loads, so the user must pick one
            // again; InstallRadio_Click is what enables the send button.
            NewInstallRadio.IsChecked = MoveInstallRadio.IsChecked = false;
        }

        private static string RemoveQuotes(string value)
        {
            // Strips every double quote so a value cannot close the quoted arguments built for
            // MailTo.exe early; for example a"b becomes ab, and null is returned unchanged.
            return value == null ? value : value.Replace("\"", string.Empty);
        }

        private void EmailForLicenseButton_Click(object sender, RoutedEventArgs e)
        {
            // Nothing further happens if the host ID file cannot be generated; the dongle checkbox
            // decides which kind of file is requested.
            if (App.GenerateHostIDFile((bool)GenerateForDongleCheck.IsChecked))
            {
                bool bRetVal = false;
                string strRoutingAddress;
                string strCustomerAddress;
                if (App.GetEmailAddresses(App.GetRoutingCode(), out strRoutingAddress, out strCustomerAddress))
                {
                    // With routing address R, customer address C, key K and directory D, the
                    // arguments become "R" "ULM License Request: K" "K" "/cc:C" "Dlicense.hostid",
                    // where the /cc argument is present only when C is non-empty.
                    string cmdString = "\"" + RemoveQuotes(strRoutingAddress) + "\"";
                    // The chosen radio button selects the subject prefix; if neither is checked
                    // the plain "ULM License Request" prefix is used.
                    if ((bool) NewInstallRadio.IsChecked)
                    {
                        cmdString += " \"ULM License New Request: ";
                    }
                    else if ((bool)MoveInstallRadio.IsChecked)
                    {
                        cmdString += " \"ULM License Move Request: ";
                    }
                    else
                    {
                        cmdString += " \"ULM License Request: ";
                    }
                    cmdString += RemoveQuotes(App.Globals.LastUserClientKey);
                    cmdString += "\" \"";
                    cmdString += RemoveQuotes(App.Globals.LastUserClientKey);
                    if (strCustomerAddress != string.Empty)
                    {
                        // Both email addresses
                        cmdString += "\" \"/cc:";
                        cmdString += RemoveQuotes(strCustomerAddress);
                    }
                    cmdString += "\" \"";
                    // The directory is joined to the file name with no separator added, so
                    // SimStationDirectory must already end with one.
                    cmdString += App.SimStationDirectory;
                    cmdString += "license.hostid\"";

                    Process tmpProcess = null;
                    try
                    {
                        // If Start throws, the message goes to InfoMessage and tmpProcess stays
                        // null, so the MessageBox branch below also runs.
                        tmpProcess = Process.Start(new System.Diagnostics.ProcessStartInfo(App.SimStationExecutablesDirectory + "MailTo.exe", cmdString) { CreateNoWindow = true, UseShellExecute = false, Verb = "runas" });
                    }
                    catch (Exception Ex)
                    {
                        App.Globals.InfoMessage = Ex.Message;
                    }

                    if (tmpProcess != null)
                    {
                        // WaitForExit blocks the UI thread until MailTo.exe finishes; only exit
                        // code 0 counts as sent.
                        tmpProcess.WaitForExit();
                        if (tmpProcess.ExitCode == 0)
                        {
                            bRetVal = true;
                        }
                        else
                        {
                            bRetVal = false;
                        }
                    }
                    else
                    {
                        MessageBox.Show("Could not run MailTo.exe. Please contact Support" + App.GetSupportEmailAddress(App.GetRoutingCode()) + ".");
                        bRetVal = false;
                    }

                    // After any attempt, success or failure, the send button and dongle checkbox
                    // are disabled, so this page instance cannot send a second request.
                    EmailForLicenseButton.IsEnabled = GenerateForDongleCheck.IsEnabled = false;
                    // show that the email was sent
                    if (bRetVal)
                    {
                        App.Globals.InfoMessage = "License request sent successfully.";
                    }
                    else
                    {
                        string strClientKey = App.Globals.LastUserClientKey;
                        // The " (internal)" marker is added only to the subject shown in the
                        // manual instructions, not to the MailTo.exe arguments.
                        if (App.IsInternalClientKey(strClientKey))
                        {
                            strClientKey += " (internal)";
                        }

                        FlowDocument mcFlowDoc = new FlowDocument();

                        mcFlowDoc.Blocks.Add(new Paragraph(new Run("To send this request manually, email it to:")));
                        string strSubject = "   ULM License Request: " + strClientKey;
                        Hyperlink emailLink = new Hyperlink(new Run(strRoutingAddress));
                        // The cc part of the mailto query is added only when a customer address
                        // exists; the subject text is put into the URI as built.
                        emailLink.NavigateUri = new Uri("mailto:"+strRoutingAddress+"?subject="+strSubject + (strCustomerAddress.Length > 0 ? "&cc=" + strCustomerAddress : string.Empty), UriKind.Absolute);
                        mcFlowDoc.Blocks.Add(new Paragraph(emailLink));
                        if (strCustomerAddress != null && strCustomerAddress.Length > 0)
                        {
                            mcFlowDoc.Blocks.Add(new Paragraph(new Run("and CC: " + strCustomerAddress)));
                        }
                        mcFlowDoc.Blocks.Add(new Paragraph(new Run("with the following subject line:")));
                        mcFlowDoc.Blocks.Add(new Paragraph(new Run("   ULM License Request: " + strClientKey)));
                        mcFlowDoc.Blocks.Add(new Paragraph(new Run("and attach the file:")));
                        string strFileToSend = App.SimStationDirectory + "license.hostid";
                        Hyperlink fileLink = new Hyperlink(new Run(strFileToSend));
                        // Clicking the file path runs Explorer with /select, which opens the
                        // folder with license.hostid highlighted; a launch failure is reported
                        // through InfoMessage.
                        fileLink.Click += (s, oe) => {
                            string argument = "/select, \"" + App.SimStationDirectory + "license.hostid\"";
                            try
                            {
                                Process.Start("explorer.exe", argument);
                            }
                            catch (Exception Ex)
                            {
                                App.Globals.InfoMessage = Ex.Message;
                            }
                        };
                        mcFlowDoc.Blocks.Add(new Paragraph(fileLink));

                        RichText.Document = mcFlowDoc;
                        // IsDocumentEnabled lets the hyperlinks inside the RichTextBox respond to
                        // clicks instead of being edited as text.
                        RichText.IsDocumentEnabled = true;
                        EmailFailedBanner.Visibility = PrintEmailInstructionsButton.Visibility = EmailInstructionsRichText.Visibility = Visibility.Visible;
                    }
                }
                else
                {
                    MessageBox.Show("Failed to determine email address. Please contact Support" + App.GetSupportEmailAddress(App.GetRoutingCode()) + ".");
                }
            }
        }

        private void GenerateForDongleCheck_Click(object sender, RoutedEventArgs e)
        {
            // The dongle image is full opacity when the checkbox is checked and half opacity
            // otherwise.
            DongleImage.Opacity = ((bool)GenerateForDongleCheck.IsChecked) ? 1.0 : 0.50;
        }
        private void PrintRichTextBox(System.Printing.PrintQueue pq)
        {
            try
            {
                // take copy of document for printing
                TextRange documentRange = new TextRange(RichText.Document.ContentStart, RichText.Document.ContentEnd);

                MemoryStream stream = new MemoryStream();
                documentRange.Save(stream, DataFormats.Xaml);
                stream.Position = 0;

                FlowDocument newFlowDocument = new FlowDocument();

                TextRange newDocRange = new TextRange(newFlowDocument.ContentStart, newFlowDocument.ContentEnd);
                newDocRange.Load(stream, DataFormats.Xaml);

                XpsDocumentWriter dw = PrintQueue.CreateXpsDocumentWriter(pq);
                PageImageableArea pia = pq.GetPrintCapabilities().PageImageableArea;
                PrintTicket usrpt = pq.UserPrintTicket;

                // If the printer gives no writer or no imageable area, nothing is printed and no
                // message is shown.
                if (dw != null && pia != null)
                {
                    DocumentPaginator paginator = ((IDocumentPaginatorSource)newFlowDocument).DocumentPaginator;
                    // The page size comes from the user's print ticket media size, in WPF
                    // device-independent units.
                    paginator.PageSize = new Size((double)usrpt.PageMediaSize.Width, (double)usrpt.PageMediaSize.Height);
                    Thickness t = newFlowDocument.PagePadding;
                    // Each side of the padding is the larger of the document's existing padding
                    // and the printer's unprintable margin. For example, a width of 816 with
                    // origin 24 and extent 768 gives a right margin of 816 - (24 + 768) = 24.
                    newFlowDocument.PagePadding = new Thickness(Math.Max(pia.OriginWidth, t.Left), Math.Max(pia.OriginHeight, t.Top), Math.Max((double)usrpt.PageMediaSize.Width - (pia.OriginWidth + pia.ExtentWidth), t.Right), Math.Max((double)usrpt.PageMediaSize.Height - (pia.OriginHeight + pia.ExtentHeight), t.Bottom));
                    // An infinite column width keeps the text in a single column across the page
                    // instead of letting the FlowDocument split it into several.
                    newFlowDocument.ColumnWidth = double.PositiveInfinity;
                    dw.Write(paginator);
                }
            }
            catch (Exception Ex)
            {
                MessageBox.Show("Printing failed due to " + Ex.Message);
            }
        }
        private void PrintEmailInstructionsButton_Click(object sender, RoutedEventArgs e)
        {
            System.Windows.Controls.PrintDialog tmpPrintDialog = new System.Windows.Controls.PrintDialog();
            // ShowDialog returns a nullable bool; a null result is treated like Cancel and nothing
            // prints.
            if (tmpPrintDialog.ShowDialog().GetValueOrDefault())
            {
                PrintRichTextBox(tmpPrintDialog.PrintQueue);
            }
        }
        private void AppExitButton_Click(object sender, RoutedEventArgs e)
        {
            App.Current.Shutdown();
        }
        private void InstallRadio_Click(object sender, RoutedEventArgs e)
        {
            // Either radio button enables sending; both share this handler.
            EmailForLicenseButton.IsEnabled = true;
        }
    }
}
