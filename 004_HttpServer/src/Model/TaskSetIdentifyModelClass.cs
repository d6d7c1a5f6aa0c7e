using UniversalOfflineSDK;

namespace HttpServer.Model
{
    /// <summary>
    /// 设置识别模式
    /// </summary>
    public class TaskSetIdentifyModelClass : TaskInfoClass
    {
        /// <summary>
        /// 识别模式参数
        /// </summary>
        public SetIdentifyModelParam config { get; set; }
    }
}
