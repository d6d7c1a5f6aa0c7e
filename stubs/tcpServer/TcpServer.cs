// Stands in for tcpServer.dll: a TCP listener component that raises OnDataAvailable when a connection has bytes to read.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace tcpServer
{
    public class TcpServerConnection
    {
        public TcpServerConnection(TcpClient socket, Encoding encoding) { Socket = socket; Encoding = encoding; }
        public TcpClient Socket { get; }
        public Encoding Encoding { get; }
    }

    public delegate void tcpServerConnectionChanged(TcpServerConnection connection);

    public class TcpServer : Component
    {
        TcpListener listener;
        readonly List<TcpServerConnection> connections = new List<TcpServerConnection>();

        public TcpServer() { }
        public TcpServer(IContainer container) { container?.Add(this); }

        public int Port { get; set; } = 6666;
        Encoding encoding = Encoding.ASCII;
        public Encoding Encoding { get => encoding; set => encoding = value ?? Encoding.ASCII; }
        public int IdleTime { get; set; } = 50;
        public int MaxCallbackThreads { get; set; } = 100;
        public int MaxSendAttempts { get; set; } = 3;
        public int VerifyConnectionInterval { get; set; }
        bool open;
        public bool IsOpen { get => open; set { if (!value) Close(); } }

        public event tcpServerConnectionChanged OnConnect;
        public event tcpServerConnectionChanged OnDataAvailable;

        public void Open()
        {
            if (open) return;
            listener = new TcpListener(IPAddress.Loopback, Port);
            listener.Start();
            open = true;
            var l = listener;
            new Thread(() =>
            {
                try
                {
                    while (true)
                    {
                        var c = new TcpServerConnection(l.AcceptTcpClient(), Encoding);
                        lock (connections) connections.Add(c);
                        OnConnect?.Invoke(c);
                        new Thread(() => Watch(c)) { IsBackground = true }.Start();
                    }
                }
                catch (Exception) { }
            }) { IsBackground = true }.Start();
        }

        void Watch(TcpServerConnection c)
        {
            try
            {
                while (open && c.Socket.Client != null && c.Socket.Connected)
                {
                    if (c.Socket.Available > 0) OnDataAvailable?.Invoke(c);
                    else if (c.Socket.Client.Poll(0, SelectMode.SelectRead) && c.Socket.Available == 0) break;
                    Thread.Sleep(IdleTime);
                }
            }
            catch (Exception) { }
            lock (connections) connections.Remove(c);
        }

        public void Close()
        {
            open = false;
            listener?.Stop();
            listener = null;
            lock (connections) { foreach (var c in connections) c.Socket.Close(); connections.Clear(); }
        }

        protected override void Dispose(bool disposing) { Close(); base.Dispose(disposing); }
    }
}
