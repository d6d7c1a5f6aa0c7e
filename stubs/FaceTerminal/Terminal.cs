// Stand-in for a face-recognition terminal's HTTP interface (port 8090): persons, faces, records and settings.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Security.Cryptography;
using System.Text;
using System.Threading;
using System.Web;
using Newtonsoft.Json.Linq;

namespace FaceTerminal
{
    public class Fail : Exception { public Fail(string m) : base(m) { } }

    public class Terminal
    {
        public const string Version = "1.0.0";
        public readonly string Ip; public readonly int Port;
        public JObject Db;
        readonly string file; TcpListener tcp;
        readonly Dictionary<string, Func<JObject, JToken>> routes;
        string msg;
        static readonly string[] NoPass = { "getDeviceKey", "setPassWord", "device/readSecretKey", "device/writeSecretKey", "stub/identify" };
        static readonly string[] Setters = { "setConfig", "device/setIdentifyModel", "setStrangerOutInfo", "widgetConfig", "changeLogo", "device/img1", "device/disableImg",
            "setScreenOrt", "setNetInfo", "setWifi", "device/screenSaverTime", "device/setScreenMode", "device/setActScreenImg", "device/disable", "device/upgrade",
            "device/openDoorControl", "device/remoteHint", "device/systemMode", "device/systemModeIcon", "setFTP", "device/setLanguage", "device/setTimeZone",
            "device/setHardWareInterface", "device/setSignalInput", "device/alarmCancel", "setTemperatureConfig", "setMaskConfig" };
        static readonly string[] Callbacks = { "setIdentifyCallBack", "setImgRegCallBack", "setDeviceHeartBeat", "setCardRegCallBack", "device/eventCallBack",
            "device/setQRCodeCallback", "setTaskInterfaceAddress", "setTaskProcessingResultsAddress" };

        public Terminal(string ip, int port, string pass, string file)
        {
            Ip = ip; Port = port; this.file = file;
            Db = file != null && File.Exists(file) ? JObject.Parse(File.ReadAllText(file)) : new JObject
            {
                ["pass"] = pass ?? "", ["deviceKey"] = Guid.NewGuid().ToString("N").Substring(0, 16), ["seq"] = 0, ["timeOffset"] = 0L,
                ["persons"] = new JObject(), ["faces"] = new JObject(), ["records"] = new JArray(), ["settings"] = new JObject()
            };
            if (pass != null) Db["pass"] = pass;
            routes = new Dictionary<string, Func<JObject, JToken>>
            {
                ["person/create"] = p => { var o = J(p, "person"); var id = Id(o, "id"); if (Persons[id] != null) throw new Fail("Staff ID already exists"); o["createTime"] = Now; return Persons[id] = o; },
                ["person/update"] = p => { var o = J(p, "person"); var old = Person(S(o, "id")); old.Merge(o); return old; },
                ["person/delete"] = p => Remove(Persons, S(p, "id") != "" ? S(p, "id") : throw new Fail("id missing"), id => Faces.Properties().Where(f => S((JObject)f.Value, "personId") == id).ToList().ForEach(f => f.Remove())),
                ["person/find"] = p => S(p, "id") == "-1" ? new JArray(Persons.PropertyValues()) : (JToken)Person(S(p, "id")),
                ["person/findByPage"] = p => Page(PersonsOf(S(p, "personId")), p, "persons"),
                ["face/icCardRegist"] = p => Db["cardRegist"] = Person(S(p, "personId"))["id"],
                ["person/createPasstime"] = p => { var o = J(p, "passtime"); return Person(S(o, "personId"))["passtime"] = S(o, "passtime"); },
                ["person/passtime"] = p => new JArray(S(p, "personId").Split(',').Select(id => Person(id)["passtime"] = S(p, "passtime"))),
                ["person/deletePasstime"] = p => Person(S(p, "personId")).Remove("passtime"),
                ["person/permissionsCreate"] = p => Person(S(p, "personId"))["permissions"] = S(p, "time"),
                ["person/permissionTime"] = p => Person(S(p, "personId"))["permissionTime"] = new JObject { ["startTime"] = S(p, "startTime"), ["endTime"] = S(p, "endTime") },
                ["person/permissionsDelete"] = p => { var o = Person(S(p, "personId")); return o.Remove("permissions") | o.Remove("permissionTime"); },
                ["person/permissionInfo"] = p => Page(PersonsOf(S(p, "personId")).Where(o => o["permissions"] != null || o["permissionTime"] != null)
                    .Select(o => new JObject { ["personId"] = o["id"], ["time"] = o["permissions"], ["permissionTime"] = o["permissionTime"] }), p, "permissions"),
                ["face/create"] = p => AddFace(p, S(p, "imgBase64"), "", false),
                ["face/update"] = p => { Face(S(p, "faceId")); return AddFace(p, S(p, "imgBase64"), "", true); },
                ["face/createByUrl"] = p => AddFace(p, "", S(p, "imgUrl"), false),
                ["face"] = p => AddFace(p, S(p, "base64"), S(p, "url"), false),
                ["face#PUT"] = p => AddFace(p, S(p, "base64"), S(p, "url"), true),
                ["face/delete"] = p => { Face(S(p, "faceId")).Parent.Remove(); return S(p, "faceId"); },
                ["face/deletePerson"] = p => { Person(S(p, "personId")); return Remove(Faces, string.Join(",", FacesOf(S(p, "personId")).Select(f => f["faceId"])), null); },
                ["face/deleteByUpdate"] = p => Remove(Faces, string.Join(",", Page(FacesOf(S(p, "personId")), p, "faces")["faces"].Select(f => f["faceId"])), null),
                ["face/find"] = p => { var l = new JArray(FacesOf(S(p, "personId"))); if (l.Count == 0) throw new Fail("Photo not found"); msg = "Photo query success"; return l; },
                ["face/takeImg"] = p => Db["capture"] = Person(S(p, "personId"))["id"],
                ["face/featureReg"] = p => { if (S(p, "feature") == "") throw new Fail("feature missing"); var f = AddFace(p, "", "", true, S(p, "feature")); f["featureKey"] = S(p, "featureKey"); return f; },
                ["photoComparison"] = p =>
                {
                    byte[] a = B64(S(p, "img1")), b = B64(S(p, "img2"));
                    int same = a.Zip(b, (x, y) => x == y ? 1 : 0).Sum();
                    return new JObject { ["similarity"] = 100 * same / Math.Max(1, Math.Max(a.Length, b.Length)) };
                },
                ["stub/identify"] = p =>
                {
                    var o = Persons[S(p, "personId")] as JObject;
                    var r = new JObject { ["id"] = (int)Db["seq"] + 1, ["personId"] = o != null ? o["id"] : "STRANGERBABY", ["name"] = o?["name"] ?? "", ["time"] = DevTime,
                        ["type"] = N(p, "type", 1), ["model"] = o != null ? 0 : 1, ["isPass"] = o != null, ["state"] = 0, ["path"] = "" };
                    Db["seq"] = r["id"]; Records.Add(r); return r;
                },
                ["newFindRecords"] = p => Page(Order(Recs(p, false, "startTime", "endTime"), p), p, "records"),
                ["findRecords"] = p => Page(Recs(p, false, "startTime", "endTime"), p, "records"),
                ["findICRecords"] = p => Page(Recs(p, true, "startTime", "endTime"), p, "records"),
                ["newDeleteRecords"] = p => Del(Recs(p, false, "startTime", "endTime")),
                ["newDeleteRecordsByUnixTime"] = p => Del(Recs(p, false, "startTime", "endTime")),
                ["deleteRecords"] = p => Del(Recs(p, false, null, "time")),
                ["deleteRecordsByUnixTime"] = p => Del(Recs(p, false, null, "unixTime")),
                ["deleteICRecords"] = p => Del(Recs(p, true, null, "time")),
                ["deleteICRecordsByUnixTime"] = p => Del(Recs(p, true, null, "unixTime")),
                ["setPassWord"] = p => { if (S(p, "oldPass") != S(Db, "pass")) throw new Fail("Old password error"); return Db["pass"] = S(p, "newPass"); },
                ["getDeviceKey"] = p => Db["deviceKey"],
                ["getSDKVersion"] = p => Version,
                ["device/writeSecretKey"] = p => Db["secretKey"] = S(p, "writeSecretKey"),
                ["device/readSecretKey"] = p => Db["secretKey"] ?? "",
                ["setTime"] = p => { var t = Time(S(p, "timestamp")) ?? throw new Fail("timestamp missing"); Db["timeOffset"] = t - Now; return DevTime; },
                ["restartDevice"] = p => Db["bootTime"] = DevTime,
                ["device/reset"] = p =>
                {
                    Settings.RemoveAll();
                    if (S(p, "delete") == "true") { Persons.RemoveAll(); Faces.RemoveAll(); Records.RemoveAll(); }
                    return Db["bootTime"] = DevTime;
                },
                ["device/config"] = p => Settings,
                ["device/getIdentifyModel"] = p => Settings["identifyModel"] ?? new JObject(),
                ["device/getHardWareInterface"] = p => Settings["hardWareInterface"] ?? new JObject(),
                ["device/getSignalInput"] = p => Settings["signalInput"] ?? new JObject(),
                ["device/callback"] = p => new JObject(Callbacks.Select(Key).Where(k => Settings[k] != null).Select(k => new JProperty(k, Settings[k]))),
                ["device/information"] = p => new JObject
                {
                    ["deviceKey"] = Db["deviceKey"], ["ip"] = Ip, ["time"] = DevTime, ["personCount"] = Persons.Count, ["faceCount"] = Faces.Count,
                    ["recordCount"] = Records.Count, ["version"] = Version, ["bootTime"] = Db["bootTime"], ["disable"] = Settings["disable"]?["isDisable"]
                },
            };
            foreach (var r in Setters.Concat(Callbacks)) routes[r] = p => Set(r, p);
        }

        JObject Persons => (JObject)Db["persons"];
        JObject Faces => (JObject)Db["faces"];
        JArray Records => (JArray)Db["records"];
        JObject Settings => (JObject)Db["settings"];
        static long Now => DateTimeOffset.UtcNow.ToUnixTimeMilliseconds();
        long DevTime => Now + (long)Db["timeOffset"];
        static string S(JObject p, string k) => p?[k] == null ? "" : p[k].Type == JTokenType.Object || p[k].Type == JTokenType.Array ? p[k].ToString() : (string)p[k];
        static int N(JObject p, string k, int d) => int.TryParse(S(p, k), out var v) ? v : d;
        static string Id(JObject o, string k) => S(o, k) != "" ? S(o, k) : (string)(o[k] = Guid.NewGuid().ToString("N").Substring(0, 12));
        static string Key(string route) { var n = route.Split('/').Last(); if (n.Length > 3 && n.StartsWith("set") && char.IsUpper(n[3])) n = n.Substring(3); return char.ToLower(n[0]) + n.Substring(1); }

        static JObject J(JObject p, string k)
        {
            if (p[k] is JObject o) return o;
            try { return JObject.Parse(S(p, k)); } catch (Exception) { throw new Fail(k + " is not valid JSON"); }
        }

        static byte[] B64(string s)
        {
            try { return Convert.FromBase64String(s); } catch (FormatException) { throw new Fail("Invalid image"); }
        }

        static string Url(string s)
        {
            if (!Uri.TryCreate(s, UriKind.Absolute, out var u) || !new[] { "http", "https", "ftp" }.Contains(u.Scheme)) throw new Fail("Invalid URL: " + s);
            return s;
        }

        JObject Person(string id) => Persons[id] as JObject ?? throw new Fail("Staff ID does not exist");
        JObject Face(string id) => Faces[id] as JObject ?? throw new Fail("Photo ID does not exist");
        IEnumerable<JObject> PersonsOf(string id) => id == "" || id == "-1" ? Persons.PropertyValues().Cast<JObject>() : new[] { Person(id) };
        IEnumerable<JObject> FacesOf(string id) => Faces.PropertyValues().Cast<JObject>().Where(f => id == "-1" || S(f, "personId") == id);

        JObject AddFace(JObject p, string img, string url, bool replace, string feature = null)
        {
            var pid = S(Person(S(p, "personId")), "id");
            if (feature == null && img == "" && url == "") throw new Fail("No image given");
            if (img != "") B64(img);
            if (url != "") Url(url);
            var id = Id(p, "faceId");
            if (Faces[id] != null && !replace) throw new Fail("Photo ID already exists");
            using (var sha = SHA1.Create())
                feature = feature ?? BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(img + url))).Replace("-", "");
            var f = new JObject { ["faceId"] = id, ["personId"] = pid, ["feature"] = feature, ["featureKey"] = "sha1", ["path"] = $"ftp://{Ip}/face/{id}.jpg" };
            if (img != "") f["imgBase64"] = img;
            if (url != "") f["url"] = url;
            return (JObject)(Faces[id] = f);
        }

        JObject Remove(JObject coll, string ids, Action<string> also)
        {
            var done = new JArray(); var invalid = new JArray();
            foreach (var id in ids == "-1" ? coll.Properties().Select(x => x.Name).ToList() : ids.Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries).ToList())
                if (coll.Remove(id)) { done.Add(id); also?.Invoke(id); } else invalid.Add(id);
            if (done.Count == 0 && invalid.Count > 0) throw new Fail("ID does not exist: " + string.Join(",", invalid));
            return new JObject { ["deleted"] = done, ["invalid"] = invalid };
        }

        static JObject Page(IEnumerable<JToken> items, JObject p, string name)
        {
            var all = items.ToList(); int len = N(p, "length", 0), idx = Math.Max(0, N(p, "index", 0));
            if (len <= 0) len = Math.Max(1, all.Count);
            return new JObject
            {
                ["pageInfo"] = new JObject { ["index"] = idx, ["length"] = len, ["size"] = (all.Count + len - 1) / len, ["total"] = all.Count },
                [name] = new JArray(all.Skip(idx * len).Take(len))
            };
        }

        // "0" or empty = no limit; 13 digits = ms, 10 digits = s since 1970; else yyyyMMddHHmmss / "yyyy-MM-dd HHmmss" / "yyyy-MM-dd HH:mm:ss" local time.
        static long? Time(string s)
        {
            if (s == "" || s == "0") return null;
            if (s.All(char.IsDigit) && (s.Length == 13 || s.Length == 10)) return long.Parse(s) * (s.Length == 10 ? 1000 : 1);
            if (DateTime.TryParseExact(s, new[] { "yyyyMMddHHmmss", "yyyy-MM-dd HHmmss", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd" }, null, System.Globalization.DateTimeStyles.AssumeLocal, out var d))
                return new DateTimeOffset(d).ToUnixTimeMilliseconds();
            throw new Fail("Invalid time: " + s);
        }

        IEnumerable<JObject> Recs(JObject p, bool ic, string from, string to)
        {
            string pid = S(p, "personId"), model = S(p, "model");
            long? a = from == null ? null : Time(S(p, from)), b = Time(S(p, to));
            if (from == null && b == null) throw new Fail(to + " missing");
            return Records.Cast<JObject>().Where(r => (pid == "" || pid == "-1" || S(r, "personId") == pid) && (!ic || (int)r["type"] == 2)
                && (model == "" || S(r, "model") == model) && (a == null || (long)r["time"] >= a) && (b == null || (long)r["time"] <= b));
        }

        static IEnumerable<JObject> Order(IEnumerable<JObject> r, JObject p) => S(p, "order").ToUpper() == "DESC" ? r.OrderByDescending(x => (long)x["time"]) : r.OrderBy(x => (long)x["time"]);

        JToken Del(IEnumerable<JObject> recs)
        {
            var l = recs.ToList(); l.ForEach(r => r.Remove());
            return new JObject { ["deleted"] = l.Count };
        }

        JToken Set(string route, JObject p)
        {
            var v = new JObject();
            foreach (var kv in p)
            {
                if (kv.Key == "pass") continue;
                var s = S(p, kv.Key);
                if (s.StartsWith("{")) { v[kv.Key] = J(p, kv.Key); continue; }
                if (new[] { "imgBase64", "base64", "img" }.Contains(kv.Key)) B64(s);
                if (new[] { "url", "callbackUrl" }.Contains(kv.Key)) Url(s);
                v[kv.Key] = kv.Value;
            }
            if (v.Count == 1 && v.First.First is JObject inner) v = inner;
            var key = Key(route);
            if (Settings[key] is JObject old) { old.Merge(v); return old; }
            return Settings[key] = v;
        }

        public void Start()
        {
            tcp = new TcpListener(IPAddress.Parse(Ip), Port);
            tcp.Start();
            new Thread(() =>
            {
                while (true)
                {
                    TcpClient c;
                    try { c = tcp.AcceptTcpClient(); } catch (Exception) { return; }
                    ThreadPool.QueueUserWorkItem(_ => { try { using (c) Serve(c.GetStream()); } catch (Exception e) { Console.WriteLine(e.Message); } });
                }
            }) { IsBackground = true }.Start();
        }

        public void Stop() => tcp.Stop();

        public JObject Handle(string route, JObject p)
        {
            lock (Db)
            {
                msg = null;
                try
                {
                    if (!routes.TryGetValue(route, out var h)) throw new Fail("No such interface: " + route);
                    if (!NoPass.Contains(route) && S(p, "pass") != S(Db, "pass")) throw new Fail("Password error");
                    var data = h(p);
                    if (file != null) File.WriteAllText(file, Db.ToString());
                    return new JObject { ["code"] = "0", ["data"] = data, ["msg"] = msg ?? "Success", ["result"] = 1, ["success"] = true };
                }
                catch (Fail f) { return new JObject { ["code"] = "-1", ["msg"] = f.Message, ["result"] = 2, ["success"] = false }; }
            }
        }

        // One HTTP/1.x request per connection; a POST or PUT without Content-Length (as 003 sends) has an empty body.
        void Serve(NetworkStream s)
        {
            s.ReadTimeout = 10000;
            var head = new List<byte>();
            while (head.Count < 4 || head[head.Count - 1] != 10 || head[head.Count - 3] != 10) { int x = s.ReadByte(); if (x < 0) return; head.Add((byte)x); }
            var lines = Encoding.ASCII.GetString(head.ToArray()).Split(new[] { "\r\n" }, StringSplitOptions.RemoveEmptyEntries);
            var req = lines[0].Split(' ');
            var hdr = lines.Skip(1).Select(l => l.Split(new[] { ':' }, 2)).ToDictionary(h => h[0].Trim().ToLower(), h => h.Length > 1 ? h[1].Trim() : "");
            if (hdr.TryGetValue("expect", out var e) && e.ToLower() == "100-continue") Write(s, "HTTP/1.1 100 Continue\r\n\r\n");
            var body = new byte[hdr.TryGetValue("content-length", out var cl) ? int.Parse(cl) : 0];
            for (int n = 0, r; n < body.Length; n += r) if ((r = s.Read(body, n, body.Length - n)) <= 0) return;
            var target = req[1].Split(new[] { '?' }, 2);
            var route = target[0].Trim('/');
            if (route == "face" && req[0] == "PUT") route = "face#PUT";
            var p = new JObject();
            JObject reply;
            try
            {
                var text = Encoding.UTF8.GetString(body);
                if (hdr.TryGetValue("content-type", out var ct) && ct.Contains("json") && text.Trim() != "") foreach (var kv in JObject.Parse(text)) p[kv.Key] = kv.Value;
                else Add(p, text);
                if (target.Length > 1) Add(p, target[1]);
                reply = Handle(route, p);
            }
            catch (Newtonsoft.Json.JsonException x) { reply = new JObject { ["code"] = "-1", ["msg"] = "Invalid JSON body: " + x.Message, ["result"] = 2, ["success"] = false }; }
            var json = reply.ToString(Newtonsoft.Json.Formatting.None);
            Write(s, $"HTTP/1.1 {(routes.ContainsKey(route) ? "200 OK" : "404 Not Found")}\r\nContent-Type: application/json;charset=UTF-8\r\nContent-Length: {Encoding.UTF8.GetByteCount(json)}\r\nConnection: close\r\n\r\n{json}");
        }

        static void Write(Stream s, string text) { var b = Encoding.UTF8.GetBytes(text); s.Write(b, 0, b.Length); }

        static void Add(JObject p, string form)
        {
            var q = HttpUtility.ParseQueryString(form);
            foreach (string k in q) if (k != null) p[k] = q[k];
        }
    }
}
