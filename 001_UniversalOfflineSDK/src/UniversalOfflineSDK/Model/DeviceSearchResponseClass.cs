using System;

namespace UniversalOfflineSDK.Model
{
    /// <summary>
    /// 设备搜索的Json返回类 
    /// </summary>
    [Serializable]
    public class DeviceSearchResponseClass
    {
        /// <summary>版本号</summary>
        public string version { get; set; }
        /// <summary>设备类型,249:UDP设备</summary>
        public int devtype { get; set; }
        /// <summary>发送过来时携带的IP地址</summary>
        public string hostip { get; set; }
        /// <summary>设备IP地址</summary>
        public string devip { get; set; }
        /// <summary>设备mac地址</summary>
        public string mac { get; set; }
        /// <summary>接口指令参数对应值[10152] </summary>
        public int cmd { get; set; }
        /// <summary>设备返回错误代码:0(成功)，非0(错误)，具体值参照错误码表</summary>
        public int errcode { get; set; }

        /// <summary>返回数据对象</summary>
        public DeviceSearchResponseDataClass data { get; set; }
    }

    /// <summary>
    /// 返回数据对象
    /// </summary>
    [Serializable]
    public class DeviceSearchResponseDataClass
    {
        /// <summary>设备显示名称</summary>
        public string devinfo { get; set; }
        /// <summary>M是否DHCP获取IP，非自己库无此项</summary>
        public bool isDHCPMode { get; set; }
        /// <summary>子网掩码，M非自己库无此项</summary>
        public string netmask { get; set; }
        /// <summary>网关地址，非自己库无此项</summary>
        public string gateway { get; set; }
        /// <summary>DNS服务器地址列表，M非自己库无此项, 数组</summary>
        public string[] dns { get; set; }
        /// <summary>设备mac地址</summary>
        public string mac { get; set; }
        /// <summary>设备序列号：C，唯一：必须字段</summary>
        public string devsn { get; set; }
        /// <summary>软件授权信息</summary>
        public string software { get; set; }
        /// <summary>是否启用密码认证</summary>
        public bool passenable { get; set; }
        /// <summary>端口号</summary>
        public int port { get; set; }
    }
}
