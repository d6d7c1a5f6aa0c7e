/*
 * Data contract pairing a device serial number with its camera mode text and audio enabled flag,
 * under snake_case wire keys.
 */
using System.Runtime.Serialization;

namespace AlraTo.UMXClient.Packets
{
    [DataContract]
    internal class CameraConfiguration
    {
        [DataMember(Name = "serial_number")]
        public string SerialNumber { get; set; }

        [DataMember(Name = "camera_mode")]
        public string CameraMode { get; set; }

        [DataMember(Name = "audio_enabled")]
        public bool AudioEnabled { get; set; }
    }
}
