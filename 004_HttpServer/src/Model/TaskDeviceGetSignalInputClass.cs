/*
 * Model for a task that reads the signal input channels; it adds no fields to TaskInfoClass.
 */
namespace HttpServer.Model
{
    //获取信号输入通道类模型
    public class TaskDeviceGetSignalInputClass : TaskInfoClass
    {
        public TaskDeviceGetSignalInputClass()
        {


        }
    }
}
