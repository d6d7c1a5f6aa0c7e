/*
 * Holds more wire contracts for users and subjects: a detailed user record, the reply to
 * IsExistTemplate and the reply to GetRecordVersion. As elsewhere, each DataMember Name sets the
 * key used on the wire.
 */
using System.Runtime.Serialization;
using System.ServiceModel;
using System.ServiceModel.Web;
using AlraTo.UMXClient.Entities;

namespace AlraTo.UMXClient.Packets {
    [DataContract]
    class UserInfoData {

        [DataMember(Name = "user_uuid")]
        public string UserUUID { get; set; }

        [DataMember(Name = "card")]
        public string Card { get; set; }

        [DataMember(Name = "pin")]
        public string Pin { get; set; }

        [DataMember(Name = "admin")]
        public int Admin { get; set; }

        [DataMember(Name = "group_index")]
        public int GroupIndex { get; set; }

        [DataMember(Name = "by_pass_card")]
        public int ByPassCard { get; set; }

        [DataMember(Name = "indivisual")]
        public int Indivisual { get; set; }

        [DataMember(Name = "three_out_status")]
        public int ThreeOutStatus { get; set; }

        [DataMember(Name = "three_out_access_allowed")]
        public int ThreeOutAccessAllowed { get; set; }

        [DataMember(Name = "job_code")]
        public int JobCode { get; set; }

        [DataMember(Name = "time_schedule_code")]
        public int TimeScheduleCode { get; set; }

        [DataMember(Name = "apb_status")]
        public int APBStatus { get; set; }

        [DataMember(Name = "message")]
        public string Message { get; set; }

    }

    /// <summary>
    /// duplicateUUID is internal, yet data contract serializers still fill it because they honour
    /// DataMember on non-public members; SubjectOperations reads it from within the same assembly.
    /// </summary>
    [DataContract]
    class DupUUIDResponse {
        [DataMember(Name = "duplicate_uuid")]
        internal string duplicateUUID { get; set; }
    }

    [DataContract]
    class SubjectRecordVersionData {
        [DataMember(Name = "record_version")]
        public int RecordVersion { get; set; }
    }
}
