using UniversalOfflineSDK;

namespace HttpServer.Model
{
    /// <summary>
    /// 重启机器
    /// </summary>
    public class TaskRestartDeviceClass: TaskInfoClass
    {

    }
}
