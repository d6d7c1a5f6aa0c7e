/*
 * Data contract for a camera control reply, with a success flag under success and a status text
 * under status.
 */
using System.Runtime.Serialization;

namespace AlraTo.UMXClient.Packets
{
    [DataContract]
    internal class CameraControlResponse
    {
        [DataMember(Name = "success")]
        internal bool Success
        {
            get;
            set;
        }

        [DataMember(Name = "status")]
        internal string Status
        {
            get;
            set;
        }
    }
}
