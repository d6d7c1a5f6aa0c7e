/*
 * Receives datagrams from a configured multicast group on a background thread and forwards the raw
 * bytes of those whose parsed header carries the expected signature. The constructor binds the
 * multicast port, joins the group and starts Listen at once. Packets that arrive before
 * MessageReceived is assigned are read but not forwarded. Stop sets the interrupt flag, which
 * Listen checks on each pass, then waits and aborts the thread. Listen's finally block leaves the
 * group and closes the socket.
 */
using System;
using System.Net.Sockets; 
using System.Net;
using NetworkConfig;
using PacketModels;
using PacketProtocol;
using System.Threading;

namespace Multicast
{
    /// <summary>
    ///  组播接收工具
    /// </summary>
    internal class MulticastListener
    {
        /// <summary>
        /// UDP客户端(监听)
        /// </summary>
        public UdpClient client;

        /// <summary>
        ///  数据转发
        /// </summary>
        public Action<byte[]> MessageReceived;

        /// <summary>
        ///  接收线程
        /// </summary>
        private Thread _thread;

        /// <summary>
        /// 线程退出标志
        /// </summary>
        private bool binterrupt;

        /// <summary>
        /// 构造函数
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public MulticastListener()
        {
            this.binterrupt = false;
            //注册组播
            this.client = new UdpClient(NetworkSettings.PrimaryMulticastPort);

            this.client.EnableBroadcast = false;
            this.client.JoinMulticastGroup(IPAddress.Parse(NetworkSettings.PrimaryMulticastIp));
            //监听群发
            this._thread = new System.Threading.Thread(
                 new System.Threading.ThreadStart(this.Listen)
                );
            // Background, so this thread does not keep the process alive once the foreground
            // threads end.
            this._thread.IsBackground = true;
            this._thread.Start();
        }

        /// <summary>
        /// UDP监听函数
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public void Listen()
        {
            IPEndPoint point = null;
            try
            {
                while (true)
                {
                    // The loop ends here once Stop sets the flag or the underlying socket is gone.
                    // Returning lets the finally block leave the group and close the client.
                    if (client.Client == null || this.binterrupt) return;

                    // Available is polled with no wait, so Receive below is reached only when a
                    // datagram is queued and never blocks the stop check.
                    if (client.Available <= 0) continue;

                    byte[] buffer = client.Receive(ref point);
                    PacketHeader packageinfo = PacketBuilder.ParseHeader(buffer);

                    // Packets whose header signature differs are read and discarded. For matching
                    // packets the whole buffer, header included, is forwarded.
                    if (packageinfo.GetSignature() == "YFZN")
                    {
                        MessageReceived?.Invoke(buffer);
                    }
                }
                
            }
            catch (Exception ex)
            {
                Console.WriteLine("监听发生异常：{0}", ex);
            }
            finally
            {
                if (client != null)
                {
                    client?.DropMulticastGroup(IPAddress.Parse(NetworkSettings.PrimaryMulticastIp));
                    client?.Close();//关掉socket,否则会有异常
                    client = null;
                }
            }
        }


        /// <summary>
        /// 停止监听
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public void Stop()
        {
            try
            {
                this.binterrupt = true;
                // Gives Listen up to 500 ms to notice the flag and run its cleanup before the
                // thread is aborted.
                Thread.Sleep(500);
                _thread?.Abort(); //中止线程
            }
            catch (Exception ex)
            {
                Console.WriteLine("关闭监听发生异常：{0}", ex);
            }
            GC.Collect();
        }
    }
}
