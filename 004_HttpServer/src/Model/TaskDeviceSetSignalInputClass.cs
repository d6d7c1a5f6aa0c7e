/*
 * Model for a task that configures one signal input channel. It pairs the TaskInfoClass fields
 * with a config that holds the channel number, enable flag, type code and name.
 */
namespace HttpServer.Model
{
    //设置信号输入通道类模型
    public class TaskDeviceSetSignalInputClass : TaskInfoClass
    {
        //信号输入通道配置
        public SetSignalInputClass  config { get; set; }
        public TaskDeviceSetSignalInputClass()
        {


        }
    }

    /// <summary>
    /// Here type is an integer code from 0 to 3, and isEnable is a real bool rather than a 0/1
    /// code.
    /// </summary>
    public class SetSignalInputClass
    {
        //输入通道编号
        public int inputNo { get; set; }
        //是否使能
        public bool isEnable { get; set; }
        //配置类型 0-门开关 1-火警 2- 主动开锁 3-防拆
        public int type { get; set; }
        //输入通道名称
        public string name { get; set; }
        public SetSignalInputClass()
        {


        }
    }
}
