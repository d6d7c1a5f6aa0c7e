/*
 * Lists the three outcomes a MatchType can hold: Allowed, Denied and Unknown.
 */
namespace AlraTo.UMXClient.Events
{
    public enum MatchType
    {
        Allowed,
        Denied,
        Unknown
    }
}
