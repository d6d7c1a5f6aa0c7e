namespace HttpServer.Model
{
    /// <summary>
    /// 修改人脸图片1图片
    /// </summary>
    public class TaskDeviceImg1Class : TaskInfoClass
    {
        /// <summary>
        /// 图片的base64编码
        /// </summary>
        public string base64 { get; set; }
    }
}
