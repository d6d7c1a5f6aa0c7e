// Stands in for the Riss.Devices .NET SDK (ZDC2911 "Bio2+" terminals): a connection to a plain device kept in DeviceStandIn.Store.
using System;
using System.Collections.Generic;
using System.Linq;
using DeviceStandIn;

namespace Riss.Devices
{
    public enum CommunicationType { TCPIP = 1, Serial = 2 }
    public enum ConnectionModel { TCP_Client = 5 }
    /// <summary>BACKUP_PALMVEIN_3 (16) locks the device for a transfer; BACKUP_PALMVEIN_1 lists its users.</summary>
    public enum DeviceProperty { BACKUP_PALMVEIN_1 = 14, BACKUP_PALMVEIN_3 = 16 }
    public enum UserProperty { UserInfo = 1, Enroll = 7 }
    public enum UserEnrollCommand { NEW_FINGERPRINT_DUP = 1 }
    [Flags] public enum EnrollType { }

    public class Device
    {
        public long DN;
        public string Password = "", Model = "", IpAddress = "";
        public int IpPort;
        public ConnectionModel ConnectionModel;
        public CommunicationType CommunicationType;
        internal string Key => CommunicationType == CommunicationType.Serial ? "serial:" + DN : IpAddress;
    }

    public class Enroll
    {
        public ulong DIN;
        public EnrollType EnrollType;
        public string Password = "", CardID = "";
        public byte[] Fingerprint;
    }

    public class User
    {
        public ulong DIN;
        public int Privilege, AttType, AccessControl, AccessTimeZone, Department, UserGroup, Res;
        public string UserName = "", Comment = "";
        public bool Enable, ValidityPeriod;
        public List<Enroll> Enrolls = new List<Enroll>();
    }

    public static class Zd2911Utils { public static int SetBit(int value, int bit) => value | (1 << bit); }
    public static class ConvertObject { public static string ConvertByteToHex(byte[] bytes) => BitConverter.ToString(bytes ?? new byte[0]); }

    public class DeviceConnection
    {
        const int FpSize = 498;
        readonly Device device;
        bool open;
        DeviceConnection(Device d) { device = d; }

        public static DeviceConnection CreateConnection(Device device) => new DeviceConnection(device);

        public int Open()
        {
            if (string.IsNullOrWhiteSpace(device.Key)) return -1;
            Store.With(device.Key, d => { });
            open = true;
            return 1;
        }

        public void Close() { open = false; }

        public bool SetProperty(object property, object extraProperty, object target, object extraData)
        {
            if (!open) return false;
            if (property is DeviceProperty) return true;
            var u = target as User;
            if (u == null) return false;
            Store.With(device.Key, d =>
            {
                var du = d.User(u.DIN.ToString(), true);
                du.Privilege = u.Privilege;
                if ((UserProperty)property == UserProperty.UserInfo)
                {
                    du.Name = u.UserName ?? ""; du.Enabled = u.Enable;
                    du.Password = u.Enrolls.FirstOrDefault()?.Password ?? ""; du.Card = u.Enrolls.FirstOrDefault()?.CardID ?? "";
                }
                else
                    foreach (var e in u.Enrolls.Where(x => x.Fingerprint != null))
                    {
                        var n = (int)e.EnrollType;
                        if (e.Fingerprint.Length >= (n + 1) * FpSize)
                            du.Templates[n] = Convert.ToBase64String(e.Fingerprint.Skip(n * FpSize).Take(FpSize).ToArray());
                    }
            });
            return true;
        }

        public bool GetProperty(object property, object extraProperty, object target, ref object extraData)
        {
            if (!open) return false;
            if (property is DeviceProperty p)
            {
                if (p != DeviceProperty.BACKUP_PALMVEIN_1) return true;
                extraData = Store.With(device.Key, d => d.Users.Where(x => ulong.TryParse(x.Id, out _))
                    .Select(x => new User { DIN = ulong.Parse(x.Id), Enrolls = { new Enroll { DIN = ulong.Parse(x.Id) } } }).ToList());
                return true;
            }
            var u = target as User;
            if (u == null) return false;
            var du = Store.With(device.Key, d => d.User(u.DIN.ToString()));
            if (du == null) return false;
            if ((UserProperty)property == UserProperty.UserInfo)
            {
                u.UserName = du.Name; u.Privilege = du.Privilege; u.Enable = du.Enabled;
                if (u.Enrolls.Count == 0) u.Enrolls.Add(new Enroll { DIN = u.DIN });
                u.Enrolls[0].Password = du.Password; u.Enrolls[0].CardID = du.Card;
                return true;
            }
            var e = u.Enrolls.FirstOrDefault();
            if (e == null || !du.Templates.TryGetValue((int)e.EnrollType, out var t)) return false;
            e.Fingerprint = Convert.FromBase64String(t);
            return true;
        }
    }
}
