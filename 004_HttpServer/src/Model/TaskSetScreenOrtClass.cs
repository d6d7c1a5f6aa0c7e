namespace HttpServer.Model
{
    /// <summary>
    /// 设置屏幕显示方向
    /// </summary>
    public class TaskSetScreenOrtClass : TaskInfoClass
    {
        /// <summary>
        /// 屏幕方向: hengping、shuping
        /// </summary>
        public string orientation { get; set; }
    }
}
