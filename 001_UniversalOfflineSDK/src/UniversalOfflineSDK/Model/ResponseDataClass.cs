using Newtonsoft.Json.Linq;
using System;

namespace UniversalOfflineSDK.Model
{
    /// <summary>
    /// One device reply. Property names are lower-case to match reply field names. devtype is an
    /// int, so an unlisted code still fits. data is typed Object, so its shape depends on cmd. port
    /// is a string, not a number.
    /// </summary>
    [Serializable]
    public class ResponseDataClass
    {
        /// <summary>
        /// 通讯协议版本
        /// </summary>
        public string version { get; set; }

        /// <summary>
        /// 设备类型
        /// </summary>
        public int devtype { get; set; }

        /// <summary>
        /// 请求通讯目的服务端IP
        /// </summary>
        public string hostip { get; set; }

        /// <summary>
        /// 设备IP
        /// </summary>
        public string devip { get; set; }

        /// <summary>
        /// 通讯命令
        /// </summary>
        public int cmd { get; set; }

        /// <summary>
        /// 错误码
        /// </summary>
        public int errcode { get; set; }

        /// <summary>
        /// 返回结果
        /// </summary>
        public Object data { get; set; }

        /// <summary>
        /// mac地址
        /// </summary>
        public string mac { get; set; }

        /// <summary>
        /// 设备监听端口
        /// </summary>
        public string port { get; set; }
    }
}
