// Stands in for the RealSvrOcxTcp.ocx real-time log server (AxRealSvrOcxTcpLib): a TCP listener; each line a device sends is one JSON event ("kind": "extend", "text" or "door").
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using System.Windows.Forms;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace AxRealSvrOcxTcpLib
{
    public class _DRealSvrOcxTcpEvents_OnReceiveGLogDataExtendEvent
    {
        public string anSEnrollNumber = "", astrDeviceIP = "", astrSerialNo = "", astrRootIP = "";
        public int anVerifyMode, anInOutMode, anDevicePort, anDeviceID;
        public DateTime anLogDate;
    }

    public class _DRealSvrOcxTcpEvents_OnReceiveGLogTextOnDoorOpenEvent
    {
        public string astrLogText = "", astrLogImage = "", astrClientIP = "";
        public int anClientPort;
    }

    public class _DRealSvrOcxTcpEvents_OnReceiveGLogTextAndImageEvent : _DRealSvrOcxTcpEvents_OnReceiveGLogTextOnDoorOpenEvent { }

    public delegate void _DRealSvrOcxTcpEvents_OnReceiveGLogDataExtendEventHandler(object sender, _DRealSvrOcxTcpEvents_OnReceiveGLogDataExtendEvent e);
    public delegate void _DRealSvrOcxTcpEvents_OnReceiveGLogTextOnDoorOpenEventHandler(object sender, _DRealSvrOcxTcpEvents_OnReceiveGLogTextOnDoorOpenEvent e);
    public delegate void _DRealSvrOcxTcpEvents_OnReceiveGLogTextAndImageEventHandler(object sender, _DRealSvrOcxTcpEvents_OnReceiveGLogTextAndImageEvent e);

    public class AxRealSvrOcxTcp : Control, System.ComponentModel.ISupportInitialize
    {
        TcpListener listener;
        readonly System.Collections.Concurrent.ConcurrentDictionary<string, StreamWriter> clients = new System.Collections.Concurrent.ConcurrentDictionary<string, StreamWriter>();

        public AxHost.State OcxState { get; set; }
        public event _DRealSvrOcxTcpEvents_OnReceiveGLogDataExtendEventHandler OnReceiveGLogDataExtend;
        public event _DRealSvrOcxTcpEvents_OnReceiveGLogTextOnDoorOpenEventHandler OnReceiveGLogTextOnDoorOpen;
        public event _DRealSvrOcxTcpEvents_OnReceiveGLogTextAndImageEventHandler OnReceiveGLogTextAndImage;
        public void BeginInit() { }
        public void EndInit() { }

        /// <summary>Returns 1 when listening, 0 when the port can't be had.</summary>
        public int OpenNetwork(int anNetPort)
        {
            try { listener = new TcpListener(IPAddress.Loopback, anNetPort); listener.Start(); }
            catch (SocketException) { listener = null; return 0; }
            var l = listener;
            new Thread(() => { try { while (true) Serve(l.AcceptTcpClient()); } catch (Exception) { } }) { IsBackground = true }.Start();
            return 1;
        }

        void Serve(TcpClient c) => new Thread(() =>
        {
            var ep = (IPEndPoint)c.Client.RemoteEndPoint;
            var key = ep.Address + ":" + ep.Port;
            try
            {
                using (c)
                using (var r = new StreamReader(c.GetStream()))
                {
                    clients[key] = new StreamWriter(c.GetStream()) { AutoFlush = true };
                    string line;
                    while ((line = r.ReadLine()) != null)
                    {
                        if (line.Trim() == "") continue;
                        var j = JObject.Parse(line);
                        var kind = (string)j["kind"] ?? "extend";
                        if (kind == "extend")
                        {
                            var e = j.ToObject<_DRealSvrOcxTcpEvents_OnReceiveGLogDataExtendEvent>();
                            if (e.astrDeviceIP == "") e.astrDeviceIP = ep.Address.ToString();
                            Raise(() => OnReceiveGLogDataExtend?.Invoke(this, e));
                        }
                        else
                        {
                            var e = kind == "door" ? j.ToObject<_DRealSvrOcxTcpEvents_OnReceiveGLogTextOnDoorOpenEvent>() : j.ToObject<_DRealSvrOcxTcpEvents_OnReceiveGLogTextAndImageEvent>();
                            e.astrClientIP = ep.Address.ToString(); e.anClientPort = ep.Port;
                            if (e is _DRealSvrOcxTcpEvents_OnReceiveGLogTextAndImageEvent ti) Raise(() => OnReceiveGLogTextAndImage?.Invoke(this, ti));
                            else Raise(() => OnReceiveGLogTextOnDoorOpen?.Invoke(this, e));
                        }
                    }
                }
            }
            catch (Exception) { }
            clients.TryRemove(key, out _);
        }) { IsBackground = true }.Start();

        void Raise(Action a) { if (IsHandleCreated) Invoke(a); else a(); }

        public int SendRtLogResponseV3(string astrClientIP, int anClientPort, string astrResponse)
        {
            if (!clients.TryGetValue(astrClientIP + ":" + anClientPort, out var w)) return 0;
            try { w.WriteLine(astrResponse); return 1; } catch (Exception) { return 0; }
        }

        public int CloseNetwork(int anNetPort) { listener?.Stop(); listener = null; return 1; }
    }
}
