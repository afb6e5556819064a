using System;
using System.Globalization;
using System.Windows.Data;

namespace WebULMConfig
{
    /// <summary>
    /// Ignores the bound value and returns the converter parameter. The system menus bind their
    /// offsets through it to place the menu by the size of its button.
    /// </summary>
    public class ReturnParameterConverter : IValueConverter
    {
        public object Convert(object value, Type targetType, object parameter, CultureInfo culture)
        {
            return parameter;
        }

        public object ConvertBack(object value, Type targetType, object parameter, CultureInfo culture)
        {
            return Binding.DoNothing;
        }
    }
}
