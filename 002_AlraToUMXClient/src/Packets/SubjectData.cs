/*
 * Data contract for one user record, binding snake_case serialized names to properties. It carries
 * identity fields (uuid, record version, first and last name), a match_until value, three integer
 * Wiegand fields plus a custom Wiegand string, left and right eye templates, and an access_allowed
 * flag. The type only holds values and does no checking or conversion.
 */
using System.Runtime.Serialization;

namespace AlraTo.UMXClient.Packets
{
    [DataContract]
    internal class SubjectData
    {
        [DataMember(Name = "user_uuid")]
        public string UserUUID
        {
            get;
            set;
        }

        /// <summary>
        /// A serialized record that omits this or any other int or bool member leaves it at its
        /// default of 0 or false, because none of the members is marked IsRequired.
        /// </summary>
        [DataMember(Name = "record_version")]
        public int RecordVersion
        {
            get;
            set;
        }

        [DataMember(Name = "first_name")]
        public string FirstName
        {
            get;
            set;
        }

        [DataMember(Name = "last_name")]
        public string LastName
        {
            get;
            set;
        }

        /// <summary>
        /// Kept as the raw serialized string; nothing in this type parses it.
        /// </summary>
        [DataMember(Name = "match_until")]
        public string MatchUntil
        {
            get;
            set;
        }

        [DataMember(Name = "wiegand_facility")]
        public int WiegandFacility
        {
            get;
            set;
        }

        [DataMember(Name = "wiegand_site")]
        public int WiegandSite
        {
            get;
            set;
        }

        [DataMember(Name = "wiegand_code")]
        public int WiegandCode
        {
            get;
            set;
        }

        [DataMember(Name = "wiegand_custom")]
        public string WiegandCustom
        {
            get;
            set;
        }

        /// <summary>
        /// Both templates travel as strings rather than byte arrays, so any encoding or decoding
        /// happens outside this type.
        /// </summary>
        [DataMember(Name = "left_eye_template")]
        public string LeftEyeTemplate
        {
            get;
            set;
        }

        [DataMember(Name = "right_eye_template")]
        public string RightEyeTemplate
        {
            get;
            set;
        }
         
        [DataMember(Name = "access_allowed")]
        public bool AccessAllowed
        {
            get;
            set;
        }
    }
}
