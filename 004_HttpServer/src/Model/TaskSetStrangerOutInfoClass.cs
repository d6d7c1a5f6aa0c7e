/*
 * Task payload holding stranger output settings as public fields, which the constructor starts at
 * zero or empty strings.
 */
namespace HttpServer.Model
{
    /// <summary>
    /// 设置陌生人输出信息
    /// </summary>
    public class TaskSetStrangerOutInfoClass: TaskInfoClass
    {
        public int relaySwitch;
        public int serialOutMode;
        public string serialOutContent;
        public string weigenContent;
        /// <summary>
        /// These defaults keep the strings non-null unless later overwritten.
        /// </summary>
        public TaskSetStrangerOutInfoClass()
        {
            this.relaySwitch = 0;
            this.serialOutMode = 0;
            this.serialOutContent = string.Empty;
            this.weigenContent = string.Empty;
        }
    }
}
