/*
 * Discovers devices by UDP multicast on the secondary multicast address and port from
 * NetworkSettings. The constructor binds a socket to the given local IP, joins the group and wires
 * a MulticastListener's MessageReceived event to OnDataReceived. SendMessage packs a string with
 * PacketBuilder and sends it to the group. Replies are decoded from JSON and kept only when their
 * hostip equals the local IP, then passed to OnDeviceFound. IsRunning tells whether setup
 * succeeded, and Close stops the listener, leaves the group and closes the socket.
 */
using PacketProtocol;
using Newtonsoft.Json;
using System;
using System.Net;
using System.Net.Sockets;
using Multicast;
using NetworkConfig;
using UniversalOfflineSDK.Model;

namespace UdpDiscovery
{
    /// <summary>
    /// UDP搜索工具类
    /// </summary>
    internal class UdpDeviceDiscovery
    {
        /// <summary>
        /// UDP工具类
        /// </summary>
        private UdpClient udpClient;
        /// <summary>
        /// 组播目标地址
        /// </summary>
        private IPEndPoint multicastEndPoint;
        /// <summary>
        /// 接收线程
        /// </summary>
        private MulticastListener listener;
        /// <summary>
        /// 本机IP
        /// </summary>
        private string localIp;
        /// <summary>
        /// 是否启动成功 true表示已启动 默认false表示未启动
        /// </summary>
        public bool IsRunning;

        /// <summary>
        /// 搜索到设备时的回调
        /// </summary>
        public Action<DeviceSearchResponseClass> OnDeviceFound;

        /// <summary>
        /// The constructor does not throw: any setup failure is logged and leaves IsRunning false,
        /// so callers check IsRunning before using the instance.
        /// </summary>
        public UdpDeviceDiscovery(string IP)
        {
            udpClient = null;
            multicastEndPoint = null;
            localIp = string.Empty;
            IsRunning = false;
            try
            {
                localIp = IP;
                // The socket binds to the same port the group traffic uses, so it receives
                // messages sent to that port; an unparsable IP string throws here and is caught
                // below.
                IPEndPoint localEp = new IPEndPoint(IPAddress.Parse(IP), NetworkSettings.SecondaryMulticastPort);
                //绑定本机端口, ip, and port
                udpClient = new UdpClient(localEp);
                //关闭广播
                udpClient.EnableBroadcast = false;
                //加入多播组
                udpClient.JoinMulticastGroup(IPAddress.Parse(NetworkSettings.SecondaryMulticastIp));
                //目标端口，ip，port
                multicastEndPoint = new IPEndPoint(IPAddress.Parse(NetworkSettings.SecondaryMulticastIp), NetworkSettings.SecondaryMulticastPort);
                //实例化监听线程
                listener = new MulticastListener();
                //绑定监听方法
                listener.MessageReceived += OnDataReceived;
                //标记启动成功
                IsRunning = true;
            }
            catch (Exception ex)
            {
                Console.WriteLine("UDPSocke启动失败：" + ex.Message);
                // IsRunning is set to true only as the last step of the try, so an exception at
                // any earlier step leaves it false.
                IsRunning = false;
            }
        }

        /// <summary>
        /// 监听后回调
        /// </summary>
        /// <param name="data"></param>
        private void OnDataReceived(byte[] data)
        {
            // 解码返回的数据
            string json = PacketBuilder.DecodePayload(data);
            //解析返回数据
            ResponseDataClass response = JsonConvert.DeserializeObject<ResponseDataClass>(json);
            //识别程序发送的数据
            if (response.hostip == localIp)
            {
                // This is reached only when the reply's hostip matches the IP given to the
                // constructor, which separates replies to this host's searches from other traffic.
                Console.WriteLine("接收【设备搜索】返回数据");
                Console.WriteLine(json);
                // The same JSON is parsed twice: first into ResponseDataClass only to read hostip,
                // then into the full search response type.
                DeviceSearchResponseClass searchResponse = JsonConvert.DeserializeObject<DeviceSearchResponseClass>(json);
                // The null-conditional call skips invocation when no handler is attached.
                OnDeviceFound?.Invoke(searchResponse);
            }
        }

        /// <summary>
        /// The lock is static, so sends from every instance are serialized, not just sends on one
        /// socket.
        /// </summary>
        static readonly object SendLock = new object();
        /// <summary>
        /// 发送数据
        /// </summary>
        /// <param name="message">发送数据</param>
        public void SendMessage(string message)
        {
            try
            {
                lock (SendLock)
                {
                    // 打包发送数据
                    byte[] packet = PacketBuilder.BuildPacket(message);

                    // 根据目标地址（IP和端口号）使用UDP通信发送数据。
                    udpClient.Send(packet, packet.Length, multicastEndPoint);
                    Console.WriteLine("UDP【发送】------" + Convert.ToString(DateTime.Now));
                }
            }
            catch (Exception e)
            {
                // Send errors are only logged, so the caller gets no failure signal.
                Console.WriteLine("发送数据发生异常：{0}", e);
            }
        }

        /// <summary>
        /// 关闭UDP组播
        /// </summary>
        public void Close()
        {
            // Steps run in order: stop the listener, leave the group, then close the socket. An
            // exception at any step skips the steps after it.
            try
            {
                //关闭监听线程
                listener.Stop();
                //退出组播
                udpClient.DropMulticastGroup(IPAddress.Parse(NetworkSettings.SecondaryMulticastIp));
                //关闭端口
                udpClient.Close();
            }
            catch (Exception e)
            {
                Console.WriteLine("UDP关闭失败{0}", e);
            }
        }
    }
}
