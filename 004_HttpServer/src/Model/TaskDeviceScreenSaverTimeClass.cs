namespace HttpServer.Model
{
    /// <summary>
    /// 设置待机画面等待时间
    /// </summary>
    public class TaskDeviceScreenSaverTimeClass : TaskInfoClass
    {
        /// <summary>
        /// 待机画面等待时间，单位为秒
        /// </summary>
        public int time { get; set; }
    }
}
