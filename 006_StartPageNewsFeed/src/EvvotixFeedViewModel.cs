/*
 * Wraps the deserialized feed objects in read-only view models for WPF binding.
 * EvvotixFeedViewModel builds new banner, section and more wrappers on every property read instead
 * of caching them. It keeps one PrivacyPolicyViewModel made from the constructor's text and url.
 * ArticleViewModel decodes base64 image text into a BitmapImage on each read and derives
 * Visibility values that collapse the image, date and title when their data is missing.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Windows;
using System.Windows.Media.Imaging;

namespace StartPageNewsFeed
{
    public class ArticleViewModel
    {
        private Section.Article model;

        public ArticleViewModel(Section.Article model)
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

        public string Title
        {
            get
            {
                // Builds markdown-style link text, e.g. title "News" with url "/a" gives
                // "##[News](/a)"; a null part adds nothing to the concatenation.
                return "##[" + model.Title + "](" + model.TitleUrl + ")";
            }
        }

        public string Text
        {
            get
            {
                return model.Text;
            }
        }

        public string Date
        {
            get
            {
                return model.Date;
            }
        }

        public System.Collections.Generic.IEnumerable<string> Tags
        {
            get
            {
                return model.Tags;
            }
        }

        public Visibility ImageVisibility
        {
            get
            {
                // Reading Image decodes the whole image, so each evaluation of ImageVisibility
                // pays for a full decode.
                return Image != null ? Visibility.Visible : Visibility.Collapsed;
            }
        }

        public Visibility DateVisibility
        {
            get
            {
                return !string.IsNullOrEmpty(Date) ? Visibility.Visible : Visibility.Collapsed;
            }
        }

        public Visibility TitleVisibility
        {
            get
            {
                // Tests the raw model title, because Title always contains at least "##[]()" and
                // so is never empty.
                return !string.IsNullOrEmpty(model.Title) ? Visibility.Visible : Visibility.Collapsed;
            }
        }

        public BitmapImage Image
        {
            get
            {
                // Text that fails the format check yields null instead of reaching
                // FromBase64String, which would throw.
                if (string.IsNullOrEmpty(model.ImageInBase64) || !IsBase64String(model.ImageInBase64))
                {
                    return null;
                }

                var imageBytes = Convert.FromBase64String(model.ImageInBase64);
                var image = new BitmapImage();
                // StreamSource must be set between BeginInit and EndInit for the bitmap to load
                // from it.
                image.BeginInit();
                image.StreamSource = new MemoryStream(imageBytes);
                image.EndInit();
                return image;
            }
        }

        private bool IsBase64String(string s)
        {
            s = s.Trim();
            // Requires a length that is a multiple of four after trimming, base64 characters only,
            // and at most three trailing "="; e.g. "abcd" passes, while "abc" fails on length.
            return (s.Length % 4 == 0) && System.Text.RegularExpressions.Regex.IsMatch(s, @"^[a-zA-Z0-9\+/]*={0,3}$", System.Text.RegularExpressions.RegexOptions.None);
        }
    }

    public class PrivacyPolicyViewModel
    {
        public PrivacyPolicyViewModel(string text, string url)
        {
            Text = text;
            Url = url;
        }

        public string Text { get; private set; }
        public string Url { get; private set; }
    }

    public class EvvotixFeedViewModel
    {
        private EvvotixFeed model;
        private PrivacyPolicyViewModel privacyPolicyViewModel;

        public EvvotixFeedViewModel(EvvotixFeed feed, string privacyPolicyText, string privacyPolicyUrl)
        {
            model = feed;

            privacyPolicyViewModel = new PrivacyPolicyViewModel(privacyPolicyText, privacyPolicyUrl);
        }
        
        public BannerViewModel Banner
        {
            get
            {
                return new BannerViewModel(model.Banner);
            }
        }

        public IEnumerable<SectionViewModel> Sections
        {
            get
            {
                // Throws if Sections is null, a case the deserializer rejects. Select is lazy, so
                // each enumeration creates new SectionViewModel objects.
                return model.Sections.Select(s => new SectionViewModel(s));
            }
        }

        public MoreViewModel More
        {
            get
            {
                return new MoreViewModel(model.More);
            }
        }

        public PrivacyPolicyViewModel PrivacyPolicy
        {
            get
            {
                return privacyPolicyViewModel;
            }
        }
    }
}
