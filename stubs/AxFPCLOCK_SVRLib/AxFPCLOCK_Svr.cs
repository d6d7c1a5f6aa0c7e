// Stands in for the FPCLOCK_Svr.ocx real-time log server (AxFPCLOCK_SVRLib): a loopback-able TCP listener; each line a device sends is one JSON log record.
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using System.Windows.Forms;
using Newtonsoft.Json;

namespace AxFPCLOCK_SVRLib
{
    public class _DFPCLOCK_SvrEvents_OnReceiveGLogDataEvent
    {
        public int linkindex, vnDeviceID, anVerifyMode, anInOutMode;
        public string astrDeviceIP = "", anSN = "";
        public long anSEnrollNumber;
        public DateTime anLogDate;
    }

    public delegate void _DFPCLOCK_SvrEvents_OnReceiveGLogDataEventHandler(object sender, _DFPCLOCK_SvrEvents_OnReceiveGLogDataEvent e);

    public class AxFPCLOCK_Svr : Control, System.ComponentModel.ISupportInitialize
    {
        TcpListener listener;
        int links;
        readonly System.Collections.Concurrent.ConcurrentDictionary<int, StreamWriter> replies = new System.Collections.Concurrent.ConcurrentDictionary<int, StreamWriter>();

        public AxHost.State OcxState { get; set; }
        public event _DFPCLOCK_SvrEvents_OnReceiveGLogDataEventHandler OnReceiveGLogData;
        public void BeginInit() { }
        public void EndInit() { }

        public bool OpenNetwork(int anNetPort)
        {
            try
            {
                listener = new TcpListener(IPAddress.Loopback, anNetPort);
                listener.Start();
            }
            catch (SocketException) { listener = null; return false; }
            var l = listener;
            new Thread(() =>
            {
                try { while (true) Serve(l.AcceptTcpClient()); } catch (Exception) { }
            }) { IsBackground = true }.Start();
            return true;
        }

        void Serve(TcpClient c) => new Thread(() =>
        {
            var link = Interlocked.Increment(ref links);
            try
            {
                using (c)
                using (var r = new StreamReader(c.GetStream()))
                {
                    replies[link] = new StreamWriter(c.GetStream()) { AutoFlush = true };
                    string line;
                    while ((line = r.ReadLine()) != null)
                    {
                        if (line.Trim() == "") continue;
                        var e = JsonConvert.DeserializeObject<_DFPCLOCK_SvrEvents_OnReceiveGLogDataEvent>(line);
                        e.linkindex = link;
                        if (string.IsNullOrEmpty(e.astrDeviceIP)) e.astrDeviceIP = ((IPEndPoint)c.Client.RemoteEndPoint).Address.ToString();
                        Raise(e);
                    }
                }
            }
            catch (Exception) { }
            replies.TryRemove(link, out _);
        }) { IsBackground = true }.Start();

        void Raise(_DFPCLOCK_SvrEvents_OnReceiveGLogDataEvent e)
        {
            if (IsHandleCreated) Invoke((Action)(() => OnReceiveGLogData?.Invoke(this, e)));
            else OnReceiveGLogData?.Invoke(this, e);
        }

        public bool SendResultandTime(int linkindex, int vnDeviceID, long anSEnrollNumber, int vnResult)
        {
            if (!replies.TryGetValue(linkindex, out var w)) return false;
            try { w.WriteLine(JsonConvert.SerializeObject(new { vnDeviceID, anSEnrollNumber, vnResult, time = DateTime.Now })); return true; }
            catch (Exception) { return false; }
        }

        public bool CloseNetwork(int anNetPort)
        {
            listener?.Stop();
            listener = null;
            return true;
        }
    }
}
