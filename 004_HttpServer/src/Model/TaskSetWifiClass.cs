using UniversalOfflineSDK;

namespace HttpServer.Model
{
    /// <summary>
    /// wifi设置
    /// </summary>
    public class TaskSetWifiClass : TaskInfoClass
    {
        /// <summary>
        /// wifi信息
        /// </summary>
        public SetWifiParam wifiMsg { get; set; }
    }
}
