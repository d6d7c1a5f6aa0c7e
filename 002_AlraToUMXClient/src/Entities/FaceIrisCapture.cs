using System.Drawing;

namespace AlraTo.UMXClient.Entities
{
    /// <summary>
    /// Class represents capture of face and iris.
    /// </summary>
    public class FaceIrisCapture
    {
        /// <summary>
        /// Property represents image of left eye.
        /// </summary>
        public Image LeftEye
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents image of right eye.
        /// </summary>
        public Image RightEye
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents image of face.
        /// </summary>
        public Image FaceImage
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents data of distance from device.
        /// </summary>
        public int AvgDistance
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents left boundart.
        /// </summary>
        public int LeftBoundary
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents right boundary.
        /// </summary>
        public int RightBoundary
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents x coordinate of left iris center.
        /// </summary>
        public int LeftIrisCenterX
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents x coordinate of right iris center.
        /// </summary>
        public int RightIrisCenterX
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents y coordinate of left iris center.
        /// </summary>
        public int LeftIrisCenterY
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents y coordinate of right iris center.
        /// </summary>
        public int RightIrisCenterY
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents x coordinate of left eye center.
        /// </summary>
        public int LeftEyeCenterX
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents x coordinate of right eye center.
        /// </summary>
        public int RightEyeCenterX
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents y coordinate of left eye center.
        /// </summary>
        public int LeftEyeCenterY
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents y coordinate of right eye center.
        /// </summary>
        public int RightEyeCenterY
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents left iris radius.
        /// </summary>
        public int LeftIrisRadius
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents right iris radius.
        /// </summary>
        public int RightIrisRadius
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents left distance.
        /// </summary>
        public int LeftDistance
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents right distance.
        /// </summary>
        public int RightDistance
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents message.
        /// </summary>
        public int Message
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents iris off face switch.
        /// </summary>
        public bool SwitchFlag
        {
            get;
            set;
        }
    }
}
