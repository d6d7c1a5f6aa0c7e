using AlraTo.UMXClient.Entities;
using System;
using System.Drawing;

namespace AlraTo.UMXClient.Events
{
    /// <summary>
    /// Represents Match Data for Found Match.
    /// </summary>
    internal class FoundMatchDataEventArgs
    {
        /// <summary>
        /// Property represents status of match back card read completed.
        /// </summary>
        public bool Completed
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents encounter id.
        /// </summary>
        public string EncounterId
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents timestamp.
        /// </summary>
        public System.DateTime Timestamp
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents serial number.
        /// </summary>
        public string SerialNumber
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents UUID.
        /// </summary>
        public string UUID
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents LID.
        /// </summary>
        public int LogId
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents image of left eye.
        /// </summary>
        public Image LeftEye
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents left eye 8 bit BMP byte array.
        /// </summary>
        public byte[] LeftEye8bitBmpByteArray
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents left eye image quality metrics.
        /// </summary>
        public ImageQualityMetrics LeftEyeImageQualityMetrics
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
        /// Property represents right eye 8 bit BMP byte array.
        /// </summary>
        public byte[] RightEye8bitBmpByteArray
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents right eye image quality metrics.
        /// </summary>
        public ImageQualityMetrics RightEyeImageQualityMetrics
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents iris template.
        /// </summary>
        public IrisTemplate IrisTemplate
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents image of iris off face.
        /// </summary>
        public Image IrisOffFace
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents iris off face 24 bit BMP byte array.
        /// </summary>
        public byte[] IrisOffFace24bitBmpByteArray
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents iris off face feature info.
        /// </summary>
        public FaceFeatureInfo IrisOffFaceFeatureInfo
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents iris off face feature.
        /// </summary>
        public FaceFeature IrisOffFaceFeature
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents image of far off face.
        /// </summary>
        public Image FarOffFace
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents far off face 24 bit BMP byte array.
        /// </summary>
        public byte[] FarOffFace24bitBmpByteArray
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents far off face feature info.
        /// </summary>
        public FaceFeatureInfo FarOffFaceFeatureInfo
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents far off face feature.
        /// </summary>
        public FaceFeature FarOffFaceFeature
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents image of far on face.
        /// </summary>
        public Image FarOnFace
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents far on face 8 bit BMP byte array.
        /// </summary>
        public byte[] FarOnFace8bitBmpByteArray
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents far on face feature info.
        /// </summary>
        public FaceFeatureInfo FarOnFaceFeatureInfo
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents far on face feature.
        /// </summary>
        public FaceFeature FarOnFaceFeature
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents image of near off face.
        /// </summary>
        public Image NearOffFace
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents near off face 24 bit BMP byte array.
        /// </summary>
        public byte[] NearOffFace24bitBmpByteArray
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents near off face feature info.
        /// </summary>
        public FaceFeatureInfo NearOffFaceFeatureInfo
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents near off face feature.
        /// </summary>
        public FaceFeature NearOffFaceFeature
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents image of near on face.
        /// </summary>
        public Image NearOnFace
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents near on face 8 bit BMP byte array.
        /// </summary>
        public byte[] NearOnFace8bitBmpByteArray
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents near on face feature info.
        /// </summary>
        public FaceFeatureInfo NearOnFaceFeatureInfo
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents near on face feature.
        /// </summary>
        public FaceFeature NearOnFaceFeature
        {
            get;
            set;
        }
    }
}
