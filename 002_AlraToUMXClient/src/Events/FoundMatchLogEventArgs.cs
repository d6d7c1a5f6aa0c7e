/*
 * Settable holder for a match log entry's type, subject, info text, timestamp and serial number,
 * visible only inside this assembly.
 */
using System;

namespace AlraTo.UMXClient.Events
{
	internal class FoundMatchLogEventArgs
	{
		public MatchType Type { get; set; }
		public string SubjectUID { get; set; }
		public string Info { get; set; }
		public DateTime Timestamp { get; set; }
		public string SerialNumber { get; set; }
	}
}
