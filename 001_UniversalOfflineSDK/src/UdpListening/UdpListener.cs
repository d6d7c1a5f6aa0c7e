/*
 * Listens on the broadcast search port on all local interfaces, decodes each datagram as GBK text
 * and hands it to DataReceived. The constructor binds the port and starts Listen on a background
 * thread immediately. Stop closes the socket from the caller's thread, waits 500 ms and aborts the
 * listening thread. Listen's finally block closes and clears the socket if it is still set.
 */
using System;
using System.Net.Sockets;
using System.Net;
using NetworkConfig;

namespace UdpListening
{
    /// <summary>
    /// UDP服务器，监听群发消息
    /// </summary> 
    internal class UdpListener
    {
        /// <summary>
        /// UDP客户端(监听)
        /// </summary>
        public UdpClient client;

        /// <summary>
        /// 数据回调函数
        /// </summary>
        public Action<string> DataReceived;

        /// <summary>
        /// 线程对象
        /// </summary>
        private System.Threading.Thread _thread;

        /// <summary>
        /// 构造函数
        /// </summary> 
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public UdpListener()
        {
            this.client = new UdpClient(NetworkSettings.BroadcastSearchPort);
            this._thread = new System.Threading.Thread(
                 new System.Threading.ThreadStart(this.Listen)
                );
            this._thread.IsBackground = true;
            this._thread.Start();
        }

        /// <summary>
        /// UDP监听函数
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public void Listen()
        {
            // The initial endpoint is only a starting value; Receive overwrites it with each
            // sender's address.
            IPEndPoint point = new IPEndPoint(IPAddress.Any, NetworkSettings.BroadcastSearchPort);
            try
            {
                while (true)
                {
                    // Polled without waiting, so Receive below runs only when data is queued.
                    if (client.Available <= 0) continue;

                    if (client?.Client == null) return;

                    byte[] buffer = client.Receive(ref point);
                    // Each datagram is decoded whole as one message. DataReceived runs on this
                    // thread before the text is also written to the console.
                    string bufferStr = System.Text.Encoding.GetEncoding("GBK").GetString(buffer);
                    DataReceived?.Invoke(bufferStr);
                    Console.WriteLine(bufferStr);
                }

            }
            catch (Exception ex)
            {
                Console.WriteLine("监听异常：{0}", ex);
            }
            finally
            {
                if (client != null)
                {
                    client.Close();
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
                // The socket is closed before the wait and the abort, so Listen has the chance to
                // end through its own exit paths first.
                client?.Close();
                System.Threading.Thread.Sleep(500);
                _thread?.Abort();
            }
            catch (Exception ex)
            {
                Console.WriteLine(ex.Message);
            }
            GC.Collect();
        }
    }
}
