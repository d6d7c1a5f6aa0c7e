/*
 * Model for a task that sets the device time zone, which is passed as a string.
 */
namespace HttpServer.Model
{
    //设置时区类模型
     public class TaskDeviceSetTimeZoneClass : TaskInfoClass
    {
        //时区
        public  string  timeZone{get;set;}
        public TaskDeviceSetTimeZoneClass()
        {


        }
    }
}
