namespace AlraTo.UMXClient.Entities
{
    /// <summary>
    /// Class represents Config.
    /// </summary>
    public class Config
    {
        /// <summary>
        /// Property represents title.
        /// </summary>
        public string title
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents string value.
        /// </summary>
        public string valString
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents int value.
        /// </summary>
        public int valInt
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents float value.
        /// </summary>
        public float valFloat
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents boolean value.
        /// </summary>
        public bool valBool
        {
            get;
            set;
        }
    }
}
