namespace HttpServer.Model
{
    /// <summary>
    /// 设置开门控制
    /// </summary>
    public class TaskDeviceOpenDoorControlClass : TaskInfoClass
    {
        /// <summary>
        /// 开门控制类型
        /// </summary>
        public int type { get; set; }
        /// <summary>
        /// 开门控制内容,类型为串口时有效
        /// </summary>
        public string content { get; set; }
    }
}
