/*
 * Model for a task that sets hardware interface settings. It pairs the inherited TaskInfoClass
 * fields with a config object that holds three coded settings.
 */
namespace HttpServer.Model
{
    //设置硬件接口配置类模型
    public class TaskDeviceSetHardWareInterfaceClass: TaskInfoClass
    {
        //硬件接口配置
        public SetHardWareInterfaceClass config{get;set;}

        public TaskDeviceSetHardWareInterfaceClass()
        {


        }
    }

     /// <summary>
     /// Holds the three settings as plain integer codes, with meanings given on each property;
     /// nothing here checks their range.
     /// </summary>
     public class SetHardWareInterfaceClass
    {
        //防拆信号输出0-关闭1-打开
        public int  antiTamper{get;set;}
        //音量大小0-静音1-低2-中3-较响4-高
        public int  audioVolume{get;set;}
        //补光灯亮度0-自动补光1-10%亮度2-20%亮度
        public int  lightBrightness{get;set;}

        public SetHardWareInterfaceClass()
        {


        }
    }
}
