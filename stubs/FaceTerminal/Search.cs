// Stand-in for a face terminal's answers to the LAN search: YFZN-framed JSON over multicast and the "info" broadcast.
using System;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using Newtonsoft.Json.Linq;

namespace FaceTerminal
{
    public class Search
    {
        static readonly byte[] Magic = Encoding.ASCII.GetBytes("YFZN");
        readonly Terminal t; readonly int type;

        public Search(Terminal t, int type) { this.t = t; this.type = type; }

        string Mac => "02:" + string.Join(":", Enumerable.Range(0, 5).Select(i => ((string)t.Db["deviceKey"]).Substring(i * 2, 2)));

        // Answers a search request packet (magic, version, flags, two bytes, big-endian length, JSON) for this device's type, else null.
        public byte[] Answer(byte[] d)
        {
            if (d.Length < 12 || !d.Take(4).SequenceEqual(Magic)) return null;
            var q = JObject.Parse(Encoding.UTF8.GetString(d, 12, d.Length - 12));
            if (q["devtype"] is JArray types && types.Count > 0 && !types.Any(x => (int)x == type)) return null;
            var data = new JObject
            {
                ["devinfo"] = "FaceTerminal stand-in", ["isDHCPMode"] = false, ["netmask"] = "255.255.255.0", ["gateway"] = "", ["dns"] = new JArray(),
                ["mac"] = Mac, ["devsn"] = t.Db["deviceKey"], ["software"] = Terminal.Version, ["passenable"] = (string)t.Db["pass"] != "", ["port"] = t.Port
            };
            var r = new JObject { ["version"] = q["version"], ["devtype"] = type, ["hostip"] = q["hostip"], ["devip"] = t.Ip, ["mac"] = Mac, ["cmd"] = (int?)q["cmd"] + 1, ["errcode"] = 0, ["data"] = data };
            var payload = Encoding.UTF8.GetBytes(r.ToString(Newtonsoft.Json.Formatting.None));
            var len = BitConverter.GetBytes(payload.Length);
            if (BitConverter.IsLittleEndian) Array.Reverse(len);
            return Magic.Concat(Encoding.ASCII.GetBytes("0000")).Concat(len).Concat(payload).ToArray();
        }

        // Answers the "info" broadcast with IP-SN-Name-IsPwd-Version.
        public string AnswerInfo(string s) => s == "info" ? $"{t.Ip}-{t.Db["deviceKey"]}-FaceTerminal-{((string)t.Db["pass"] != "").ToString().ToLower()}-{Terminal.Version}" : null;

        // Listens on UDP 37010 (group 239.255.255.100) and 8080 on every interface: run it only inside a network namespace of its own.
        public void Start()
        {
            var multi = new UdpClient(new IPEndPoint(IPAddress.Any, 37010));
            multi.JoinMulticastGroup(IPAddress.Parse("239.255.255.100"));
            var info = new UdpClient(new IPEndPoint(IPAddress.Any, 8080)) { EnableBroadcast = true };
            Loop(multi, (d, from) => { var a = Answer(d); if (a != null) multi.Send(a, a.Length, new IPEndPoint(IPAddress.Parse("239.255.255.99"), 37011)); });
            Loop(info, (d, from) => { var a = AnswerInfo(Encoding.ASCII.GetString(d)); if (a != null) info.Send(Encoding.ASCII.GetBytes(a), a.Length, new IPEndPoint(from.Address, 8080)); });
        }

        static void Loop(UdpClient c, Action<byte[], IPEndPoint> on)
        {
            new Thread(() =>
            {
                while (true)
                {
                    IPEndPoint from = null;
                    try { on(c.Receive(ref from), from); } catch (Exception e) { Console.WriteLine("search: " + e.Message); }
                }
            }) { IsBackground = true }.Start();
        }
    }
}
