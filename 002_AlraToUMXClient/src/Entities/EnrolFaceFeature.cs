namespace AlraTo.UMXClient.Entities
{
    /// <summary>
    /// Class represents a enrol face feature's.
    /// </summary>
    public class EnrolFaceFeature
    {
        /// <summary>
        /// Constructor for EnrolFaceFeature.
        /// </summary>
        /// <param name="faceFeature">byte array represents a face feature.</param>
        public EnrolFaceFeature(byte[] faceFeature)
        {
            // The array is stored by reference, so later changes by the caller are seen through
            // this object.
            this.FaceFeature = faceFeature;
        }

        /// <summary>
        /// Property represents face feature as byte array.
        /// </summary>
        public byte[] FaceFeature
        { 
            get; 
            set; 
        }
    }
}
