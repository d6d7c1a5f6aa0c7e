namespace HttpServer.Model
{
    /// <summary>
    /// 进入系统
    /// </summary>
    public class TaskDeviceSystemModeClass : TaskInfoClass
    {
        /// <summary>
        /// 模式：disable、deviceSet、callbackSet
        /// </summary>
        public string systemMode { get; set; }
    }
}
