/*
 * Model for a task that reads the device identity mode; it adds no fields to TaskInfoClass.
 */
namespace HttpServer.Model
{
    //获取设备身份模式类模型
    public class TaskDeviceGetIdentifyModelClass: TaskInfoClass
    {
        public TaskDeviceGetIdentifyModelClass()
        {


        }
    }
}
