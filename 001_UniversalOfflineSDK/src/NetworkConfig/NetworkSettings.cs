/*
 * Holds multicast and broadcast endpoint defaults as mutable public statics, so a change made
 * anywhere at run time is seen by every later reader in the process.
 */
namespace NetworkConfig
{
    class NetworkSettings
    {
        public static string PrimaryMulticastIp = "239.255.255.99";//默认组播地址（自动推送离线）
        public static int PrimaryMulticastPort = 37011;//默认端口
        public static string SecondaryMulticastIp = "239.255.255.100";//获取识别机信息组播地址
        public static int SecondaryMulticastPort = 37010;//获取识别机信息端口
        public static string ProtocolVersion = "V1.0";
        public static int BroadcastSearchPort = 8080;
        public static int BroadcastSearchSourcePort = 7014;
    }
}
