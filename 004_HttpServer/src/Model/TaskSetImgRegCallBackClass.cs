using UniversalOfflineSDK;

namespace HttpServer.Model
{
    /// <summary>
    /// 设置注册时图片回调
    /// </summary>
    public class TaskSetImgRegCallBackClass : TaskInfoClass
    {
        /// <summary>
        /// 回调链接
        /// </summary>
        public string url { get; set; }
        /// <summary>
        /// 是否使用base64图片
        /// </summary>
        public int base64Enable { set; get; }
    }
}
