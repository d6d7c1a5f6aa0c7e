/*
 * Data contract whose camera_data member deserializes into an array of CameraConfiguration
 * entries.
 */
using System.Runtime.Serialization;

namespace AlraTo.UMXClient.Packets
{
    [DataContract]
    internal class CameraConfigurationResponse
    {
        [DataMember(Name = "camera_data")]
        internal CameraConfiguration[] CameraConfiguration
        {
            get;
            set;
        }
    }
}
