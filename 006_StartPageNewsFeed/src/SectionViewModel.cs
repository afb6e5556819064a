/*
 * Turns a Section into bindable strings, visibilities, an image and article view models. Title and
 * Text are returned as Markdown-style heading strings. The header shows only when there is text or
 * a decodable image, and the image is validated and then decoded from Base64. Every member
 * dereferences model without a null check, so a non-null Section is needed.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Windows;
using System.Windows.Media.Imaging;

namespace StartPageNewsFeed
{
    public class SectionViewModel
    {
        private Section model;
        public SectionViewModel(Section model)
        {
            this.model = model;
        }
        public string LinkUrl
        {
            get
            {
                return model.TitleUrl;
            }
        }
        public bool IsLinkEnabled
        {
            get
            {
                return LinkUrl != null;
            }
        }
        public string Title
        {
            get
            {
                if (IsLinkEnabled)
                {
                    // With Title News and TitleUrl u this gives #[News](u); without a URL it gives
                    // #News.
                    return "#[" + model.Title + "](" + model.TitleUrl + ")";
                }

                return "#" + model.Title;
            }
        }
        public string Text
        {
            get
            {
                if (string.IsNullOrEmpty(model.Text))
                {
                    return null;
                }

                // Empty text becomes null above rather than a bare ### prefix.
                return "###" + model.Text;
            }
        }
        public Visibility HeaderVisibility
        {
            get
            {
                if (TextVisibility == Visibility.Visible || ImageVisibility == Visibility.Visible)
                {
                    return Visibility.Visible;
                }
                else
                {
                    return Visibility.Collapsed;
                }
            }
        }
        public Visibility TextVisibility
        {
            get
            {
                if (!string.IsNullOrEmpty(model.Text))
                {
                    return Visibility.Visible;
                }
                else
                {
                    return Visibility.Collapsed;
                }
            }
        }
        public Visibility ImageVisibility
        {
            get
            {
                // Reading Image decodes the data, so each visibility check also builds a bitmap.
                if (Image != null)
                {
                    return Visibility.Visible;
                }
                else
                {
                    return Visibility.Collapsed;
                }
            }
        }
        public BitmapImage Image
        {
            get
            {
                // Invalid data yields null instead of letting Convert.FromBase64String throw a
                // FormatException.
                if (string.IsNullOrEmpty(model.ImageInBase64) || !IsBase64String(model.ImageInBase64))
                {
                    return null;
                }
                byte[] binaryData = Convert.FromBase64String(model.ImageInBase64);
                BitmapImage ret = new BitmapImage();
                ret.BeginInit();
                ret.StreamSource = new MemoryStream(binaryData);
                ret.EndInit();
                return ret;
            }
        }

        private bool IsBase64String(string s)
        {
            s = s.Trim();
            // Requires the trimmed length to be a multiple of four and only Base64 alphabet
            // characters followed by trailing padding; abcd passes, while abc fails the length
            // test.
            return (s.Length % 4 == 0) && System.Text.RegularExpressions.Regex.IsMatch(s, @"^[a-zA-Z0-9\+/]*={0,3}$", System.Text.RegularExpressions.RegexOptions.None);
        }

        public IEnumerable<ArticleViewModel> Articles
        {
            get
            {
                // This is a lazy projection, so each enumeration creates new ArticleViewModel
                // objects.
                return model.Articles.Select(a => new ArticleViewModel(a));
            }
        }
    }
}
