/*
 * Model for a task that reads the hardware interface settings; it uses only the inherited
 * TaskInfoClass fields.
 */
namespace HttpServer.Model
{
    //获取硬件接口配置类模型
    public class TaskDeviceGetHardWareInterfaceClass : TaskInfoClass
    {
        public TaskDeviceGetHardWareInterfaceClass()
        {


        }
    }
}
