/*
 * Describes the request body that ControlOperations.RequestManualRequest sends through
 * RequestSetControl. Each property is bound to a snake_case wire name by its DataMember attribute,
 * so the C# names can change freely while the Name values cannot.
 */
using System.Runtime.Serialization;
using System.ServiceModel;
using System.ServiceModel.Web;
using AlraTo.UMXClient.Entities;

namespace AlraTo.UMXClient.Packets {
    /// <summary>
    /// Flags such as touch_enable_start and launcher_show are ints rather than bools on the wire;
    /// their values are interpreted by the device.
    /// </summary>
    [DataContract]
    class ControlData {
        [DataMember(Name = "result")]
        public bool Result { get; set; }

        [DataMember(Name = "recog_start")]
        public bool RecogStart { get; set; }

        [DataMember(Name = "wav_path")]
        public string WavPath { get; set; }

        [DataMember(Name = "uuid")]
        public string UUID { get; set; }

        [DataMember(Name = "last_name")]
        public string LastName { get; set; }

        [DataMember(Name = "card")]
        public string Card { get; set; }

        [DataMember(Name = "wiegand_facility")]
        public int WiegandFacility { get; set; }

        [DataMember(Name = "wiegand_code")]
        public int WiegandCode { get; set; }

        [DataMember(Name = "wiegand_custom")]
        public string WiegandCustom { get; set; }

        [DataMember(Name = "touch_enable_start")]
        public int TouchEnableStart { get; set; }

        [DataMember(Name = "camera_init_position")]
        public int CameraInitPosition { get; set; }

        [DataMember(Name = "launcher_show")]
        public int LauncherShow { get; set; }
    }
}
