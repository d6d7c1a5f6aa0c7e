/*
 * Declares small reply contracts read by the operation classes: door status for GetDoorStatus and
 * CurDoorStatus, CardData for GetCard, FileData from the last firmware chunk, and UserSimpleData
 * for each item of a user list page. DataMember Name values fix the wire keys, so renaming a
 * property changes nothing on the wire, while changing a Name changes the key expected.
 */
using System.Runtime.Serialization;
using System.ServiceModel;
using System.ServiceModel.Web;

namespace AlraTo.UMXClient.Packets {
    [DataContract]
    class DoorStatusResponse {
        [DataMember(Name = "door_sensor")]
        public int doorSensor { get; set; }

        [DataMember(Name = "relay")]
        public int relay { get; set; }

        [DataMember(Name = "rte")]
        public int rte { get; set; }

        [DataMember(Name = "tamper")]
        public int tamper { get; set; }
    }

    [DataContract]
    class CurDoorStatusResponse {

        [DataMember(Name = "cur_door_status")]
        public int curDoorStatus { get; set; }

    }

    [DataContract]
    class CardData {

        [DataMember(Name = "card")]
        public string card { get; set; }
    }

    /// <summary>
    /// Carries an image as a string together with its integer width and height in the same object.
    /// </summary>
    [DataContract]
    class ImageToSaveData {

        [DataMember(Name = "filename")]
        public string FileName { get; set; }

        [DataMember(Name = "image")]
        public string Image { get; set; }

        [DataMember(Name = "width")]
        public int Width { get; set; }

        [DataMember(Name = "height")]
        public int Height { get; set; }
    }

    /// <summary>
    /// Returned by SendLastDataForUpdateFW and its force variant; size is an int here, while the
    /// sizes those methods send are strings.
    /// </summary>
    [DataContract]
    class FileData {

        [DataMember(Name = "file")]
        public string file { get; set; }

        [DataMember(Name = "size")]
        public int size { get; set; }
    }

    [DataContract]
    class SelectedFacePreviewResponse {

        [DataMember(Name = "face_off")]
        public string FaceOff { get; set; }

        [DataMember(Name = "face_on")]
        public string FaceOn { get; set; }

        [DataMember(Name = "width")]
        public int Width { get; set; }

        [DataMember(Name = "height")]
        public int Height { get; set; }
    }

    [DataContract]
    class UserSimpleData {
        [DataMember(Name = "user_uuid")]
        public string UserUUID { get; set; }

        [DataMember(Name = "user_name")]
        public string UserName { get; set; }
    }
}
