using System;
using System.Drawing;
using AlraTo.UMXClient.Entities;

namespace AlraTo.UMXClient.Events
{
    /// <summary>
    /// Event assigned when an Image Capture mode completes
    /// </summary>
    public class CaptureCompletedEventArgs
    {
        /// <summary>
        /// Indicates whether or not the capture was successful.
        /// </summary>
        public bool Completed { get; set; }

        /// <summary>
        /// Unique GUID returned from the device for the capture/encounter.  Note that all encounters will have a unique UUID, but only those that
        /// The device does a duplicate check on are logged here.
        /// </summary>
        public string EncounterId { get; set; }

        /// <summary>
        /// Timestamp of capture event.
        /// </summary>
        public DateTime Timestamp { get; set; }

        /// <summary>
        /// Serial number of the device that did the capture.
        /// </summary>
        public string SerialNumber { get; set; }

        /// <summary>
        /// Left eye image.  This returns an 8-bit BMP of the image with reduced
        /// grey levels.  This can be used by standard tools for quality evaluation
        /// and manual operator recognition/enrollment
        /// </summary>
        public Image LeftEye { get; set; }

        /// <summary>
        /// Full size left eye image as an 8-bit BMP with standard grey levels.
        /// </summary>
        public byte[] LeftEye8bitBmpByteArray { get; set; }

        /// <summary>
        /// Quality Metrics for the left iris image
        /// </summary>
        public ImageQualityMetrics LeftEyeImageQualityMetrics { get; set; }

        /// <summary>
        /// GUID of a matching left eye duplicate, if found
        /// </summary>
        public string LeftEyeDuplicateUUID { get; set; }

        /// <summary>
        /// Right eye image.  This returns an 8-bit BMP of the image with reduced
        /// grey levels.  This can be used by standard tools for quality evaluation
        /// and manual operator recognition/enrollment
        /// </summary>
        public Image RightEye { get; set; }

        /// <summary>
        /// Full size right eye image as an 8-bit BMP with standard grey levels.
        /// </summary>
        public byte[] RightEye8bitBmpByteArray { get; set; }

        /// <summary>
        /// Quality Metrics for the right iris image
        /// </summary>
        public ImageQualityMetrics RightEyeImageQualityMetrics { get; set; }

        /// <summary>
        /// GUID of a matching right eye duplicate, if found
        /// </summary>
        public string RightEyeDuplicateUUID { get; set; }

        /// <summary>
        /// Iris template containing both the left and right eye templates for this encounter.
        /// </summary>
        public EnrolTemplate EnrolTemplate { get; set; }

        /// <summary>
        /// Image of the subject's face captured at iris capture time.  Normally it's below the
        /// minimum interpupillary distance and is discarded, but this returns the raw image
        /// in case it is of use to users.  This returns at 24-bit.
        /// </summary>
        public Image IrisOffFace { get; set; }

        // Most integrators can ignore this field
        public byte[] IrisOffFace24bitBmpByteArray { get; set; }

        /// <summary>
        /// Image of the subject's face captured at the end of a support session.  This is the first
        /// of the two captures around the support session.  If unused, this Image object will be null
        /// This returns a 24-bit image.
        /// </summary>
        public Image FarOffFace { get; set; }

        // Most integrators can ignore this field
        public byte[] FarOffFace24bitBmpByteArray { get; set; }

        // Most of the below fields are for statistical purposes
        public FaceFeatureInfo FarOffFaceFeatureInfo { get; set; }

        /// <summary>
        /// This is not set by the match polling path, which fills FaceFeature properties on a
        /// different args type.
        /// </summary>
        public EnrolFaceFeature EnrolFarOffFaceFeature { get; set; }

        /// <summary>
        /// This is null unless the device found a duplicate for this face.
        /// </summary>
        public string FarOffFaceDuplicateUUID { get; set; }

        /// <summary>
        /// Image of the subject's face captured immediately at the end of a support session.  If unused, 
        /// this Image object will be null.  This returns an 8-bit BMP image with standard grey levels.
        /// This is likely the image you want to use for display purposes, as the other two face images
        /// are of lower quality.
        /// </summary>
        public Image FarOnFace { get; set; }

        // Most integrators can ignore this field
        public byte[] FarOnFace8bitBmpByteArray { get; set; }

        // Most of the below fields are for statistical purposes
        public FaceFeatureInfo FarOnFaceFeatureInfo { get; set; }

        /// <summary>
        /// This stays null when FarOnFace is absent.
        /// </summary>
        public EnrolFaceFeature EnrolFarOnFaceFeature { get; set; }

        public string FarOnFaceDuplicateUUID { get; set; }

        /// <summary>
        /// Image of the subject's face captured just before and during a support session.  If unused, this
        /// Image object will be null.  This returns a 24-bit Image.
        /// </summary>
        public Image NearOffFace { get; set; }

        // Most integrators can ignore this field
        public byte[] NearOffFace24bitBmpByteArray { get; set; }

        // Most of the below fields are for statistical purposes
        public FaceFeatureInfo NearOffFaceFeatureInfo { get; set; }

        /// <summary>
        /// This stays null when NearOffFace is absent.
        /// </summary>
        public EnrolFaceFeature EnrolNearOffFaceFeature { get; set; }

        public string NearOffFaceDuplicateUUID { get; set; }

        /// <summary>
        /// Image of the subject's face captured at the beginning of a support session.  If unused, this Image
        /// object will be null  This returns an 8-bit BMP image with standard grey levels.
        /// This is likely the image you want to display in any UI that shows the face image.
        /// </summary>
        public Image NearOnFace { get; set; }

        // Most integrators can ignore this field
        public byte[] NearOnFace8bitBmpByteArray { get; set; }

        // Most of the below fields are for statistical purposes
        public FaceFeatureInfo NearOnFaceFeatureInfo { get; set; }

        /// <summary>
        /// This stays null when NearOnFace is absent.
        /// </summary>
        public EnrolFaceFeature EnrolNearOnFaceFeature { get; set; }

        /// <summary>
        /// This is null unless the device found a duplicate for this face.
        /// </summary>
        public string NearOnFaceDuplicateUUID { get; set; }

        /// <summary>
        /// Any error message that might have occurred during a capture attempt.
        /// </summary>
        public string ErrorMessage { get; set; }
        
        /// <summary>
        /// Version number of our EnrolTemplate struct, obviously required to know what the packing conventions are
        /// Whenever the EnrolTemplate structure changes, we increment this number
        /// </summary>
        public int RecordVersion { get; set; }
    }
}
