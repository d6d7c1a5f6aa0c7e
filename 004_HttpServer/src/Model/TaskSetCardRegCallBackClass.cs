namespace HttpServer.Model
{
    /// <summary>
    /// 设置注册卡片回调
    /// </summary>
    public class TaskSetCardRegCallBackClass : TaskInfoClass
    {
        /// <summary>
        /// 回调链接
        /// </summary>
        public string url { get; set; }
    }
}
