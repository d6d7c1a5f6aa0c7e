// Stands in for the FP_CLOCK.ocx ActiveX control (AxFP_CLOCKLib.AxFP_CLOCK): a hostable control talking to a plain device kept in DeviceStandIn.Store.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using DeviceStandIn;

namespace AxFP_CLOCKLib
{
    public class AxFP_CLOCK : Control, System.ComponentModel.ISupportInitialize
    {
        string ip;
        bool open;
        int userPos, logPos;
        List<DevLog> logs;

        public AxHost.State OcxState { get; set; }
        public void BeginInit() { }
        public void EndInit() { }

        static object Un(object o) => o is VariantWrapper w ? Un(w.WrappedObject) : o;
        static string S(object o) => Convert.ToString(Un(o))?.Trim() ?? "";
        static int I(object o) { var v = Un(o); return v == null || S(v) == "" ? 0 : Convert.ToInt32(v); }

        bool Dev(Action<Device> job)
        {
            if (!open || ip == null) return false;
            Store.With(ip, job);
            return true;
        }

        public bool SetIPAddress(ref string lpszIPAddress, int dwPortNumber, int dwPassWord)
        {
            ip = string.IsNullOrWhiteSpace(lpszIPAddress) ? null : lpszIPAddress.Trim();
            return ip != null;
        }

        public bool OpenCommPort(int nMachineNo) { open = ip != null; return open && Dev(d => { }); }
        public void CloseCommPort() { open = false; }
        public bool EnableDevice(int dwMachineNumber, int bFlag) => Dev(d => d.Enabled = bFlag != 0);
        public bool SetDoorStatus(int dwMachineNumber, int dwStatus) => Dev(d => { });
        public bool BenumbAllManager(int dwMachineNumber) => Dev(d => d.Users.ForEach(u => u.Privilege = 0));
        public bool ClearKeeperData(int dwMachineNumber) => Dev(d => { d.Users.Clear(); d.Logs.Clear(); });

        public bool GetDeviceStatus(int dwMachineNumber, int dwStatus, ref int dwValue)
        {
            int v = 0;
            var ok = Dev(d => v = dwStatus == 1 ? d.Users.Count(u => u.Privilege > 0) : dwStatus == 2 ? d.Users.Count
                : dwStatus == 3 ? d.Users.Sum(u => u.Templates.Count) : dwStatus == 6 ? d.Logs.Count : 0);
            dwValue = v;
            return ok;
        }

        // one entry per stored template (finger 0-9, password 10, card 11, face 50), as the device lists them
        List<(DevUser u, int backup)> entries;

        public bool ReadAllUserID(int dwMachineNumber) => ReadAllUserIDLongID(dwMachineNumber);
        public bool ReadAllUserIDLongID(int dwMachineNumber)
        {
            userPos = 0;
            return Dev(d => entries = d.Users.SelectMany(u => u.Templates.Keys.Select(k => (u, k))
                .Concat(u.Face != "" ? new[] { (u, 50) } : new (DevUser, int)[0])
                .Concat(u.Password != "" ? new[] { (u, 10) } : new (DevUser, int)[0])
                .Concat(u.Card != "" ? new[] { (u, 11) } : new (DevUser, int)[0])
                .DefaultIfEmpty((u, 11))).ToList());
        }

        public bool GetAllUserID(int dwMachineNumber, ref object dwEnrollNumber, ref object dwEnMachineID, ref object dwBackupNumber, ref object dwMachinePrivilege, ref object dwEnable)
        {
            if (entries == null || userPos >= entries.Count) return false;
            var (u, b) = entries[userPos++];
            dwEnrollNumber = u.Id; dwEnMachineID = dwMachineNumber; dwBackupNumber = b; dwMachinePrivilege = u.Privilege; dwEnable = u.Enabled ? 1 : 0;
            return true;
        }

        public bool GetAllUserIDLongID(int dwMachineNumber, ref object dwEnrollNumber, ref object dwBackupNumber, ref object dwMachinePrivilege, ref object dwEnable)
        {
            object m = null;
            return GetAllUserID(dwMachineNumber, ref dwEnrollNumber, ref m, ref dwBackupNumber, ref dwMachinePrivilege, ref dwEnable);
        }

        public bool GetEnrollData(int dwMachineNumber, object dwEnrollNumber, object dwEMachineNumber, object dwBackupNumber, ref object dwMachinePrivilege, ref object dwEnrollData, ref object dwPassWord)
        {
            DevUser u = null;
            Dev(d => u = d.User(S(dwEnrollNumber)));
            if (u == null) return false;
            var b = I(dwBackupNumber);
            dwMachinePrivilege = u.Privilege;
            if (b == 10 || b == 11) { dwPassWord = b == 10 ? I(u.Password) : I(u.Card); return true; }
            if (!u.Templates.TryGetValue(b, out var t)) return false;
            dwEnrollData = Ints(t);
            return true;
        }

        public bool GetFPDataLongID(int dwMachineNumber, ref object dwEnrollNumber, int dwBackupNumber, ref object dwEnrollData)
        {
            object p = null, w = null;
            return GetEnrollData(dwMachineNumber, dwEnrollNumber, dwMachineNumber, dwBackupNumber, ref p, ref dwEnrollData, ref w);
        }

        public bool SetEnrollData(int dwMachineNumber, object dwEnrollNumber, object dwEMachineNumber, object dwBackupNumber, object dwMachinePrivilege, ref object dwEnrollData, object dwPassWord)
        {
            var b = I(dwBackupNumber);
            var data = Bytes(Un(dwEnrollData));
            return Dev(d =>
            {
                var u = d.User(S(dwEnrollNumber), true);
                u.Privilege = I(dwMachinePrivilege);
                if (b == 10) u.Password = S(dwPassWord);
                else if (b == 11) u.Card = S(dwPassWord);
                else u.Templates[b] = Convert.ToBase64String(data);
            });
        }

        public bool SetUserName(int DeviceKind, int dwMachineNumber, object dwEnrollNumber, int dwEMachineNumber, ref object ObjUserName)
        {
            var name = S(ObjUserName);
            return Dev(d => d.User(S(dwEnrollNumber), true).Name = name);
        }

        public bool GetUserInfoLongID(int dwMachineNumber, ref object userName, ref object name, ref object privilege, ref object cardNumber, ref object enable, params object[] rest)
        {
            DevUser u = null;
            var id = S(userName);
            Dev(d => u = d.User(id) ?? (entries != null && userPos > 0 && userPos <= entries.Count ? entries[userPos - 1].u : null));
            if (u == null) return false;
            userName = u.Id; name = u.Name; cardNumber = u.Card; privilege = u.Privilege; enable = u.Enabled ? 1 : 0;
            return true;
        }

        public bool DeleteEnrollData(int dwMachineNumber, object dwEnrollNumber, object dwEMachineNumber, object dwBackupNumber) =>
            Dev(d =>
            {
                var u = d.User(S(dwEnrollNumber));
                var b = I(dwBackupNumber);
                if (u == null) return;
                if (b == 12) d.Users.Remove(u);
                else if (b == 50) u.Face = "";
                else u.Templates.Remove(b);
            });

        public bool DeleteUserInfoLongID(int dwMachineNumber, object dwEnrollNumber) => Dev(d => d.Users.RemoveAll(u => u.Id == S(dwEnrollNumber)));

        public bool ModifyPrivilege(int dwMachineNumber, object dwEnrollNumber, object dwEMachineNumber, object dwBackupNumber, object dwMachinePrivilege) =>
            Dev(d => d.User(S(dwEnrollNumber), true).Privilege = I(dwMachinePrivilege));

        public bool GetEnrollPhotoCS(int dwMachineNumber, object dwEnrollNumber, ref int pnPhotoSize, IntPtr pnPhotoImage) =>
            GetEnrollPhotoCSLongID(dwMachineNumber, dwEnrollNumber, ref pnPhotoSize, pnPhotoImage);

        public bool GetEnrollPhotoCSLongID(int dwMachineNumber, object dwEnrollNumber, ref int pnPhotoSize, IntPtr pnPhotoImage)
        {
            string p = "";
            Dev(d => p = d.User(S(dwEnrollNumber))?.Photo ?? "");
            if (p == "") return false;
            var b = Convert.FromBase64String(p);
            pnPhotoSize = b.Length;
            if (pnPhotoImage != IntPtr.Zero) Marshal.Copy(b, 0, pnPhotoImage, b.Length);
            return true;
        }

        public bool SetEnrollPhotoCS(int dwMachineNumber, object dwEnrollNumber, int nPhotoSize, object pnPhotoImage)
        {
            var v = Un(pnPhotoImage);
            var ptr = v is IntPtr p ? p : v is GCHandle h ? h.AddrOfPinnedObject() : IntPtr.Zero;
            if (ptr == IntPtr.Zero || nPhotoSize <= 0) return false;
            var b = new byte[nPhotoSize];
            Marshal.Copy(ptr, b, 0, nPhotoSize);
            return Dev(d => d.User(S(dwEnrollNumber), true).Photo = Convert.ToBase64String(b));
        }

        public bool ReadGeneralLogData(int dwMachineNumber, bool onlyNew)
        {
            logPos = 0;
            return Dev(d => { logs = d.Logs.Where(x => !onlyNew || !x.Read).OrderBy(x => x.Time).ToList(); logs.ForEach(x => x.Read = true); });
        }

        public bool GetGeneralLogData(int dwMachineNumber, ref string enrollNumber, ref int verifyMode, ref int inOutMode, ref DateTime time)
        {
            if (logs == null || logPos >= logs.Count) return false;
            var g = logs[logPos++];
            enrollNumber = g.UserId; verifyMode = g.Verify; inOutMode = g.InOut; time = g.Time;
            return true;
        }

        public bool EmptyGeneralLogData(int dwMachineNumber) => Dev(d => d.Logs.Clear());

        static int[] Ints(string b64)
        {
            var b = Convert.FromBase64String(b64);
            var r = new int[(b.Length + 3) / 4];
            Buffer.BlockCopy(b, 0, r, 0, b.Length);
            return r;
        }

        static byte[] Bytes(object data)
        {
            switch (data)
            {
                case byte[] b: return b;
                case Array a:
                    var size = Marshal.SizeOf(a.GetType().GetElementType());
                    var r = new byte[a.Length * size];
                    Buffer.BlockCopy(a, 0, r, 0, r.Length);
                    return r;
                default: return new byte[0];
            }
        }
    }
}
