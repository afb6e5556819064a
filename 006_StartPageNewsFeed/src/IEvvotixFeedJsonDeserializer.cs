/*
 * Turns feed JSON text into an EvvotixFeed, so FailoverEvvotixFeedDeserializer can work with any
 * implementation.
 */
namespace StartPageNewsFeed
{
    public interface IEvvotixFeedJsonDeserializer
    {
        EvvotixFeed Deserialize(string json);
    }
}
