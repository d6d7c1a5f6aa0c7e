/*
 * Data contract that reads one lock identifier string from the serialized lock_uid member.
 */
using System.Runtime.Serialization;

namespace AlraTo.UMXClient.Packets
{
    [DataContract]
    internal class LockResponse
    {
        [DataMember(Name = "lock_uid")]
        internal string LockUID
        {
            get;
            set;
        }
    }
}
