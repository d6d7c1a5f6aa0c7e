/*
 * Model for a task that reads system information; it adds no fields to TaskInfoClass.
 */
namespace HttpServer.Model
{
    //获取系统信息类模型
    public class TaskDeviceInformationClass : TaskInfoClass
    {
        public TaskDeviceInformationClass()
        {


        }
    }
}
