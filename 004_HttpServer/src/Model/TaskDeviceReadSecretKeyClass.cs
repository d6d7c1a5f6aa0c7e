namespace HttpServer.Model
{
    /// <summary>
    /// 读取设备密钥
    /// </summary>
    public class TaskDeviceReadSecretKeyClass : TaskInfoClass
    {
    }
}
