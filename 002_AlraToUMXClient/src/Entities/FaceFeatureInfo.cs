namespace AlraTo.UMXClient.Entities
{
    /// <summary>
    /// Class represents capture of faec feature's.
    /// </summary>
    public class FaceFeatureInfo
    {
        /// <summary>
        /// Constructor for FaceFeatureInfo.
        /// </summary>
        /// <param name="eyeWidth">eyeWidth.</param>
        /// <param name="featureSize">featureSize.</param>
        /// <param name="frontalFaceScore">frontalFaceScore.</param>
        /// <param name="leftEyeX">leftEyeX.</param>
        /// <param name="rightEyeX">rightEyeX.</param>
        /// <param name="roll">roll.</param>
        /// <param name="score">score.</param>
        /// <param name="ledState">ledState.</param>
        public FaceFeatureInfo(int eyeWidth, long featureSize, float frontalFaceScore,
            int leftEyeX, int rightEyeX, float roll, float score, int ledState)
        {
            EyeWidth = eyeWidth;
            FeatureSize = featureSize;
            FrontalFaceScore = frontalFaceScore;
            LeftEyeX = leftEyeX;
            RightEyeX = rightEyeX;
            Roll = roll;
            Score = score;
            LEDState = ledState;
        }

        /// <summary>
        /// Property represents data of eye width.
        /// </summary>
        public int EyeWidth 
        { 
            get; 
            set; 
        }

        /// <summary>
        /// Property represents data of feature size.
        /// </summary>
        public long FeatureSize 
        { 
            get; 
            set; 
        }

        /// <summary>
        /// Property represents data of frontal face score.
        /// </summary>
        public float FrontalFaceScore 
        { 
            get; 
            set; 
        }

        /// <summary>
        /// Property represents data of left eye x.
        /// </summary>
        public int LeftEyeX 
        { 
            get; 
            set; 
        }

        /// <summary>
        /// Property represents data of right eye x.
        /// </summary>
        public int RightEyeX 
        { 
            get; 
            set; 
        }

        /// <summary>
        /// Property represents data of roll.
        /// </summary>
        public float Roll 
        { 
            get; 
            set; 
        }

        /// <summary>
        /// Property represents data of score.
        /// </summary>
        public float Score 
        { 
            get; 
            set; 
        }

        /// <summary>
        /// Property represents data of LED state.
        /// </summary>
        public int LEDState 
        { 
            get; 
            set; 
        }
    }
}
