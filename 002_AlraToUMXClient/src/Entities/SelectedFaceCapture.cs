using System.Drawing;

namespace AlraTo.UMXClient.Entities
{
    /// <summary>
    /// Class represents selected face capture.
    /// </summary>
    public class SelectedFaceCapture
    {

        /// <summary>
        /// Property represents capture of selected face off image.
        /// </summary>
        public Image FaceOff
        {
            get;
            set;
        }


        /// <summary>
        /// Property represents face off 24 bit BMP byte array.
        /// </summary>
        public byte[] FaceOff24bitBmpByteArray
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents capture of selected face on image.
        /// </summary>
        public Image FaceOn
        {
            get;
            set;
        }
    }
}
