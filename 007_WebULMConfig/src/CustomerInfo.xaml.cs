using System;
using System.Windows;

namespace WebULMConfig
{
    /// <summary>
    /// Asks for the customer's details before an evaluation license request. OK stores them in
    /// App.CustomerInfo, which EmailForLicense requires for "EV" routing codes.
    /// </summary>
    public partial class CustomerInfo : Window
    {
        public CustomerInfo()
        {
            InitializeComponent();
            Owner = Application.Current.MainWindow;
            NameBox.Focus();
        }

        private void OK_Click(object sender, RoutedEventArgs e)
        {
            App.CustomerInfo = "Name: " + NameBox.Text + Environment.NewLine
                             + "Company: " + CompanyBox.Text + Environment.NewLine
                             + "Email: " + EmailBox.Text;
            DialogResult = true;
        }
    }
}
