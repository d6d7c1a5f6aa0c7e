using UniversalOfflineSDK;

namespace HttpServer.Model
{
    /// <summary>
    /// 重置设备
    /// </summary>
    public class TaskDeviceResetClass: TaskInfoClass
    {
        /// <summary>
        /// 是否删除本地数据库
        /// </summary>
        public bool delete { get; set; }
    }
}
