/*
 * Plain property holders with no logic. The record search and delete parameter classes derive from
 * TaskInfoClass, and each has an IC-card variant of identical shape. TaskInfoData stands apart and
 * carries a task number, a result flag and a JSON string.
 */
namespace HttpServer.Model
{
	// 按查询参数检索信息参数
	public class TaskFindRecordsClass : TaskInfoClass
	{
		public string personId { get; set; }
		public string startTime { get; set; }
		public string endTime { get; set; }
		public int length { get; set; }
		public int index { get; set; }
	}

	// 按时间删除记录参数
	public class TaskDeleteRecordsClass : TaskInfoClass
	{

		public string time { get; set; }
	}

	// 按时间删除记录参数
	public class TaskDeleteRecordsByUnixTimeClass : TaskInfoClass
	{

		/// <summary>
		/// Held as a string, unlike the int length and index fields of the search classes.
		/// </summary>
		public string unixTime { get; set; }
	}
	// IC卡检索执行

	public class TaskFindICRecordsClass : TaskInfoClass
	{
		public string personId { get; set; }
		public string startTime { get; set; }
		public string endTime { get; set; }
		public int length { get; set; }
		public int index { get; set; }
	}

	// 按时间删除记录IC卡
	public class TaskDeleteICRecordsClass : TaskInfoClass
	{

		public string time { get; set; }
	}

	// 按时间删除记录参数
	public class TaskDeleteICRecordsByUnixTimeClass : TaskInfoClass
	{

		public string unixTime { get; set; }
	}
	// 服务器返回参数
	public class TaskInfoData
	{
		public string TaskNo { get; set; }
		public bool Result { get; set; }
		public string JsonStr { get; set; }
	}
}
