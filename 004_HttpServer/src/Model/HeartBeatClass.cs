using System;

namespace HttpServer.Model
{
    /// <summary>
    /// 心跳 告知设备唯一标识
    /// </summary>
    [Serializable]
    public class HeartBeatClass
    {
        /// <summary>
        /// SDK版本
        /// </summary>
        public string SDKVersion { get; set; }
        /// <summary>
        /// 芯片温度
        /// </summary>
        public string cpuTemperature { get; set; }
        /// <summary>
        /// 芯片使用率
        /// </summary>
        public string cpuUsageRate { get; set; }
        /// <summary>
        /// 设备唯一标识
        /// </summary>
        public string deviceKey { get; set; }
        /// <summary>
        /// 设备名称
        /// </summary>
        public string deviceName { get; set; }
        /// <summary>
        /// 当前人脸数
        /// </summary>
        public string faceCount { get; set; }

        /// <summary>
        /// 可用磁盘空间
        /// </summary>
        public string freeDiskSpace { get; set; }
        /// <summary>
        /// IP地址
        /// </summary>
        public string ip { get; set; }
        /// <summary>
        /// 是否离线
        /// </summary>
        public string isDisable { get; set; }
        /// <summary>
        /// 内存使用率
        /// </summary>
        public string memoryUsageRate { get; set; }
        /// <summary>
        /// 当前人体数
        /// </summary>
        public string personCount { get; set; }
        /// <summary>
        /// 时间
        /// </summary>
        public string time { get; set; }
        /// <summary>
        /// 版本
        /// </summary>
        public string version { get; set; }
    }
}
