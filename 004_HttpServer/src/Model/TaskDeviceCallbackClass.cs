namespace HttpServer.Model
{
    /// <summary>
    /// 获取设备回调信息
    /// </summary>
    public class TaskDeviceCallbackClass : TaskInfoClass
    {

    }
}
