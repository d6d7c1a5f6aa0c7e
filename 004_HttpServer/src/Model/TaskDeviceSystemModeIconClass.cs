namespace HttpServer.Model
{
    /// <summary>
    /// 进入系统小齿轮
    /// </summary>
    public class TaskDeviceSystemModeIconClass : TaskInfoClass
    {
        /// <summary>
        /// 模式：yes、no
        /// </summary>
        public string isShow { get; set; }
    }
}
