/*
 * Data contract for one face record keyed by user_uuid and sub_id, holding eye geometry, scores,
 * LED state and the feature itself as a string. JSON keys are the DataMember names, so renaming a
 * property leaves the wire format unchanged, while changing a Name alters it. Feature size is long
 * while the other counts are int.
 */
using System;
using System.Runtime.Serialization;

namespace AlraTo.UMXClient.Packets
{
	[DataContract]
	internal class FaceData
	{
		[DataMember(Name = "user_uuid")]
		public String UserUUID { get; set; }
		[DataMember(Name = "sub_id")]
		public int SubId { get; set; }
		[DataMember(Name = "face_eye_width")]
		public int FaceEyeWidth { get; set; }
		[DataMember(Name = "face_feature_size")]
		public long FaceFeatureSize { get; set; }
		[DataMember(Name = "face_frontal_score")]
		public double FaceFrontalScore { get; set; }
		[DataMember(Name = "face_left_eye_x")]
		public int FaceLeftEyeX { get; set; }
		[DataMember(Name = "face_right_eye_x")]
		public int FaceRightEyeX { get; set; }
		[DataMember(Name = "face_roll")]
		public double FaceRoll { get; set; }
		[DataMember(Name = "face_score")]
		public double FaceScore { get; set; }
		[DataMember(Name = "face_LED_state")]
		public int FaceLEDState { get; set; }
		[DataMember(Name = "face_feature")]
		public string FaceFeature { get; set; }
	}
}
