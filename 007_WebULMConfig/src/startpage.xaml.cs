/*
 * Backs the start page: it focuses the standalone link once the page has loaded, and its buttons
 * run helper executables from a folder under App.CommonProgramFilesx86. The two print handlers
 * share one pattern. A BackgroundWorker runs the tool off the UI thread with no window and
 * redirected streams, and writes its standard output to a text file in %temp%. Standard error and
 * the exit code go into locals that both delegates capture. The completion delegate clears the
 * busy overlay, then either shows the error or opens the text file.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Windows;
using System.Windows.Controls;
using System.ComponentModel;


namespace WebULMConfig
{
    /// <summary>
    /// Interaction logic for StartPage.xaml
    /// </summary>
    public partial class StartPage : System.Windows.Controls.Page
    {
        public StartPage()
        {
            InitializeComponent();
            // Focus is set in Loaded rather than in the constructor, so it happens once the page's
            // controls are loaded.
            Loaded += StartPage_Loaded;
        }

        void StartPage_Loaded(object sender, RoutedEventArgs e)
        {
            StandaloneLink.Focus();
        }

        private void PrintHosts_Click(object sender, RoutedEventArgs e)
        {
            // The work delegate writes exitCode and error on a pool thread, and the completion
            // delegate reads them. exitCode starts at 0, so if the try block throws before setting
            // it, completion takes the zero branch: it shows the exception message as a warning
            // and then tries to open the file.
            int exitCode = 0;
            string error = string.Empty;
            // StreamWriter overwrites this same temp file on every click.
            string outputFile = Environment.ExpandEnvironmentVariables("%temp%\\PrintAlternateHosts.txt");

            BackgroundWorker bw = new BackgroundWorker();
            bw.DoWork += delegate(object senderInner, DoWorkEventArgs eInner)
            {
                try
                {
                    ProcessStartInfo psi = new ProcessStartInfo(App.CommonProgramFilesx86 + "\\Honeywell\\SimStation\\PrintAlternateHosts.exe");
                    psi.CreateNoWindow = true;
                    psi.UseShellExecute = false;
                    psi.RedirectStandardError = true;
                    psi.RedirectStandardOutput = true;
                    Process process = Process.Start(psi);
                    // All of standard output is read before standard error, and only standard
                    // output goes into the file.
                    using (StreamWriter sw = new StreamWriter(outputFile))
                    {
                        sw.Write(process.StandardOutput.ReadToEnd());
                        sw.Close();
                    }
                    error = process.StandardError.ReadToEnd();
            // WaitForExit takes milliseconds, so the tool gets 20000 ms, or 20 seconds, before it
            // is killed. ExitCode is read in either case.
            if (!process.WaitForExit(20000))
               {
                    process.Kill();
                    }
                    exitCode = process.ExitCode;
                }
                catch (Exception ex)
                {
                    error = ex.Message;
                }
            };
            bw.RunWorkerCompleted += delegate(object senderInner, RunWorkerCompletedEventArgs eInner)
            {
                // This delegate runs after DoWork has finished, so exitCode and error hold their
                // final values here.
                this.BusyFrame.IsBusy = false;
                if (exitCode == 0)
                {
                    // A zero exit that also wrote to standard error still opens the file, after a
                    // warning dialog.
                    if (error.Length > 0)
                    {
                        MessageBox.Show(error, "PrintAlternateHosts.exe", MessageBoxButton.OK, MessageBoxImage.Exclamation);
                    }
                    try
                    {
                        // If the file cannot be opened, the message goes to
                        // App.Globals.InfoMessage instead of a dialog.
                        Process.Start(outputFile);
                    }
                    catch (Exception ex)
                    {
                        App.Globals.InfoMessage = ex.Message;
                    }
                }
                else
                {
                    if (error.Length == 0)
                    {
                        // A non-zero exit with empty standard error gets this fallback text, so
                        // the error dialog is never blank.
                        error = "Print Alternate Hosts failed unexpectedly";
                    }
                    MessageBox.Show(error, "PrintAlternateHosts.exe", MessageBoxButton.OK, MessageBoxImage.Error);
                }
            };

            this.BusyFrame.BusyContent = "Gathering server list...";
            // The overlay is raised before RunWorkerAsync and lowered only in the completion
            // delegate.
            this.BusyFrame.IsBusy = true;

            bw.RunWorkerAsync();
        }

        private void PrintAllowedLicenses_Click(object sender, RoutedEventArgs e)
        {
            int exitCode = 0;
            string error = string.Empty;
            string outputFile = Environment.ExpandEnvironmentVariables("%temp%\\PrintAllowedLicenses.txt");

            BackgroundWorker bw = new BackgroundWorker();
            bw.DoWork += delegate(object senderInner, DoWorkEventArgs eInner)
            {
                try
                {
                    string exeFile = App.CommonProgramFilesx86 + "\\Honeywell\\SimStation\\PrintAllowedLicenses.exe";
                    string startArgs = String.Empty;
                    FileVersionInfo fvi = FileVersionInfo.GetVersionInfo(exeFile);
                    Version exeVersion = new Version(fvi.FileVersion);
                    Version compareVersion = new Version("4.22.0.0");
                    if (exeVersion >= compareVersion)
                    {
                        startArgs += " /s";
                    }
                    ProcessStartInfo psi = new ProcessStartInfo(exeFile, startArgs);
                    psi.CreateNoWindow = true;
                    psi.UseShellExecute = false;
                    psi.RedirectStandardError = true;
                    psi.RedirectStandardOutput = true;
                    Process process = Process.Start(psi);
                    using (StreamWriter sw = new StreamWriter(outputFile))
                    {
                        sw.Write(process.StandardOutput.ReadToEnd());
                        sw.Close();
                    }
                    error = process.StandardError.ReadToEnd();
                    if (!process.WaitForExit(20000))
                    {
                        process.Kill();
                    }
                    exitCode = process.ExitCode;
                }
                catch (Exception ex)
                {
                    error = ex.Message;
                }
            };
            // Same handling as the alternate-hosts completion, with its own captions and fallback
            // text.
            bw.RunWorkerCompleted += delegate(object senderInner, RunWorkerCompletedEventArgs eInner)
            {
                BusyFrame.IsBusy = false;
                if (exitCode == 0)
                {
                    if (error.Length > 0)
                    {
                        MessageBox.Show(error, "PrintAllowedLicenses.exe", MessageBoxButton.OK, MessageBoxImage.Exclamation);
                    }
                    try
                    {
                        Process.Start(outputFile);
                    }
                    catch (Exception ex)
                    {
                        App.Globals.InfoMessage = ex.Message;
                    }
                }
                else
                {
                    if (error.Length == 0)
                    {
                        error = "Print Allowed Licenses failed unexpectedly";
                    }
                    MessageBox.Show(error, "PrintAllowedLicenses.exe", MessageBoxButton.OK, MessageBoxImage.Error);
                }
            };

            BusyFrame.BusyContent = "Gathering licenses...";
            BusyFrame.IsBusy = true;

            bw.RunWorkerAsync();
        }

        private void LaunchCommuter_Click(object sender, RoutedEventArgs e)
        {
            string exeFile = App.CommonProgramFilesx86 + "\\Honeywell\\SimStation\\CommuteWizard.exe";
            try
            {
                Process.Start(exeFile);
            }
            catch
            {
                // Any exception from Process.Start, whatever its cause, shows this same dialog.
                MessageBox.Show("Could not locate exectuable","CommuteWizard.exe",MessageBoxButton.OK,MessageBoxImage.Error);
                return;
            }
        }

        private void HelpButton_Click(object sender, RoutedEventArgs e)
        {
            // The key passed to App.OpenHelp names this page.
            App.OpenHelp("StartPage");
        }
    }
}
