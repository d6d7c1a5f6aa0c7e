/*
 * Data contract for a device capture record, mapping snake_case keys to properties. Images, iris
 * enrol templates and face features travel as base64 strings and the timestamp as text, so
 * consumers decode and parse them. Eye data comes in left and right sets, each with quality
 * figures and a duplicate UUID. Face data comes in five captures (iris off, far off, far on, near
 * off, near on), each with the same group of ten fields. Members absent from a payload keep
 * default values: null, 0 or false.
 */
using System.Runtime.Serialization;

namespace AlraTo.UMXClient.Packets
{
    /// <summary>
    /// Only members marked DataMember take part in serialization; the Name values, not the property
    /// names, are the wire keys.
    /// </summary>
    [DataContract]
    internal class BiometricData
    {
        /// <summary>
        /// Device-assigned encounter identifier, passed through as text.
        /// </summary>
        [DataMember(Name = "encounter_id")] public string EncounterId { get; set; }

        /// <summary>
        /// Kept as a string; conversion to DateTime is left to the consumer.
        /// </summary>
        [DataMember(Name = "timestamp")] public string Timestamp { get; set; }
        [DataMember(Name = "serial_number")] public string SerialNumber { get; set; }
        /// <summary>
        /// Base64 image data, null or empty when this eye was not captured.
        /// </summary>
        [DataMember(Name = "left_eye")] public string LeftEye { get; set; }

        /// <summary>
        /// The iris quality figures are doubles, while the face scores below are floats.
        /// </summary>
        [DataMember(Name = "left_eye_usable_iris_area")]
        public double LeftEyeUsableIrisArea { get; set; }

        [DataMember(Name = "left_eye_quality_score")]
        public double LeftEyeQualityScore { get; set; }

        /// <summary>
        /// The device's own pass/fail flag for left eye quality; it is also false when the key is
        /// absent.
        /// </summary>
        [DataMember(Name = "left_eye_quality_ok")]
        public bool LeftEyeQualityOk { get; set; }

        /// <summary>
        /// Base64 enrol template for the left eye, null when absent.
        /// </summary>
        [DataMember(Name = "left_eye_enrol_template")]
        public string LeftEyeEnrolTemplate { get; set; }

        /// <summary>
        /// Set when the device reports a matching duplicate for this eye.
        /// </summary>
        [DataMember(Name = "left_eye_duplicate_uuid")]
        public string LeftEyeDuplicateUUID { get; set; }

        /// <summary>
        /// The right eye fields mirror the left eye set key for key.
        /// </summary>
        [DataMember(Name = "right_eye")] public string RightEye { get; set; }

        [DataMember(Name = "right_eye_usable_iris_area")]
        public double RightEyeUsableIrisArea { get; set; }

        [DataMember(Name = "right_eye_quality_score")]
        public double RightEyeQualityScore { get; set; }

        [DataMember(Name = "right_eye_quality_ok")]
        public bool RightEyeQualityOk { get; set; }

        [DataMember(Name = "right_eye_enrol_template")]
        public string RightEyeEnrolTemplate { get; set; }

        [DataMember(Name = "right_eye_duplicate_uuid")]
        public string RightEyeDuplicateUUID { get; set; }

        /* Iris Off Face */
        [DataMember(Name = "iris_off_face")] public string IrisOffFace { get; set; }

        /// <summary>
        /// Eye width and eye x positions are integers, while feature size is a long.
        /// </summary>
        [DataMember(Name = "iris_off_face_eye_width")]
        public int IrisOffFaceEyeWidth { get; set; }

        [DataMember(Name = "iris_off_face_feature_size")]
        public long IrisOffFaceFeatureSize { get; set; }

        /// <summary>
        /// The key says frontal_score but the property says FrontalFaceScore; keep the key when
        /// renaming the property.
        /// </summary>
        [DataMember(Name = "iris_off_face_frontal_score")]
        public float IrisOffFaceFrontalFaceScore { get; set; }

        [DataMember(Name = "iris_off_face_left_eye_x")]
        public int IrisOffFaceLeftEyeX { get; set; }

        [DataMember(Name = "iris_off_face_right_eye_x")]
        public int IrisOffFaceRightEyeX { get; set; }

        /// <summary>
        /// Roll and score arrive as floats.
        /// </summary>
        [DataMember(Name = "iris_off_face_roll")]
        public float IrisOffFaceRoll { get; set; }

        [DataMember(Name = "iris_off_face_score")]
        public float IrisOffFaceScore { get; set; }

        /// <summary>
        /// The key keeps upper-case LED exactly as written here and in every face block.
        /// </summary>
        [DataMember(Name = "iris_off_face_LED_state")]
        public int IrisOffFaceLEDState { get; set; }

        /// <summary>
        /// Base64 face feature for this capture, decoded by consumers.
        /// </summary>
        [DataMember(Name = "iris_off_face_feature")]
        public string IrisOffFaceFeature { get; set; }

        /// <summary>
        /// Set when the device reports a duplicate for this face capture.
        /// </summary>
        [DataMember(Name = "iris_off_face_duplicate_uuid")]
        public string IrisOffFaceDuplicateUUID { get; set; }

        /* Far Off Face */
        [DataMember(Name = "far_off_face")] public string FarOffFace { get; set; }

        /// <summary>
        /// The far off block repeats the iris off group under the far_off_face_ prefix.
        /// </summary>
        [DataMember(Name = "far_off_face_eye_width")]
        public int FarOffFaceEyeWidth { get; set; }

        [DataMember(Name = "far_off_face_feature_size")]
        public long FarOffFaceFeatureSize { get; set; }

        [DataMember(Name = "far_off_face_frontal_score")]
        public float FarOffFaceFrontalFaceScore { get; set; }

        [DataMember(Name = "far_off_face_left_eye_x")]
        public int FarOffFaceLeftEyeX { get; set; }

        [DataMember(Name = "far_off_face_right_eye_x")]
        public int FarOffFaceRightEyeX { get; set; }

        [DataMember(Name = "far_off_face_roll")]
        public float FarOffFaceRoll { get; set; }

        [DataMember(Name = "far_off_face_score")]
        public float FarOffFaceScore { get; set; }

        [DataMember(Name = "far_off_face_LED_state")]
        public int FarOffFaceLEDState { get; set; }

        [DataMember(Name = "far_off_face_feature")]
        public string FarOffFaceFeature { get; set; }

        [DataMember(Name = "far_off_face_duplicate_uuid")]
        public string FarOffFaceDuplicateUUID { get; set; }

        /* Far On Face */
        [DataMember(Name = "far_on_face")] public string FarOnFace { get; set; }

        /// <summary>
        /// The far on block repeats the same ten fields under the far_on_face_ prefix.
        /// </summary>
        [DataMember(Name = "far_on_face_eye_width")]
        public int FarOnFaceEyeWidth { get; set; }

        [DataMember(Name = "far_on_face_feature_size")]
        public long FarOnFaceFeatureSize { get; set; }

        [DataMember(Name = "far_on_face_frontal_score")]
        public float FarOnFaceFrontalFaceScore { get; set; }

        [DataMember(Name = "far_on_face_left_eye_x")]
        public int FarOnFaceLeftEyeX { get; set; }

        [DataMember(Name = "far_on_face_right_eye_x")]
        public int FarOnFaceRightEyeX { get; set; }

        [DataMember(Name = "far_on_face_roll")]
        public float FarOnFaceRoll { get; set; }

        [DataMember(Name = "far_on_face_score")]
        public float FarOnFaceScore { get; set; }

        [DataMember(Name = "far_on_face_LED_state")]
        public int FarOnFaceLEDState { get; set; }

        [DataMember(Name = "far_on_face_feature")]
        public string FarOnFaceFeature { get; set; }

        [DataMember(Name = "far_on_face_duplicate_uuid")]
        public string FarOnFaceDuplicateUUID { get; set; }

        /* Near Off Face */
        [DataMember(Name = "near_off_face")] public string NearOffFace { get; set; }

        /// <summary>
        /// The near off block repeats the same ten fields under the near_off_face_ prefix.
        /// </summary>
        [DataMember(Name = "near_off_face_eye_width")]
        public int NearOffFaceEyeWidth { get; set; }

        [DataMember(Name = "near_off_face_feature_size")]
        public long NearOffFaceFeatureSize { get; set; }

        [DataMember(Name = "near_off_face_frontal_score")]
        public float NearOffFaceFrontalFaceScore { get; set; }

        [DataMember(Name = "near_off_face_left_eye_x")]
        public int NearOffFaceLeftEyeX { get; set; }

        [DataMember(Name = "near_off_face_right_eye_x")]
        public int NearOffFaceRightEyeX { get; set; }

        [DataMember(Name = "near_off_face_roll")]
        public float NearOffFaceRoll { get; set; }

        [DataMember(Name = "near_off_face_score")]
        public float NearOffFaceScore { get; set; }

        [DataMember(Name = "near_off_face_LED_state")]
        public int NearOffFaceLEDState { get; set; }

        [DataMember(Name = "near_off_face_feature")]
        public string NearOffFaceFeature { get; set; }

        [DataMember(Name = "near_off_face_duplicate_uuid")]
        public string NearOffFaceDuplicateUUID { get; set; }

        /* Near On Face */
        [DataMember(Name = "near_on_face")] public string NearOnFace { get; set; }

        /// <summary>
        /// The near on block repeats the same ten fields under the near_on_face_ prefix.
        /// </summary>
        [DataMember(Name = "near_on_face_eye_width")]
        public int NearOnFaceEyeWidth { get; set; }

        [DataMember(Name = "near_on_face_feature_size")]
        public long NearOnFaceFeatureSize { get; set; }

        [DataMember(Name = "near_on_face_frontal_score")]
        public float NearOnFaceFrontalFaceScore { get; set; }

        [DataMember(Name = "near_on_face_left_eye_x")]
        public int NearOnFaceLeftEyeX { get; set; }

        [DataMember(Name = "near_on_face_right_eye_x")]
        public int NearOnFaceRightEyeX { get; set; }

        [DataMember(Name = "near_on_face_roll")]
        public float NearOnFaceRoll { get; set; }

        [DataMember(Name = "near_on_face_score")]
        public float NearOnFaceScore { get; set; }

        [DataMember(Name = "near_on_face_LED_state")]
        public int NearOnFaceLEDState { get; set; }

        [DataMember(Name = "near_on_face_feature")]
        public string NearOnFaceFeature { get; set; }

        [DataMember(Name = "near_on_face_duplicate_uuid")]
        public string NearOnFaceDuplicateUUID { get; set; }

        /// <summary>
        /// Error text from the device for this capture, null when absent.
        /// </summary>
        [DataMember(Name = "error_message")] public string ErrorMessage { get; set; }

        /// <summary>
        /// Version of the enrol template layout, carried under the record_version key.
        /// </summary>
        [DataMember(Name = "record_version")] public int RecordVersion { get; set; }
    }
}
