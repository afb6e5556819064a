namespace NewsPageWpfControl
{
    /// <summary>
    /// DataContext of Page2, made by ViewModelFactory.CreatePage2ViewModel.
    /// </summary>
    public class Page2ViewModel
    {
        public StartPageNewsFeed.EndpointConnectedEvvotixFeedControlViewModel FeedControlViewModel { get; set; }
    }
}
