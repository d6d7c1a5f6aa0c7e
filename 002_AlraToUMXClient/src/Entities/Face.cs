namespace AlraTo.UMXClient.Entities
{
    /// <summary>
    /// Class represents a face.
    /// </summary>
    public class Face
    {
        /// <summary>
        /// Property represents a face uid.
        /// </summary>
        public string FaceUID
        { 
            get; 
            set; 
        }

        /// <summary>
        /// Property represents a sub id.
        /// </summary>
        public int SubId
        {
            get;
            set;    
        }

        /// <summary>
        /// Property represents a face eye width.
        /// </summary>
        public int FaceEyeWidth
        {
            get;
            set;
        }   

        /// <summary>
        /// Property represents a size of face feature.
        /// </summary>
        public long FaceFeatureSize
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents a face frontal score.
        /// </summary>
        public float FaceFrontalScore
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents a face left eye x.
        /// </summary>
        public int FaceLeftEyeX
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents a face right eye x.
        /// </summary>
        public int FaceRightEyeX
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents a face roll.
        /// </summary>
        public float FaceRoll
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents a face score.
        /// </summary>
        public float FaceScore
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents a face LED state.
        /// </summary>
        public int FaceLEDState
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents a enrol face feature.
        /// </summary>
        public EnrolFaceFeature EnrolFaceFeature
        {
            get;
            set;    
        }
    }
}
