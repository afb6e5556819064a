/*
 * Exposes a More link for binding: with a model, the view is visible and shows its Title linked to
 * TitleUrl; a null model collapses the view and both strings become null.
 */
using System.Windows;

namespace StartPageNewsFeed
{
    public class MoreViewModel
    {
        private More model;
        public MoreViewModel(More more)
        {
            model = more;
        }
        public Visibility Visibility
        {
            get
            {
                if (model != null)
                {
                    return Visibility.Visible;
                }
                else
                {
                    return Visibility.Collapsed;
                }
            }
        }
        public string LinkUrl
        {
            get
            {
                // Null-conditional access keeps a null model from throwing.
                return model?.TitleUrl;
            }
        }
        public string Text
        {
            get
            {
                return model?.Title;
            }
        }

    }
}
