// Stands in for a UMX iris/face terminal: the JSON routes AlraTo.UMXClient calls (port 9980), state in memory or a JSON file.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using System.Web.Script.Serialization;

namespace UMXDevice
{
    public class Device
    {
        static readonly JavaScriptSerializer Json = new JavaScriptSerializer { MaxJsonLength = int.MaxValue };
        readonly HttpListener _listener = new HttpListener();
        readonly string _file;
        readonly StringBuilder _upload = new StringBuilder();
        string _lock;

        /// <summary>users, subjects, faces, logs, match_data (lists); config, camera, door_status, version, firmware.</summary>
        public readonly Dictionary<string, object> State;

        public Device(int port, string file = null)
        {
            _file = file;
            State = file != null && File.Exists(file) ? Json.Deserialize<Dictionary<string, object>>(File.ReadAllText(file)) : new Dictionary<string, object>();
            foreach (string list in new[] { "users", "subjects", "faces", "logs", "match_data" })
                State[list] = State.ContainsKey(list) ? new ArrayList((ICollection)State[list]) : new ArrayList();
            Default("config", new Dictionary<string, object>());
            Default("camera", new Dictionary<string, object> { { "serial_number", "UMX0000001" }, { "camera_mode", "Recog" }, { "audio_enabled", true } });
            Default("door_status", new Dictionary<string, object> { { "door_sensor", 0 }, { "relay", 0 }, { "rte", 0 }, { "tamper", 0 } });
            Default("version", "1.0");
            _listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
        }

        static void Main(string[] args)
        {
            int port = args.Length > 0 ? int.Parse(args[0]) : 9980;
            new Device(port, args.Length > 1 ? args[1] : null) { Trace = Console.Out }.Start();
            Console.WriteLine("UMX terminal stand-in on http://127.0.0.1:" + port + "/1.0/");
            Thread.Sleep(Timeout.Infinite);
        }

        public TextWriter Trace;

        public void Start()
        {
            _listener.Start();
            new Thread(() =>
            {
                while (_listener.IsListening)
                {
                    HttpListenerContext context;
                    try { context = _listener.GetContext(); } catch (Exception) { return; }
                    try { Handle(context); } catch (Exception e) { if (Trace != null) Trace.WriteLine(e.Message); }
                }
            }) { IsBackground = true }.Start();
        }

        public void Stop() { _listener.Close(); }

        void Default(string key, object value)
        {
            if (!State.ContainsKey(key)) State[key] = value;
        }

        void Handle(HttpListenerContext context)
        {
            HttpListenerRequest request = context.Request;
            string[] segments = request.Url.AbsolutePath.Trim('/').Split('/').Select(Uri.UnescapeDataString).ToArray();
            string body = new StreamReader(request.InputStream).ReadToEnd();
            object reply = null;
            int status;
            try
            {
                lock (State)
                {
                    status = segments.Length > 1 && segments[0] == "1.0" ? Route(request.HttpMethod, segments, request.QueryString, body.Length > 0 ? Json.DeserializeObject(body) : null, out reply) : 404;
                    if (_file != null && request.HttpMethod != "GET" && status == 200) File.WriteAllText(_file, Json.Serialize(State));
                }
            }
            catch (Exception e) { status = 500; reply = e.Message; }
            if (Trace != null) Trace.WriteLine(request.HttpMethod + " " + request.Url.PathAndQuery + " -> " + status);
            context.Response.StatusCode = status;
            byte[] bytes = Encoding.UTF8.GetBytes(reply == null ? "" : Json.Serialize(reply));
            context.Response.ContentType = "application/json";
            context.Response.ContentLength64 = bytes.Length;
            context.Response.OutputStream.Write(bytes, 0, bytes.Length);
            context.Response.Close();
        }

        int Route(string verb, string[] segments, NameValueCollection query, object data, out object reply)
        {
            reply = null;
            var record = data as Dictionary<string, object>;
            switch (segments[1])
            {
                case "version":
                    reply = new Dictionary<string, object> { { "version", State["version"] } };
                    return 200;
                case "lock":
                    if (verb == "DELETE")
                    {
                        if (segments.Length < 3 || segments[2] != _lock) return 404;
                        _lock = null;
                        return 200;
                    }
                    if (verb == "POST" && _lock != null) return 409;
                    _lock = Guid.NewGuid().ToString("N");
                    reply = new Dictionary<string, object> { { "lock_uid", _lock } };
                    return 200;
                case "heartbeat":
                    return _lock != null && (string)data == _lock ? 200 : 409;
            }
            if (_lock == null || query["lock_uid"] != _lock) return 409;
            switch (segments[1])
            {
                case "camera":
                    if (segments.Length > 2) return 404;
                    if (verb == "PUT") State["camera"] = data; else reply = State["camera"];
                    return 200;
                case "config":
                    if (segments[2] == "door-status") { reply = State["door_status"]; return 200; }
                    var config = (Dictionary<string, object>)State["config"];
                    if (verb == "PUT") { record["title"] = segments[2]; config[segments[2]] = record; return 200; }
                    if (!config.ContainsKey(segments[2])) return 404;
                    reply = config[segments[2]];
                    return 200;
                case "user-info":
                    if (segments.Length == 2) return verb == "GET" ? Page("users", null, query, out reply) : Records("users", verb, r => Is(r, "user_uuid", record["user_uuid"]), record, out reply);
                    return Records("users", verb, r => Is(r, segments[2] == "card" ? "card" : "user_uuid", segments[3]), record, out reply);
                case "subjects":
                    if (segments.Length == 2) return verb == "GET" ? Page("subjects", null, query, out reply) : Records("subjects", verb, r => Is(r, "user_uuid", record["user_uuid"]), record, out reply);
                    if (segments[2] == "-delete all-" && verb == "DELETE") { ((ArrayList)State["subjects"]).Clear(); return 200; }
                    return Records("subjects", verb, r => Is(r, "user_uuid", segments[2]), record, out reply);
                case "faces":
                    if (segments.Length == 2) return verb == "GET" ? Page("faces", null, query, out reply) : Records("faces", verb, r => Is(r, "user_uuid", record["user_uuid"]) && Is(r, "sub_id", record["sub_id"]), record, out reply);
                    if (segments[2] == "subId") return Records("faces", verb, r => Is(r, "user_uuid", segments[3]) && Is(r, "sub_id", query["subId"]), record, out reply);
                    if (verb == "GET") return Page("faces", r => Is(r, "user_uuid", segments[2]), query, out reply);
                    return Records("faces", verb, r => Is(r, "user_uuid", segments[2]) && Is(r, "sub_id", query["subId"]), record, out reply);
                case "logs":
                    if (segments.Length == 3 && segments[2] == "db" && verb == "DELETE") { ((ArrayList)State["logs"]).Clear(); return 200; }
                    return segments.Length == 2 && verb == "GET" ? Page("logs", null, query, out reply) : Records("logs", verb, r => Is(r, "id", segments[2]), null, out reply);
                case "match-data":
                    return segments.Length == 2 ? Page("match_data", null, query, out reply) : Records("match_data", verb, r => Is(r, "encounter_id", segments[2]), null, out reply);
                case "update":
                    if (segments[2] == "start") { _upload.Clear(); return 200; }
                    _upload.Append((string)data);
                    if (segments[2] != "done") return 200;
                    byte[] firmware = Convert.FromBase64String(_upload.ToString());
                    bool complete = firmware.Length.ToString() == segments[4];
                    if (complete) State["firmware"] = _upload.ToString();
                    reply = new Dictionary<string, object> { { "file", complete ? "Upload success" : "Upload fail" }, { "size", firmware.Length } };
                    return 200;
            }
            return 404;
        }

        static bool Is(Dictionary<string, object> record, string key, object value)
        {
            return record.ContainsKey(key) && Convert.ToString(record[key]) == Convert.ToString(value);
        }

        int Records(string list, string verb, Func<Dictionary<string, object>, bool> match, Dictionary<string, object> record, out object reply)
        {
            var items = (ArrayList)State[list];
            var found = items.Cast<Dictionary<string, object>>().FirstOrDefault(match);
            reply = null;
            if (verb == "POST")
            {
                if (found != null) return 409;
                items.Add(record);
                return 200;
            }
            if (found == null) return 404;
            if (verb == "GET") reply = found;
            else if (verb == "PUT") items[items.IndexOf(found)] = record;
            else if (verb == "DELETE") items.Remove(found);
            return 200;
        }

        int Page(string list, Func<Dictionary<string, object>, bool> match, NameValueCollection query, out object reply)
        {
            var all = ((ArrayList)State[list]).Cast<Dictionary<string, object>>().Where(match ?? (r => true)).ToList();
            if (query["order"] == "desc") all.Reverse();
            int page = int.Parse(query["page"] ?? "1"), size = int.Parse(query["page_size"] ?? "50");
            reply = new Dictionary<string, object> { { "status_code", 200 }, { "reason_phrase", "OK" }, { "items", all.Skip((page - 1) * size).Take(size).ToList() },
                { "page", page }, { "page_size", size }, { "total", all.Count }, { "has_more", page * size < all.Count } };
            return 200;
        }
    }
}
