/*
 * Main application window, a WPF NavigationWindow that hosts page navigation.
 */
using System.Windows;
using System.Windows.Navigation;
namespace WebULMConfig
{
    public partial class MainWindow : NavigationWindow
    {
        public MainWindow()
        {
            // Loads the XAML markup; named elements exist only after this call.
            InitializeComponent();
        }
    }
}
