/*
 * Model for a task that cancels the device's current alarm; it adds no fields to TaskInfoClass.
 */
namespace HttpServer.Model
{
    //撤销当前报警命令类模型
    public class TaskDeviceAlarmCancelClass : TaskInfoClass
    {
        public TaskDeviceAlarmCancelClass()
        {


        }
    }
}
