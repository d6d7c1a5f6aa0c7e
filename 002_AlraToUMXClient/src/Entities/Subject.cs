namespace AlraTo.UMXClient.Entities
{
    /// <summary>
    /// A class that represents the data that is uploaded and returned for a subject (user) enrolled
    /// on the device.
    /// </summary>
    public class Subject
    {
        /// <summary>
        /// UUID to uniquely identify this user.  If none is supplied when uploading this user's data,
        /// one will be generated and returned to you.
        /// </summary>
        public string SubjectUID { get; set; }

        /// <summary>
        /// OPTIONAL.  The first name field for this user.  If not provided, the device will just use
        /// the subject UID (above) as the username.
        /// </summary>
        public string FirstName { get; set; }

        /// <summary>
        /// OPTIONAL.  The last name field for this user.
        /// </summary>
        public string LastName { get; set; }

        /// <summary>
        /// The Wiegand fields default to 0, or null for the custom field, when not set.
        /// </summary>
        public int WiegandFacility { get; set; }
        public int WiegandSite { get; set; }
        public int WiegandCode { get; set; }
        /// <summary>
        /// This is the free-form Wiegand value, passed as given.
        /// </summary>
        public string WiegandCustom { get; set; }

        /// <summary>
        /// Contains all of the user's base64-encoded biometric data, for both iris and face recognition
        /// </summary>
        public EnrolTemplate EnrolTemplate { get; set; }

        /// <summary>
        /// Set to false if this user should not be granted recognition/match access on the device
        /// </summary>
        public bool AccessAllowed { get; set; }

        /// <summary>
        /// OPTIONAL.  Set to a datetime in the device format YYYY-MM-DDThh:mm:ss if the user's access should
        /// expire on a certain date/time
        /// </summary>
        public string MatchUntil { get; set; }
    }
}
