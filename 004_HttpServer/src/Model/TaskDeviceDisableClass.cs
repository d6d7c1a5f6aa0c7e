using UniversalOfflineSDK;

namespace HttpServer.Model
{
    /// <summary>
    /// 禁用设备
    /// </summary>
    public class TaskDeviceDisableClass : TaskInfoClass
    {
        /// <summary>
        /// 是否禁用
        /// </summary>
        public bool isDisable { get; set; }
    }
}
