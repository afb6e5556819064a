using System;
using System.Diagnostics;
using System.Windows;
using System.Windows.Controls;

namespace WebULMConfig
{
    /// <summary>
    /// This page if displayed if there are no actions to performm when the settings are
    /// saved. It helps the client may test their settings.
    /// This page displays options in case there is nothing to do.
    /// </summary>
    public partial class NoOrderActions : Page
    {
        /// <summary>
        /// Creates an instance of the page and initializes the visual 
        /// components. This constructor is simple and does not perform any
        /// complicated actions by itself.
        /// </summary>
        public NoOrderActions()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Processes a mouse click on the link to the customer login page
        /// for online evaluation of the system and signing a cloud license.
        /// </summary>
        /// <param name="sender">not used</param>
        /// <param name="e">not used</param>
        private void EvaluationApplyLink_Click(object sender, RoutedEventArgs e)
        {
            try
            {
                // With the .NET Framework default of shell execution, the address opens in
                // whatever program the system associates with it, usually the browser.
                Process.Start(App.CustomerLoginWebsiteAddress);
            }
            catch (Exception ex)
            {
                // Any failure to open the site ends up in InfoMessage rather than propagating out
                // of the click handler.
                App.Globals.InfoMessage = ex.Message;
            }
        }
    }
}
