namespace HttpServer.Model
{
    /// <summary>
    /// 写入设备密钥
    /// </summary>
    public class TaskDeviceWriteSecretKeyClass : TaskInfoClass
    {
        /// <summary>
        /// 写入的密钥
        /// </summary>
        public string writeSecretKey { get; set; }
    }
}
