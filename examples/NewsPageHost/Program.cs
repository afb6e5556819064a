// Example host of the news page: configuration, a logger, and Page2 in a window.
// WPF runs on Windows only; here it compiles.
using System;
using System.Windows;
using NewsPageWpfControl;
using StartPageNewsFeed;

namespace NewsPageHost
{
    public static class Program
    {
        private class ConsoleLogger : Page2.ILogger
        {
            public void Log(string message)
            {
                Console.WriteLine(message);
            }
        }

        [STAThread]
        public static void Main()
        {
            var application = new Application();
            var configuration = new Configuration
            {
                VersionData = new VersionData { ApiVersion = "1", ProductName = "NewsPageHost", ProductVersion = "1.0", SerialNumber = "" },
                EnableDynamicContent = true
            };
            var page = new Page2(new ConsoleLogger())
            {
                DataContext = new ViewModelFactory().CreatePage2ViewModel(configuration)
            };
            application.Run(new Window { Title = "News", Width = 800, Height = 600, Content = page });
        }
    }
}
