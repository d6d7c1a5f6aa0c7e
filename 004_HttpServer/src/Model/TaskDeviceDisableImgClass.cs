namespace HttpServer.Model
{
    /// <summary>
    /// 修改设备禁用图片
    /// </summary>
    public class TaskDeviceDisableImgClass : TaskInfoClass
    {
        /// <summary>
        /// 图片的base64编码
        /// </summary>
        public string base64 { get; set; }
    }
}
