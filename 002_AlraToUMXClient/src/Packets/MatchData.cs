/*
 * Describes one match record in JSON: identifying fields, then a block per eye, then five face
 * blocks prefixed iris_off_face, far_off_face, far_on_face, near_off_face and near_on_face. Each
 * face block repeats the same ten keys under its own prefix, mirroring FaceData without user_uuid
 * and sub_id, but holds frontal score, roll and score as float where FaceData uses double. Keys
 * come only from the DataMember names.
 */
using System.Runtime.Serialization;

namespace AlraTo.UMXClient.Packets
{
	[DataContract]
	internal class MatchData
	{
		/// <summary>
		/// None of these members is marked required, so a payload lacking a key leaves it null or
		/// zero instead of failing to deserialize.
		/// </summary>
		[DataMember(Name = "encounter_id")]
		public string EncounterId { get; set; }

		/// <summary>
		/// Kept as raw text, so its format is not checked here; turning it into a DateTime such as
		/// MatchLogEventArgs.Timestamp takes an explicit parse.
		/// </summary>
		[DataMember(Name = "timestamp")]
		public string Timestamp { get; set; }

		[DataMember(Name = "serial_number")]
		public string SerialNumber { get; set; }

		[DataMember(Name = "uuid")]
		public string UUID { get; set; }

		/// <summary>
		/// The only integer among the identifiers; a JSON value beyond Int32 range cannot be read
		/// into it.
		/// </summary>
		[DataMember(Name = "log_id")]
		public int LogId { get; set; }

		/// <summary>
		/// Left eye block: the eye itself as a string, then usable area, quality score, pass flag
		/// and template; the right eye block below uses the same five suffixes with a right_eye
		/// prefix.
		/// </summary>
		[DataMember(Name = "left_eye")]
		public string LeftEye { get; set; }

		[DataMember(Name = "left_eye_usable_iris_area")]
		public double LeftEyeUsableIrisArea { get; set; }

		[DataMember(Name = "left_eye_quality_score")]
		public double LeftEyeQualityScore { get; set; }

		/// <summary>
		/// Defaults to false when the key is absent, which cannot be told apart from an explicit
		/// false.
		/// </summary>
		[DataMember(Name = "left_eye_quality_ok")]
		public bool LeftEyeQualityOk { get; set; }

		[DataMember(Name = "left_eye_iris_template")]
		public string LeftEyeIrisTemplate { get; set; }

		[DataMember(Name = "right_eye")]
		public string RightEye { get; set; }

		[DataMember(Name = "right_eye_usable_iris_area")]
		public double RightEyeUsableIrisArea { get; set; }

		[DataMember(Name = "right_eye_quality_score")]
		public double RightEyeQualityScore { get; set; }

		[DataMember(Name = "right_eye_quality_ok")]
		public bool RightEyeQualityOk { get; set; }

		[DataMember(Name = "right_eye_iris_template")]
		public string RightEyeIrisTemplate { get; set; }

		/// <summary>
		/// First face block: the bare prefix carries the face string and nine more keys append a
		/// suffix to it, e.g. iris_off_face plus _eye_width gives iris_off_face_eye_width.
		/// </summary>
		[DataMember(Name = "iris_off_face")]
		public string IrisOffFace { get; set; }

		[DataMember(Name = "iris_off_face_eye_width")]
		public int IrisOffFaceEyeWidth { get; set; }

		/// <summary>
		/// Feature sizes are long in every face block, as in FaceData.FaceFeatureSize, while
		/// widths, positions and LED state stay int.
		/// </summary>
		[DataMember(Name = "iris_off_face_feature_size")]
		public long IrisOffFaceFeatureSize { get; set; }

		/// <summary>
		/// The property says FrontalFaceScore but the key ends in frontal_score, as in FaceData;
		/// float here keeps only about seven significant digits, so 0.123456789 comes back as
		/// roughly 0.1234568.
		/// </summary>
		[DataMember(Name = "iris_off_face_frontal_score")]
		public float IrisOffFaceFrontalFaceScore { get; set; }

		[DataMember(Name = "iris_off_face_left_eye_x")]
		public int IrisOffFaceLeftEyeX { get; set; }

		[DataMember(Name = "iris_off_face_right_eye_x")]
		public int IrisOffFaceRightEyeX { get; set; }

		[DataMember(Name = "iris_off_face_roll")]
		public float IrisOffFaceRoll { get; set; }

		[DataMember(Name = "iris_off_face_score")]
		public float IrisOffFaceScore { get; set; }

		[DataMember(Name = "iris_off_face_LED_state")]
		public int IrisOffFaceLEDState { get; set; }

		[DataMember(Name = "iris_off_face_feature")]
		public string IrisOffFaceFeature { get; set; }
		/// <summary>
		/// far_off_face block, laid out exactly like the iris_off_face block above.
		/// </summary>
		[DataMember(Name = "far_off_face")]
		public string FarOffFace { get; set; }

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
		/// <summary>
		/// far_on_face block, with the same ten-key layout.
		/// </summary>
		[DataMember(Name = "far_on_face")]
		public string FarOnFace { get; set; }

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
		/// <summary>
		/// near_off_face block, with the same ten-key layout.
		/// </summary>
		[DataMember(Name = "near_off_face")]
		public string NearOffFace { get; set; }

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
		/// <summary>
		/// near_on_face block, the last; each block is spelled out member by member with no shared
		/// type, so adding another means repeating all ten members under a new prefix.
		/// </summary>
		[DataMember(Name = "near_on_face")]
		public string NearOnFace { get; set; }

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
	}
}
