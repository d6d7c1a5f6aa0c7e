namespace HttpServer.Model
{
    /// <summary>
    /// 设备升级
    /// </summary>
    public class TaskDeviceUpgradeClass: TaskInfoClass
    {
        /// <summary>
        /// url
        /// </summary>
        public string url { get; set; }

    }
}
