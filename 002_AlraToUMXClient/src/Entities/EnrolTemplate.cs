namespace AlraTo.UMXClient.Entities
{
    /// <summary>
    /// Class represents capture of enrol template's.
    /// </summary>
    public class EnrolTemplate
    {
        /// <summary>
        /// Constructor for EnrolTemplate.
        /// </summary>
        /// <param name="leftEyeTemplate">byte array represents left eye template.</param>
        /// <param name="rightEyeTemplate">byte array represents right eye template.</param>
        public EnrolTemplate(byte[] leftEyeTemplate, byte[] rightEyeTemplate)
        {
            // Both arrays are stored by reference without null checks, so either eye may be null.
            LeftEyeTemplate = leftEyeTemplate;
            RightEyeTemplate = rightEyeTemplate;
        }

        /// <summary>
        /// Property represents left eye template as byte array.
        /// </summary>
        public byte[] LeftEyeTemplate
        { 
            get; 
            set;
        }

        /// <summary>
        /// Property represents right eye template as byte array.
        /// </summary>
        public byte[] RightEyeTemplate
        { 
            get; 
            set;
        }
    }
}
