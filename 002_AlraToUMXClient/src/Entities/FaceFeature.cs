namespace AlraTo.UMXClient.Entities
{
    /// <summary>
    /// Class represents capture of face feature's.
    /// </summary>
    public class FaceFeature
    {
        /// <summary>
        /// Constructor for FaceFeature.
        /// </summary>
        /// <param name="faceFeature">byte array represents a face feature.</param>
        public FaceFeature(byte[] faceFeature)
        {
            // The array is stored by reference, so later changes by the caller are seen through
            // this object.
            FaceFeatureByte = faceFeature;
        }

        /// <summary>
        /// Property represents face feature as byte array.
        /// </summary>
        public byte[] FaceFeatureByte 
        { 
            get; 
            set; 
        }
    }
}
