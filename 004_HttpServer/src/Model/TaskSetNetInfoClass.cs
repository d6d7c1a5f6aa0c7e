namespace HttpServer.Model
{
    /// <summary>
    /// 设置网络信息
    /// </summary>
    public class TaskSetNetInfoClass : TaskInfoClass
    {
        /// <summary>
        /// 是否是DHCP模式
        /// </summary>
        public int isDHCPMod { get; set; }
        /// <summary>
        /// 设备IP地址
        /// </summary>
        public string ip { get; set; }
        /// <summary>
        /// 设备网关地址
        /// </summary>
        public string gateway { get; set; }
        /// <summary>
        /// 设备掩码地址
        /// </summary>
        public string subnetMask { get; set; }
        /// <summary>
        /// 设备DNS
        /// </summary>
        public string DNS { get; set; }
    }
}
