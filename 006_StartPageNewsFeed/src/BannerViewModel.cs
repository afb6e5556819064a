/*
 * Wraps a Banner for binding: a null banner collapses the view and yields a null link and image;
 * otherwise the banner's ImageUrl serves as the link and its Base64 image data is decoded into a
 * bitmap.
 */
using System;
using System.IO;
using System.Windows;
using System.Windows.Media.Imaging;

namespace StartPageNewsFeed
{
    public class BannerViewModel
    {
        private Banner model;
        public BannerViewModel(Banner banner)
        {
            model = banner;
        }
        public bool IsLinkEnabled
        {
            get
            {
                // False whenever the model is null, since LinkUrl then returns null.
                return LinkUrl != null;
            }
        }
        public string LinkUrl
        {
            get
            {
                return model?.ImageUrl;
            }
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
        public BitmapImage Image
        {
            get
            {
                if (model == null)
                {
                    return null;
                }

                // Decodes on every read, so each get builds a fresh BitmapImage from the Base64
                // text.
                byte[] binaryData = Convert.FromBase64String(model.ImageInBase64);
                BitmapImage ret = new BitmapImage();
                ret.BeginInit();
                ret.StreamSource = new MemoryStream(binaryData);
                ret.EndInit();
                return ret;
            }
        }
    }
}
