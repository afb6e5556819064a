using System.Windows.Controls;
using System.Windows.Input;

namespace StartPageNewsFeed
{
    /// <summary>
    /// Works like the regular FlowDocumentScrollViewer, but does not scroll on mouse wheel.
    /// </summary>
    public class NonScrollingFlowDocumentScrollViewer : FlowDocumentScrollViewer
    {
        /// <summary>
        /// Both scrollbars are disabled so the surrounding ScrollViewer handles all scrolling.
        /// </summary>
        public NonScrollingFlowDocumentScrollViewer()
        {
            HorizontalScrollBarVisibility = ScrollBarVisibility.Disabled;
            VerticalScrollBarVisibility = ScrollBarVisibility.Disabled;
        }

        /// <summary>
        /// Leaving out base.OnMouseWheel leaves the event unhandled, so it bubbles up to the outer
        /// scroll viewer.
        /// </summary>
        protected override void OnMouseWheel(MouseWheelEventArgs e)
        {
            // Swallow the event (prevents scrolling)
        }
    }
}
