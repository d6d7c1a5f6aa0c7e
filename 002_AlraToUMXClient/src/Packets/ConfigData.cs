/*
 * One titled setting in JSON with separate string, int, float and bool slots; an absent key leaves
 * its slot at the default.
 */
using System.Runtime.Serialization;

namespace AlraTo.UMXClient.Packets
{
	[DataContract]
	internal class ConfigData
	{
		[DataMember(Name = "title")]
		public string title { get; set; }
		[DataMember(Name = "string")]
		public string valString { get; set; }
		[DataMember(Name = "int")]
		public int valInt { get; set; }
		[DataMember(Name = "float")]
		public float valFloat { get; set; }
		[DataMember(Name = "bool")]
		public bool valBool { get; set; }
	}
}
