/*
 * Data contract for one preview reply: left eye, right eye and face image as strings, then per-eye
 * integer geometry for eye and iris centers, iris radius, distance and boundary, plus an average
 * distance, an integer message and a switch flag. Each key maps to the DataMember name, not the
 * property name.
 */
using System.Runtime.Serialization;

namespace AlraTo.UMXClient.Packets
{
	[DataContract]
	internal class PreviewResponse
	{
		[DataMember(Name = "left_eye")]
		public string LeftEye { get; set; }
		[DataMember(Name = "right_eye")]
		public string RightEye { get; set; }

		[DataMember(Name = "face_image")]
		public string FaceImage { get; set; }
		/// <summary>
		/// Read as its own key, not computed from LeftDistance and RightDistance.
		/// </summary>
		[DataMember(Name = "avg_distance")]
		public int AvgDistance { get; set; }
		[DataMember(Name = "left_boundary")]
		public int LeftBoundary { get; set; }
		[DataMember(Name = "right_boundary")]
		public int RightBoundary { get; set; }
		[DataMember(Name = "left_iris_center_x")]
		public int LeftIrisCenterX { get; set; }
		[DataMember(Name = "right_iris_center_x")]
		public int RightIrisCenterX { get; set; }
		[DataMember(Name = "left_iris_center_y")]
		public int LeftIrisCenterY { get; set; }
		[DataMember(Name = "right_iris_center_y")]
		public int RightIrisCenterY { get; set; }
		[DataMember(Name = "left_eye_center_x")]
		public int LeftEyeCenterX { get; set; }
		[DataMember(Name = "right_eye_center_x")]
		public int RightEyeCenterX { get; set; }
		[DataMember(Name = "left_eye_center_y")]
		public int LeftEyeCenterY { get; set; }
		[DataMember(Name = "right_eye_center_y")]
		public int RightEyeCenterY { get; set; }
		[DataMember(Name = "left_iris_radius")]
		public int LeftIrisRadius { get; set; }
		[DataMember(Name = "right_iris_radius")]
		public int RightIrisRadius { get; set; }
		[DataMember(Name = "left_distance")]
		public int LeftDistance { get; set; }
		[DataMember(Name = "right_distance")]
		public int RightDistance { get; set; }
		/// <summary>
		/// Holds an integer rather than text; like every member here it stays at its default when
		/// the key is absent.
		/// </summary>
		[DataMember(Name = "message")]
		public int Message { get; set; }
		[DataMember(Name = "switch_flag")]
		public bool SwitchFlag { get; set; }
	}
}
