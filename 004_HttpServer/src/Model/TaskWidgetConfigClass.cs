/*
 * Task payload with three integer interface display flags, each set to 0 by the constructor unless
 * later overwritten.
 */
namespace HttpServer.Model
{
    /// <summary>
    /// 设置界面显示内容
    /// </summary>
    public class TaskWidgetConfigClass : TaskInfoClass
    {
        public int showIp;
        public int showDeviceKey;
        public int showPeopleNum;

        public TaskWidgetConfigClass()
        {
            this.showIp = 0;
            this.showDeviceKey = 0;
            this.showPeopleNum = 0;
        }
    }
}
