/*
 * Public counterpart with the same five settable values; its MatchType can resolve through the
 * imported Entities namespace.
 */
using System;
using AlraTo.UMXClient.Entities;

namespace AlraTo.UMXClient.Events
{
	public class MatchLogEventArgs
	{
		public MatchType Type { get; set; }
		public string SubjectUID { get; set; }
		public string Info { get; set; }
		public DateTime Timestamp { get; set; }
		public string SerialNumber { get; set; }
	}
}
