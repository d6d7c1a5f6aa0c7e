using System;
using AlraTo.UMXClient.Entities;

namespace AlraTo.UMXClient.Events
{
	/// <summary>
	/// The four distance and LED variants line up with the face block prefixes in MatchData, plus
	/// face, iris-on-face and enrolment kinds.
	/// </summary>
	public enum MatchType
	{
		NearOff,
		NearOn,
		FarOff,
		FarOn,
		Face,
		IrisOnFace,
		Enroll,
	}

	/// <summary>
	/// Public match log event data exposed to library users.
	/// </summary>
	public class MatchLogEventArgs
	{
		public MatchType Type { get; set; }
		public string SubjectUID { get; set; }
		public string Info { get; set; }
		public DateTime Timestamp { get; set; }
		public string SerialNumber { get; set; }
	}
}
