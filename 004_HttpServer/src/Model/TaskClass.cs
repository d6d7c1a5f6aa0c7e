namespace HttpServer.Model
{
    /// <summary>
    /// Base for queued jobs; each subclass adds the fields one interface needs and is serialized
    /// into TaskInfoData.JsonStr.
    /// </summary>
    public class TaskInfoClass
    {
        /// <summary>
        /// 任务编号
        /// </summary>
        public string taskNo { get; set; }

        /// <summary>
        /// 接口名称
        /// </summary>
        public string interfaceName { get; set; }

        /// <summary>
        /// 是否存在
        /// </summary>
        public bool result { get; set; }

        /// <summary>
        /// Every task starts with result true, so a job created without setting it still reports as
        /// present.
        /// </summary>
        public TaskInfoClass()
        {
            result = true;
        }
    }

    /// <summary>
    /// 修改密码类
    /// </summary>
    public class TaskSetPassWordClass : TaskInfoClass
    {
        /// <summary>
        /// 原始密码
        /// </summary>
        public string oldPass { get; set; }
        /// <summary>
        /// 修改密码
        /// </summary>
        public string newPass { get; set; }
    }

    /// <summary>
    /// 获取设备唯一标识类
    /// </summary>
    public class TaskGetDeviceKeyClass : TaskInfoClass
    {
    }

    /// <summary>
    /// 配置类
    /// </summary>
    public class TaskSetConfigClass : TaskInfoClass
    {
        /// <summary>
        /// 设置参数
        /// </summary>
        public UniversalOfflineSDK.SetConfigParam config { get; set; }
    }

    /// <summary>
    /// 获取配置类
    /// </summary>
    public class TaskGetConfigClass : TaskInfoClass
    {
    }

    /// <summary>
    /// 接口调用结果 
    /// </summary>
    public class GetTaskInfoClass
    {
        /// <summary>
        /// 设备唯一标识
        /// </summary>
        public string deviceKey { get; set; }
    }

    /// <summary>
    /// person is typed as PersonData for every interface name, so other result shapes do not fit
    /// this field.
    /// </summary>
    public class ResponseData : ResponseClass
    {
        /// <summary>
        /// 任务编号
        /// </summary>
        public string taskNo { get; set; }
        /// <summary>
        /// 接口名称
        /// </summary>
        public string interfaceName { get; set; }
        /// <summary>
        /// 记录 【此处的返回数据类型根据接口名称决定】
        /// </summary>
        public PersonData person { get; set; }
    }

    /// <summary>
    /// 返回数据类
    /// </summary>
    public class PersonData : ResponseClass
    {
        /// <summary>
        /// 姓名
        /// </summary>
        public string name { get; set; }
        /// <summary>
        /// 身份证号
        /// </summary>
        public string idcardNum { get; set; }

        public string id { get; set; }
    }

    /// <summary>
    /// result is kept as the JSON the device sends (text or object) so that each interface can
    /// return its own shape, to be parsed according to the task.
    /// </summary>
    public class TaskResultData
    {
        /// <summary>
        /// 设备唯一标识
        /// </summary>
        public string deviceKey { get; set; }

        /// <summary>
        /// 任务编号
        /// </summary>
        public string taskNo { get; set; }

        /// <summary>
        /// 记录 【此处的返回数据类型根据接口名称决定】
        /// </summary>
        public object result { get; set; }
    }
}
