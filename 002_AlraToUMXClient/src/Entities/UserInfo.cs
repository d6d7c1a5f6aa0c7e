namespace AlraTo.UMXClient.Entities
{
    /// <summary>
    /// Class represents UserInfo.
    /// </summary>
    public class UserInfo
    {
        /// <summary>
        /// Property represents the user's uuid.
        /// </summary>
        public string UUID
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents the user's card.
        /// </summary>
        public string Card
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents the user's pin.
        /// </summary>
        public string Pin
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents the user's admin.
        /// </summary>
        public int Admin
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents the user's group index.
        /// </summary>
        public int GroupIndex
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents the user's by pass card.
        /// </summary>
        public int ByPassCard
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents the user's idivisual.
        /// </summary>
        public int Indivisual
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents the user's three out status.
        /// </summary>
        public int ThreeOutStatus
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents the user's three out access allowed.
        /// </summary>
        public int ThreeOutAccessAllowed
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents the user's job code.
        /// </summary>
        public int JobCode
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents the user's time schedule code.
        /// </summary>
        public int TimeScheduleCode
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents the user's apb status.
        /// </summary>
        public int APBStatus
        {
            get;
            set;
        }

        /// <summary>
        /// Unlike the other properties here, this holds text rather than an integer code.
        /// </summary>
        public string Message
        {
            get;
            set;
        }
    }
}
