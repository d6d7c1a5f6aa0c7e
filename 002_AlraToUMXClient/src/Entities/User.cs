namespace AlraTo.UMXClient.Entities
{
    /// <summary>
    /// Class represents user.
    /// </summary>
    public class User
    {
        /// <summary>
        /// Property represents user UUID.
        /// </summary>
        public string UserUUID
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents user name.
        /// </summary>
        public string UserName
        {
            get;
            set;
        }
    }
}
