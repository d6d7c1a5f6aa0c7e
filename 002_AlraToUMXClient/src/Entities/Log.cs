using System;
using System.Drawing;

namespace AlraTo.UMXClient.Entities
{
    /// <summary>
    /// Model class that represents a unit's event log
    /// </summary>
    public class Log
    {
        /// <summary>
        /// UID for the log event.  UIDs are guaranteed to be strictly increasing for a unit, so they
        /// may be used to filter new and old events
        /// </summary>
        public int LogUID { get; set; }

        /// <summary>
        /// Description of the log event type.  May be one of:
        /// General, InitInfo, AccessControl, Recognition, Network, UserData
        /// </summary>
        public string EventType { get; set; }

        /// <summary>
        /// Timestamp for the log event, recorded in the units local time
        /// </summary>
        public DateTime Timestamp { get; set; }

        /// <summary>
        /// Subject UID associated with the log event, if applicable
        /// </summary>
        public string SubjectUID { get; set; }

        /// <summary>
        /// Additional description information, specific to the log event type
        /// </summary>
        public string Info { get; set; }

        /// <summary>
        /// Additional data, specific to the log event type
        /// </summary>
        public string AdditionalData { get; set; }

        /// <summary>
        /// This is not described like the other fields. It is not populated by the polling code.
        /// </summary>
        public Image MatchedFaceImage { get; set; }
    }
}
