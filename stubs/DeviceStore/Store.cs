// Stands in for the attendance terminals themselves: each device's users, templates, cards and logs, kept in one JSON file.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Newtonsoft.Json;

namespace DeviceStandIn
{
    public class DevUser
    {
        public string Id = "";
        public string Name = "";
        public string Password = "";
        public string Card = "";
        public int Privilege;
        public bool Enabled = true;
        public string TimeZones = "";
        public string ValidFrom = "", ValidTo = "";
        public Dictionary<int, string> Templates = new Dictionary<int, string>();
        public string Face = "";
        public string Photo = "";
    }

    public class DevLog
    {
        public string UserId = "";
        public DateTime Time;
        public int Verify = 1, InOut, WorkCode;
        public bool Read, Pushed;
    }

    public class Device
    {
        public string Key = "";
        public string Serial = "";
        public string Name = "";
        public bool Enabled = true;
        public List<DevUser> Users = new List<DevUser>();
        public List<DevLog> Logs = new List<DevLog>();
        public Dictionary<int, string> TimeZones = new Dictionary<int, string>();
        /// <summary>Cards held to the reader, waiting to be reported to a listening program.</summary>
        public List<string> CardsShown = new List<string>();
        /// <summary>What an LED board at this address shows (stubs/LedDll).</summary>
        public string Board = "";

        public DevUser User(string id, bool create = false)
        {
            id = (id ?? "").Trim();
            var u = Users.FirstOrDefault(x => x.Id == id || (Num(x.Id) != null && Num(x.Id) == Num(id)));
            if (u == null && create) Users.Add(u = new DevUser { Id = id });
            return u;
        }

        static long? Num(string s) => long.TryParse(s, out var n) ? n : (long?)null;
    }

    /// <summary>The devices.json file beside the program (or the file named by DRALAVIA_DEVICES).</summary>
    public static class Store
    {
        static readonly object Gate = new object();
        static Dictionary<string, Device> devices;
        static DateTime stamp;

        public static string FilePath =>
            Environment.GetEnvironmentVariable("DRALAVIA_DEVICES") is string p && p != "" ? p
            : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "devices.json");

        static void Load()
        {
            var t = File.Exists(FilePath) ? File.GetLastWriteTimeUtc(FilePath) : DateTime.MinValue;
            if (devices != null && t == stamp) return;
            devices = t == DateTime.MinValue ? new Dictionary<string, Device>(StringComparer.OrdinalIgnoreCase)
                : new Dictionary<string, Device>(JsonConvert.DeserializeObject<Dictionary<string, Device>>(File.ReadAllText(FilePath)) ?? new Dictionary<string, Device>(), StringComparer.OrdinalIgnoreCase);
            stamp = t;
        }

        /// <summary>Runs a job on the device at an address (created there on first contact) and saves what it changed.</summary>
        public static T With<T>(string key, Func<Device, T> job)
        {
            lock (Gate)
            {
                Load();
                key = (key ?? "").Trim();
                if (!devices.TryGetValue(key, out var d))
                    devices[key] = d = new Device { Key = key, Serial = "SN" + ((key.Aggregate(17, (h, c) => unchecked(h * 31 + c)) & 0x7fffffff) % 100000000).ToString("00000000") };
                var r = job(d);
                File.WriteAllText(FilePath, JsonConvert.SerializeObject(devices, Formatting.Indented));
                stamp = File.GetLastWriteTimeUtc(FilePath);
                return r;
            }
        }

        public static void With(string key, Action<Device> job) => With(key, d => { job(d); return 0; });

        /// <summary>Puts a punch in a device's log, as a run or test does before a download.</summary>
        public static void AddLog(string key, string userId, DateTime time, int verify = 1, int inOut = 0) =>
            With(key, d => d.Logs.Add(new DevLog { UserId = userId, Time = time, Verify = verify, InOut = inOut }));

        /// <summary>Holds a card to the device's reader, as a run or test does for the bulk-card screen.</summary>
        public static void ShowCard(string key, string card) => With(key, d => d.CardsShown.Add(card));
    }
}
