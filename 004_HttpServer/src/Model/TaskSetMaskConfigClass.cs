/*
 * Model for a task that sets mask detection. Its switches are 0/1 integers, and it also carries
 * the spoken prompt text.
 */
namespace HttpServer.Model
{
    //设置口罩检测参数类模型
    public class TaskSetMaskConfigClass : TaskInfoClass
    {
        //是否打开口罩检测0-关闭1-打开
        public int isMaskOpen { get; set; }
        //存在语音0-关闭1-打开
        public int isVoiceOpen { get; set; }
        //语音内容
        public string voiceContext{ get; set; }
        //是否打开口罩强制开启模式0-不强制开启口罩检测功能1-强制开启口罩检测功能
        public int isMaskForceOpen { get; set; }
        /// <summary>
        /// With nothing set here, all three flags start at 0, meaning off or not forced, and
        /// voiceContext starts null.
        /// </summary>
        public TaskSetMaskConfigClass()
        {


        }
    }
}
