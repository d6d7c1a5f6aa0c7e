/*
 * Data contract for one log record, binding snake_case serialized names to properties: an integer
 * id, and strings for the event type, timestamp, user identifier, info text, extra data and
 * matched face image data. Every value except the id is kept as the raw serialized string, and no
 * parsing or conversion happens in this type.
 */
using System.Runtime.Serialization;

namespace AlraTo.UMXClient.Packets
{
    [DataContract]
    internal class LogEntry
    {
        [DataMember(Name = "id")]
        public int ID
        {
            get;
            set;
        }

        [DataMember(Name = "event_type")]
        public string EventType
        {
            get;
            set;
        }

        [DataMember(Name = "timestamp")]
        public string Timestamp
        {
            get;
            set;
        }

        /// <summary>
        /// The serialized user_uuid member binds to SubjectUID, so the property name and the wire
        /// name differ.
        /// </summary>
        [DataMember(Name = "user_uuid")]
        public string SubjectUID
        {
            get;
            set;
        }

        [DataMember(Name = "info")]
        public string Info
        {
            get;
            set;
        }

        [DataMember(Name = "additional_data")]
        public string AdditionalData
        {
            get;
            set;
        }

        [DataMember(Name = "matched_faceimage_data")]
        public string MatchedFaceImage
        {
            get;
            set;
        }
    }
}
