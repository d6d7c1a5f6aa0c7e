namespace HttpServer.Model
{
    /// <summary>
    /// 设置SDK Logo
    /// </summary>
    public class TaskChangeLogoClass : TaskInfoClass
    {
        /// <summary>
        /// 图片的base64编码
        /// </summary>
        public string imgBase64 { get; set; }
    }
}
