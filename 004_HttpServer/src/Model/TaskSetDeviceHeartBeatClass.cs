using UniversalOfflineSDK;


namespace HttpServer.Model
{
    /// <summary>
    /// 设置设备心跳
    /// </summary>
    public class TaskSetDeviceHeartBeatClass : TaskInfoClass
    {
        /// <summary>
        /// 回调链接
        /// </summary>
        public string url { get; set; }

        /// <summary>
        /// 心跳间隔，单位秒
        /// </summary>
        public int interval { get; set; }
    }
}
