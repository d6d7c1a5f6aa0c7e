using System;

namespace UniversalOfflineSDK.Model
{
    /// <summary>
    /// 一体机搜索发现的设备类，包含设备相关数据
    /// </summary>
    public class DeviceClass
    {
        /// <summary>
        /// 设备IP地址
        /// </summary>
        public string IP { get; set; }
        /// <summary>
        /// 设备唯一ID
        /// </summary>
        public string SN { get; set; }
        /// <summary>
        /// 一体机名字
        /// </summary>
        public string Name { get; set; }
        /// <summary>
        /// 是否需要SecretKey密钥
        /// </summary>
        public bool IsPwd { get; set; }
        /// <summary>
        /// 设备版本号
        /// </summary>
        public string Version { get; set; }
    }
}
