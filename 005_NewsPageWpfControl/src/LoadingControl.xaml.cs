/*
 * A user control with no logic of its own; the constructor only loads its markup through
 * InitializeComponent.
 */
using System.Runtime.CompilerServices;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media.Animation;

namespace NewsPageWpfControl
{
    /// <summary>
    /// Interaction logic for LoadingControl.xaml
    /// </summary>
    public partial class LoadingControl : UserControl
    {
        public LoadingControl() { InitializeComponent(); }
    }
}
