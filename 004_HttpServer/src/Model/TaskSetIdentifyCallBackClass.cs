using UniversalOfflineSDK;

namespace HttpServer.Model
{
    /// <summary>
    /// 设置识别回调
    /// </summary>
    public class TaskSetIdentifyCallBackClass : TaskInfoClass
    {
        /// <summary>
        /// 回调链接
        /// </summary>
        public string callbackUrl { get; set; }
        /// <summary>
        /// 是否使用base64图片
        /// </summary>
        public int base64Enable { set; get; }
    }
}
