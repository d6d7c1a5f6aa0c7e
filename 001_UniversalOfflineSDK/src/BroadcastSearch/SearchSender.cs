/*
 * Sends a fixed "info" request as a UDP broadcast and relays any text that arrives on the search
 * port back to the owner. The constructor binds a sending socket to the given local address and
 * the configured source port, and aims it at the broadcast address on the search port. It also
 * starts a UdpListener bound to that search port. Text from the listener passes through
 * OnServerData to ResponseReceived on the listener's background thread. SendInfoRequest can be
 * called any number of times after construction, and Shutdown stops the listener and then closes
 * the sending socket.
 */
using System;
using System.Net.Sockets;
using System.Net;
using System.Text;
using NetworkConfig;
using UdpListening;

namespace BroadcastSearch
{
    internal class SearchSender
    {
        // 静态对象，作为锁
        private static readonly object s_Lock = new object();

        /// <summary>
        /// 监听对象
        /// </summary>
        private UdpClient _client;

        /// <summary>
        /// 服务器端点
        /// </summary>
        private IPEndPoint _serverpoint;

        /// <summary> 
        /// UDP服务器
        /// </summary>
        private UdpListener _server;

        /// <summary>
        /// 初始化成功标志
        /// </summary>
        public bool IsReady;

        /// <summary>
        /// 监听数据转发
        /// </summary>
        public Action<string> ResponseReceived;


        /// <summary>
        /// 构造函数
        /// </summary>
        /// <param name="localIP"></param>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public SearchSender(string localIP)
        {
            this._client = null;
            this._serverpoint = null;
            this.IsReady = false;
            try
            {
                // Binding to the given local address chooses the interface the broadcast leaves
                // from. IPAddress.Parse throws for an unparsable string, and the catch below turns
                // that into IsReady false.
                IPEndPoint local = new IPEndPoint(IPAddress.Parse(localIP), NetworkSettings.BroadcastSearchSourcePort);
                this._client = new UdpClient(local);
                this._serverpoint = new IPEndPoint(IPAddress.Broadcast, NetworkSettings.BroadcastSearchPort);
                // If this throws, for example because the search port is already bound, the socket
                // created above stays assigned and IsReady stays false.
                this._server = new UdpListener();
                this._server.DataReceived += new Action<string>(this.OnServerData);
                this.IsReady = true;
            }
            catch (Exception ex)
            {
                this.IsReady = false;
                Console.WriteLine(ex.Message);
            }
        }

        /// <summary>
        /// 接收数据回调函数
        /// </summary>
        /// <param name="obj"></param>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        private void OnServerData(string obj)
        {
            ResponseReceived?.Invoke(obj);
        }

        /// <summary>
        /// 发送搜索设备
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public void SendInfoRequest()
        {
            object lock1 = s_Lock;//使用s_Lock对象作为锁
            System.Threading.Monitor.Enter(lock1);
            try
            {
                string cmd = "info";
                byte[] buffer = System.Text.Encoding.GetEncoding("GBK").GetBytes(cmd);
                // Null-conditional, so a sender whose constructor failed before the socket existed
                // sends nothing and raises no error.
                _client?.Send(buffer, buffer.Length, _serverpoint);
            }
            finally
            {
                System.Threading.Monitor.Exit(lock1);
            }
        }

        /// <summary>
        /// 关闭搜索
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public bool Shutdown()
        {
            try
            { 
                // The listener is stopped before the sending socket is closed. An exception from
                // either one skips the remaining step and returns false.
                _server?.Stop();
                _client?.Close(); 
                return true;
            }
            catch (Exception ex)
            {
                Console.WriteLine(ex.Message);
                return false;
            }
        }
    }
}
