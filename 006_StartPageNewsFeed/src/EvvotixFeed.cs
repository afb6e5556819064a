/*
 * Defines the object shape that Newtonsoft.Json fills from the feed JSON: a root with metadata, a
 * banner, a list of sections that each hold articles, and a trailing "more" link. Every property
 * maps to a snake_case JSON key through JsonProperty, so a C# property can be renamed freely, but
 * changing a PropertyName stops existing feeds from filling that property. A key missing from the
 * JSON leaves its property null. Images arrive as base64 text rather than as links.
 */
using System.Collections.Generic;
using Newtonsoft.Json;

namespace StartPageNewsFeed
{
    /// <summary>
    /// The model for the Start Page News Feed.
    /// </summary>
    public class EvvotixFeed
    {
        [JsonProperty(PropertyName = "metadata")]
        public Metadata Metadata { get; set; }

        [JsonProperty(PropertyName = "banner")]
        public Banner Banner { get; set; }

        /// <summary>
        /// Stays null when the JSON has no "sections" key; the deserializer rejects such a feed.
        /// </summary>
        [JsonProperty(PropertyName = "sections")]
        public IEnumerable<Section> Sections { get; set; }

        [JsonProperty(PropertyName = "more")]
        public More More { get; set; }
        
    }

    public class Metadata
    {
        [JsonProperty(PropertyName = "version")]
        public string Version { get; set; }

        [JsonProperty(PropertyName = "product_name")]
        public string ProductName { get; set; }

        [JsonProperty(PropertyName = "product_version")]
        public string ProductVersion { get; set; }

        /// <summary>
        /// Kept as raw text; no date parsing happens here.
        /// </summary>
        [JsonProperty(PropertyName = "update_date")]
        public string UpdateDate { get; set; }
    }

    public class Banner
    {
        [JsonProperty(PropertyName = "image")]
        public string ImageInBase64 { get; set; }

        [JsonProperty(PropertyName = "image_link")]
        public string ImageUrl { get; set; }
    }

    public class Section
    {
        [JsonProperty(PropertyName = "title")]
        public string Title { get; set; }

        [JsonProperty(PropertyName = "section_url")]
        public string TitleUrl { get; set; }

        [JsonProperty(PropertyName = "summary")]
        public string Text { get; set; }

        [JsonProperty(PropertyName = "image")]
        public string ImageInBase64 { get; set; }

        /// <summary>
        /// The singular JSON key "article" fills a list, and a section without that key leaves
        /// Articles null.
        /// </summary>
        [JsonProperty(PropertyName = "article")]
        public IEnumerable<Article> Articles { get; set; }

        public class Article
        {
            [JsonProperty(PropertyName = "title")]
            public string Title { get; set; }

            [JsonProperty(PropertyName = "article_url")]
            public string TitleUrl { get; set; }

            [JsonProperty(PropertyName = "summary")]
            public string Text { get; set; }

            /// <summary>
            /// Stays display text; ArticleViewModel hides the date when it is null or empty.
            /// </summary>
            [JsonProperty(PropertyName = "display_date")]
            public string Date { get; set; }

            [JsonProperty(PropertyName = "tags")]
            public IEnumerable<string> Tags { get; set; }

            [JsonProperty(PropertyName = "image")]
            public string ImageInBase64 { get; set; }
        }
    }

    public class More
    {
        [JsonProperty(PropertyName = "title")]
        public string Title { get; set; }

        [JsonProperty(PropertyName = "more_url")]
        public string TitleUrl { get; set; }
    }
}
