/*
 * Converts bool to "Yes"/"No" for display and back again; any other text converts back to
 * DependencyProperty.UnsetValue.
 */
using System;
using System.Windows;
using System.Windows.Data;

namespace WebULMConfig
{
    [ValueConversion(typeof(bool), typeof(String))]
    public class BoolDataConverter: IValueConverter
    {
        public object Convert(object value, System.Type targetType, object parameter, System.Globalization.CultureInfo culture)
        {
            bool raw = (bool)value;
            if (!raw)
                return "No";
            else
                return "Yes";
        }

        public object ConvertBack(object value, System.Type targetType, object parameter, System.Globalization.CultureInfo culture)
        {
            String str = value as string;
            if (str == "Yes")
                return true;

            if (str == "No")
                return false;

            // Returning UnsetValue means the binding makes no update for unrecognized text.
            return DependencyProperty.UnsetValue;
        }
    }
}
