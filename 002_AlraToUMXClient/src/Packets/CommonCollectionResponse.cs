using System.Runtime.Serialization;

namespace AlraTo.UMXClient.Packets
{
	/// <summary>
	/// Generic page envelope; HasMore drives the paging loops in SubjectOperations, which stop when
	/// it is false or Items is null or empty.
	/// </summary>
	[DataContract]
	internal class CommonCollectionResponse<TItem>
	{
		[DataMember(Name = "status_code")]
		public int StatusCode { get; set; }

		[DataMember(Name = "reason_phrase")]
		public string ReasonPhrase { get; set; }

		[DataMember(Name = "items")]
		public TItem[] Items { get; set; }

		[DataMember(Name = "page")]
		public int Page { get; set; }

		[DataMember(Name = "page_size")]
		public int PageSize { get; set; }

		[DataMember(Name = "total")]
		public int Total { get; set; }

		[DataMember(Name = "has_more")]
		public bool HasMore { get; set; }
	}
}
