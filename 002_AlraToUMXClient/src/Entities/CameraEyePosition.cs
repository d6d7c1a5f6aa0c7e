namespace AlraTo.UMXClient.Entities
{
    /// <summary>
    /// Class represents CameraEyePosition.
    /// </summary>
    public class CameraEyePosition
    {
        /// <summary>
        /// Field represents average distance.
        /// </summary>
        public int AvgDistance;

        /// <summary>
        /// Field represents left center X.
        /// </summary>
        public int LeftCenterX;

        /// <summary>
        /// Field represents left center Y.
        /// </summary>
        public int LeftCenterY;

        /// <summary>
        /// Field represents right center X.
        /// </summary>
        public int RightCenterX;

        /// <summary>
        /// Field represents right center Y.
        /// </summary>
        public int RightCenterY;
    }
}
