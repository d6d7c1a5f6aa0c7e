using System;

namespace UniversalOfflineSDK.Model
{
    /// <summary>
    /// 设备搜索请求Json类
    /// </summary>
    [Serializable]
    public class DeviceSearchRequestClass
    {
        /// <summary>版本号</summary>
        public string version { get; set; }
        /// <summary>设备类型列表,249:UDP设备</summary>
        public int[] devtype { get; set; }
        /// <summary>搜索发起方本机IP地址.为了与中控发现设备搜索指令加以区分，只有该字段内容为PC主机IP时，我司设备才进行响应；如无该字段，开放搜索指令响应（可能会导致冲突）</summary>
        public string hostip { get; set; }
        /// <summary>接口指令参数对应值[10151] </summary>
        public int cmd { get; set; }
    }
}
