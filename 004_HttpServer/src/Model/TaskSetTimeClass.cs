namespace HttpServer.Model
{
    /// <summary>
    /// 设置设备时间
    /// </summary>
    public class TaskSetTimeClass : TaskInfoClass
    {
        /// <summary>
        /// 时间戳
        /// </summary>
        public string timestamp { get; set; }
    }
}
