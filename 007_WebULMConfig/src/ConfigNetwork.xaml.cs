/*
 * A WPF page for building an ordered list of alternate host names and handing it to
 * SetAlternateHosts.exe. On load, the list is seeded from alternatehosts.lst in
 * App.SimStationDirectory. The user then adds, removes and reorders entries, with typed input
 * limited to letters, digits and a fixed set of punctuation. Add, Remove, Up and Down set the
 * buttons' enabled state directly, and listBoxServers_SelectionChanged recomputes Up, Down and
 * Remove from the selection's position. Finish joins the entries into one quoted, space-separated
 * argument and runs the executable with the "runas" verb, which asks Windows for elevation.
 */
using System.Windows;
using System.Windows.Controls;
using System.IO;
using System;
using System.Diagnostics;
using System.Windows.Input;

namespace WebULMConfig
{
    /// <summary>
    /// Interaction logic for ConfigNetwork.xaml
    /// </summary>
    public partial class ConfigNetwork : Page
    {
        /// <summary>
        /// The file is read in the Loaded handler, after InitializeComponent has created
        /// listBoxServers and textBoxServer.
        /// </summary>
        public ConfigNetwork()
        {
            InitializeComponent();
            Loaded += new RoutedEventHandler(ConfigNetwork_Loaded);
        }

        private void ConfigNetwork_Loaded(object sender, RoutedEventArgs e)
        {
            // The file name is appended with no separator, so App.SimStationDirectory must already
            // end with one.
            if (File.Exists(App.SimStationDirectory + "alternatehosts.lst"))
            {
                try
                {
                    String s;
                    System.IO.StreamReader sr = new System.IO.StreamReader(App.SimStationDirectory + "alternatehosts.lst");
                    s = sr.ReadLine();
                    // Each line becomes one item, including blank lines, and the duplicate check
                    // in addServerName is not applied here.
                    while (s != null)
                    {
                        listBoxServers.Items.Add(s);
                        s = sr.ReadLine();
                    }
                    sr.Close();
                }
                catch (IOException)
                {
                    MessageBox.Show("Unable to open file.", "File Error", MessageBoxButton.OK, MessageBoxImage.Error);
                }
            }
            textBoxServer.Focus();
        }        

        private void buttonFinish_Click(object sender, RoutedEventArgs e)
        {
            // For the items "a" and "b" this builds "a b " with the quotes included, so the
            // executable receives a single argument with a trailing space. An empty list gives
            // just the two quote characters.
            String sArgs = "\"";

            foreach (String s in listBoxServers.Items)
            {
                sArgs += s + " ";
            }
            sArgs += "\"";

            var setAlternateHostsExe = App.SimStationExecutablesDirectory + @"SetAlternateHosts.exe";

            if (!File.Exists(setAlternateHostsExe))
            {
                MessageBox.Show("Unable to run SetAlternateHosts.exe. Please contact Support" + App.GetSupportEmailAddress(App.GetRoutingCode()) + ".",
                                "AlternateHosts.lst", MessageBoxButton.OK, MessageBoxImage.Error);
                return;
            }

            Process p = null;
            // If Process.Start throws, for example when the elevation prompt is declined, the
            // message is kept in App.Globals.InfoMessage and p stays null. The user then sees the
            // same error box as when no process was started.
            try
            {
                p = Process.Start(new ProcessStartInfo(setAlternateHostsExe, sArgs) { CreateNoWindow = true, WindowStyle = ProcessWindowStyle.Hidden, UseShellExecute = true, Verb = "runas" });
            }
            catch (Exception ex)
            {
                App.Globals.InfoMessage = ex.Message;
            }

            if (p == null)
            {
                MessageBox.Show("Unable to run SetAlternateHosts.exe. Please contact Support" + App.GetSupportEmailAddress(App.GetRoutingCode()) + ".",
                                "AlternateHosts.lst", MessageBoxButton.OK, MessageBoxImage.Error);
                return;
            }
            else
            {
                // This blocks the UI thread until the elevated process exits, so the page is
                // unresponsive while it runs.
                p.WaitForExit();

                var exitCode = p.ExitCode;

                // Only exit code 1 counts as failure; every other exit code takes the success
                // path.
                if (exitCode == 1)
                {
                    MessageBox.Show("Unable to set license server information.\n\nPlease contact Support" + App.GetSupportEmailAddress(App.GetRoutingCode()) + ".",
                                    "AlternateHosts.lst", MessageBoxButton.OK, MessageBoxImage.Error);
                    return;
                }

                // Finish stays disabled until Add, Remove, Up or Down changes the list and enables
                // it again.
                buttonFinish.IsEnabled = false;                
            }
        }

        private void buttonAdd_Click(object sender, RoutedEventArgs e)
        {
            addServerName();
        }

        /// <summary>
        /// Shared by the Add button and the Enter key. The duplicate test uses exact,
        /// case-sensitive string equality, and a duplicate clears the text box rather than keeping
        /// it for editing.
        /// </summary>
        private void addServerName()
        {
            if (textBoxServer.Text.Length == 0)
            {
                return;
            }

            if (listBoxServers.Items.Count > 0)
            {
                String newItem = textBoxServer.Text;

                foreach (String s in listBoxServers.Items)
                {
                    if (s == newItem)
                    {
                        MessageBox.Show("This item already exists in the list", "AlternateHosts.lst", MessageBoxButton.OK, MessageBoxImage.Error);
                        textBoxServer.Text = string.Empty;
                        textBoxServer.Focus();
                        return;
                    }
                }
            }

            listBoxServers.Items.Add(textBoxServer.Text);
            // The new item is selected, which also raises listBoxServers_SelectionChanged and
            // recomputes the same buttons.
            listBoxServers.SelectedIndex = listBoxServers.Items.Count - 1;
            textBoxServer.Text = "";
            buttonRemove.IsEnabled = true;
            buttonFinish.IsEnabled = true;
            // The new item is last, so it cannot move down; it can move up only when another item
            // sits above it.
            buttonDown.IsEnabled = false;
            if (listBoxServers.Items.Count > 1)
            {
                buttonUp.IsEnabled = true;
            }
            else
            {
                buttonUp.IsEnabled = false;
            }
            textBoxServer.Focus();
        }

        private void buttonRemove_Click(object sender, RoutedEventArgs e)
        {
            removeItem();
            textBoxServer.Focus();
        }

        /// <summary>
        /// Shared by the Remove button and the Delete key. After RemoveAt, count is the new length,
        /// so i == count means the removed item was the last one.
        /// </summary>
        private void removeItem()
        {
            if (listBoxServers.SelectedIndex != -1)
            {
                int i = listBoxServers.SelectedIndex;

                listBoxServers.Items.RemoveAt(i);

                int count = listBoxServers.Items.Count;
                if (count == 0)
                {
                    buttonRemove.IsEnabled = false;
                    buttonUp.IsEnabled = false;
                    buttonDown.IsEnabled = false;
                }
                else if (count == 1)
                {
                    listBoxServers.SelectedIndex = 0;
                    buttonRemove.IsEnabled = true;
                    buttonUp.IsEnabled = false;
                    buttonDown.IsEnabled = false;
                }
                else if (count > 1)
                {
                    // Example with three items: removing index 2 leaves count 2, so i == count and
                    // index 1 is selected. Removing index 1 instead selects index 1, now the
                    // former third item, which is last, so Down is disabled.
                    if (i == 0)
                    {
                        listBoxServers.SelectedIndex = 0;
                        buttonUp.IsEnabled = false;
                        buttonDown.IsEnabled = true;
                    }
                    else if (i == count)
                    {
                        listBoxServers.SelectedIndex = count - 1;
                        buttonDown.IsEnabled = false;
                        buttonUp.IsEnabled = true;
                    }
                    else
                    {
                        listBoxServers.SelectedIndex = i;
                        if (i == count - 1)
                        {
                            buttonDown.IsEnabled = false;
                        }
                    }
                }
                // Finish is enabled even when the list is now empty, so an empty list can be
                // submitted.
                buttonFinish.IsEnabled = true;
            }
        }

        /// <summary>
        /// Runs before the text is inserted; setting Handled to true drops the input. Only the last
        /// character of the composed text is checked. Space is not in the allowed set, and Finish
        /// separates names with spaces.
        /// </summary>
        private void textBoxServer_PreviewTextInput(object sender, System.Windows.Input.TextCompositionEventArgs e)
        {
            if (e.Text.Length > 0)
            {
                char c = e.Text[e.Text.Length - 1];

                if ((c >= 'A' && c <= 'Z') || (c >= 'a' && c <= 'z'))
                {
                    e.Handled = false;
                    return;
                }

                if (c >= '0' && c <= '9')
                {
                    e.Handled = false;
                    return;
                }

                switch (c)
                {
                    case '!':
                    case '#':
                    case '%':
                    case '&':
                    case '\'':
                    case '(':
                    case ')':
                    case ',':
                    case '-':
                    case '.':
                    case '@':
                    case '^':
                    case '_':
                    case '{':
                    case '}':
                    case '~':
                        e.Handled = false;
                        break;
                    default:
                        e.Handled = true;
                        break;
                }
            }
        }

        /// <summary>
        /// Enter adds the typed name, and marking the key handled keeps it from being processed
        /// further by the text box.
        /// </summary>
        private void textBoxServer_KeyDown(object sender, System.Windows.Input.KeyEventArgs e)
        {
            if (e.Key == Key.Return || e.Key == Key.Enter)
            {
                addServerName();
                e.Handled = true;
            }
            else if (e.Key == Key.Back)
            {
                e.Handled = false;
            }
        }

        /// <summary>
        /// Keeps Add disabled while the box is empty, matching the empty check in addServerName.
        /// </summary>
        private void textBoxServer_TextChanged(object sender, TextChangedEventArgs e)
        {
            if (textBoxServer.Text.Length > 0)
            {
                buttonAdd.IsEnabled = true;
            }
            else
            {
                buttonAdd.IsEnabled = false;
            }
        }

        /// <summary>
        /// The item at index i moves to i - 1; for example, index 2 goes to 1. Up is disabled on
        /// the first item, which keeps i - 1 from becoming negative.
        /// </summary>
        private void buttonUp_Click(object sender, RoutedEventArgs e)
        {
            if (listBoxServers.SelectedIndex != -1)
            {
                int i = listBoxServers.SelectedIndex;
                // The text is copied first because removing the item also clears the selection.
                string s = listBoxServers.SelectedItems[0].ToString();

                listBoxServers.Items.RemoveAt(listBoxServers.SelectedIndex);
                listBoxServers.Items.Insert(i - 1, s);
                listBoxServers.SelectedIndex = i - 1;

                if ((i - 1) == 0)
                {
                    buttonUp.IsEnabled = false;
                }
                else
                {
                    buttonUp.IsEnabled = true;
                }
                // An item was just reinserted, so this test always passes and Down is always
                // enabled after a move up.
                if (listBoxServers.Items.Count > 0)
                {
                    buttonDown.IsEnabled = true;
                }
                buttonFinish.IsEnabled = true;
            }
        }

        /// <summary>
        /// The mirror of buttonUp_Click: the item at i moves to i + 1, and Down is disabled on the
        /// last item so the insert stays within range.
        /// </summary>
        private void buttonDown_Click(object sender, RoutedEventArgs e)
        {
            if (listBoxServers.SelectedIndex != -1)
            {
                int i = listBoxServers.SelectedIndex;
                string s = listBoxServers.SelectedItems[0].ToString();

                listBoxServers.Items.RemoveAt(listBoxServers.SelectedIndex);
                listBoxServers.Items.Insert(i + 1, s);
                listBoxServers.SelectedIndex = i + 1;

                // Example with four items: moving index 2 down places it at 3, which equals
                // Items.Count - 1, so Down is disabled.
                if ((i + 1) == listBoxServers.Items.Count - 1)
                {
                    buttonDown.IsEnabled = false;
                    buttonUp.IsEnabled = true;
                }
                else
                {
                    buttonUp.IsEnabled = true;
                }
                buttonFinish.IsEnabled = true;
            }
        }

        /// <summary>
        /// This also fires when Add, Remove, Up or Down set SelectedIndex, so its result overrides
        /// the states those handlers set for Up and Down.
        /// </summary>
        private void listBoxServers_SelectionChanged(object sender, SelectionChangedEventArgs e)
        {
            buttonRemove.IsEnabled = (listBoxServers.SelectedItem != null);

            int count = listBoxServers.Items.Count;

            if (count > 0)
            {
                if (listBoxServers.SelectedIndex == 0)
                {
                    buttonUp.IsEnabled = false;
                }
                else
                {
                    buttonUp.IsEnabled = true;
                }

                if (listBoxServers.SelectedIndex == (count - 1))
                {
                    buttonDown.IsEnabled = false;
                }
                else
                {
                    buttonDown.IsEnabled = true;
                }
            }
            else
            {
                buttonDown.IsEnabled = false;
                buttonUp.IsEnabled = false;
            }
        }

        /// <summary>
        /// PreviewKeyDown sees Delete before the ListBox does. Focus returns to the text box once
        /// the list is empty, since nothing remains to select.
        /// </summary>
        private void listBoxServers_PreviewKeyDown(object sender, System.Windows.Input.KeyEventArgs e)
        {
            if (e.Key == Key.Delete)
            {
                removeItem();
                if (listBoxServers.Items.Count == 0)
                {
                    textBoxServer.Focus();
                }
                e.Handled = true;
            }
        }


    }
}
