/*
 * Data contract for a control reply, with a success flag and a status text, shaped the same as
 * CameraControlResponse.
 */
using System.Runtime.Serialization;

namespace AlraTo.UMXClient.Packets
{
    [DataContract]
    internal class UMXControlResponse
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
