// Stands in for the ZKTeco zkemkeeper COM SDK (class CZKEM): a plain device kept in DeviceStandIn.Store.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;
using DeviceStandIn;

namespace zkemkeeper
{
    [ComVisible(true), ProgId("zkemkeeper.ZKEM"), Guid("00853A19-BD51-419B-9269-2DABE57EB61F")]
    public class CZKEM
    {
        string ip;
        int error, commKey, userPos, logPos;
        string stagedCard = "";
        List<DevLog> logs;

        bool Dev(Action<Device> job)
        {
            if (ip == null) { error = -3; return false; }
            Store.With(ip, job);
            error = 0;
            return true;
        }

        public bool SetCommPassword(int CommKey) { commKey = CommKey; return true; }
        public bool Connect_Net(string IPAdd, int Portl)
        {
            if (string.IsNullOrWhiteSpace(IPAdd)) { error = -1; return false; }
            ip = IPAdd.Trim();
            return Dev(d => { });
        }
        public void Disconnect() { ip = null; }
        public void GetLastError(ref int dwErrorCode) { dwErrorCode = error; }
        public bool RegEvent(int dwMachineNumber, int EventMask) => ip != null;
        public bool EnableDevice(int dwMachineNumber, bool bFlag) => Dev(d => d.Enabled = bFlag);
        public bool RefreshData(int dwMachineNumber) => ip != null;
        public bool RestartDevice(int dwMachineNumber) => Dev(d => d.Enabled = true);
        public bool ACUnlock(int dwMachineNumber, int Delay) => ip != null;

        public bool GetSerialNumber(int dwMachineNumber, out string dwSerialNumber)
        {
            string s = ""; var ok = Dev(d => s = d.Serial); dwSerialNumber = s; return ok;
        }

        public bool GetDeviceStatus(int dwMachineNumber, int dwStatus, ref int dwValue)
        {
            int v = 0;
            var ok = Dev(d =>
            {
                switch (dwStatus)
                {
                    case 1: v = d.Users.Count(u => u.Privilege > 0); break;
                    case 2: v = d.Users.Count; break;
                    case 3: case 21: v = d.Users.Sum(u => u.Templates.Count); break;
                    case 4: v = d.Users.Count(u => u.Password != ""); break;
                    case 6: v = d.Logs.Count; break;
                }
            });
            dwValue = v; return ok;
        }

        public bool ReadAllUserID(int dwMachineNumber) { userPos = 0; return ip != null; }
        public bool ReadAllTemplate(int dwMachineNumber) => ip != null;

        public bool SSR_GetAllUserInfo(int dwMachineNumber, out string dwEnrollNumber, out string Name, out string Password, out int Privilege, out bool Enabled)
        {
            DevUser u = null;
            Dev(d => u = userPos < d.Users.Count ? d.Users[userPos] : null);
            userPos++;
            return Give(u, out dwEnrollNumber, out Name, out Password, out Privilege, out Enabled);
        }

        public bool SSR_GetUserInfo(int dwMachineNumber, string dwEnrollNumber, out string Name, out string Password, out int Privilege, out bool Enabled)
        {
            DevUser u = null;
            Dev(d => u = d.User(dwEnrollNumber));
            return Give(u, out _, out Name, out Password, out Privilege, out Enabled);
        }

        bool Give(DevUser u, out string id, out string name, out string pwd, out int priv, out bool en)
        {
            id = u?.Id ?? ""; name = u?.Name ?? ""; pwd = u?.Password ?? ""; priv = u?.Privilege ?? 0; en = u?.Enabled ?? false;
            stagedCard = u?.Card ?? "";
            if (u == null) error = -4;
            return u != null;
        }

        public bool SetStrCardNumber(string ACardNumber) { stagedCard = ACardNumber ?? ""; return true; }
        public bool GetStrCardNumber(out string ACardNumber) { ACardNumber = stagedCard; return true; }

        public bool SSR_SetUserInfo(int dwMachineNumber, string dwEnrollNumber, string Name, string Password, int Privilege, bool Enabled)
        {
            var card = stagedCard;
            return Dev(d =>
            {
                var u = d.User(dwEnrollNumber, true);
                u.Name = Name ?? ""; u.Password = Password ?? ""; u.Privilege = Privilege; u.Enabled = Enabled; u.Card = card;
            });
        }

        public bool SSR_DeleteEnrollData(int dwMachineNumber, string dwEnrollNumber, int dwBackupNumber)
        {
            bool found = false;
            Dev(d =>
            {
                var u = d.User(dwEnrollNumber);
                if (u == null) return;
                found = true;
                if (dwBackupNumber >= 0 && dwBackupNumber <= 9) u.Templates.Remove(dwBackupNumber);
                else if (dwBackupNumber == 10) u.Password = "";
                else if (dwBackupNumber == 11 || dwBackupNumber == 13) u.Templates.Clear();
                else d.Users.Remove(u);
            });
            if (!found) error = -4;
            return found;
        }

        public bool GetUserTmpExStr(int dwMachineNumber, string dwEnrollNumber, int dwFingerIndex, out int Flag, out string TmpData, out int TmpLength)
        {
            string t = null;
            Dev(d => { var u = d.User(dwEnrollNumber); if (u != null) u.Templates.TryGetValue(dwFingerIndex, out t); });
            Flag = t == null ? 0 : 1; TmpData = t ?? ""; TmpLength = TmpData.Length;
            return t != null;
        }

        public bool SetUserTmpExStr(int dwMachineNumber, string dwEnrollNumber, int dwFingerIndex, int Flag, string TmpData) =>
            Dev(d => d.User(dwEnrollNumber, true).Templates[dwFingerIndex] = TmpData ?? "");

        public bool GetUserFaceStr(int dwMachineNumber, string dwEnrollNumber, int dwFaceIndex, ref string TmpData, ref int TmpLength)
        {
            string f = "";
            Dev(d => f = d.User(dwEnrollNumber)?.Face ?? "");
            TmpData = f; TmpLength = f.Length;
            return f != "";
        }

        public bool SetUserFaceStr(int dwMachineNumber, string dwEnrollNumber, int dwFaceIndex, string TmpData, int TmpLength) =>
            Dev(d => d.User(dwEnrollNumber, true).Face = TmpData ?? "");

        public bool SetUserValidDate(int dwMachineNumber, string dwEnrollNumber, int Expires, int ValidCount, string StartDate, string EndDate) =>
            Dev(d => { var u = d.User(dwEnrollNumber, true); u.ValidFrom = Expires == 0 ? "" : StartDate; u.ValidTo = Expires == 0 ? "" : EndDate; });

        public bool GetTZInfo(int dwMachineNumber, int TZIndex, ref string TZ)
        {
            string z = null;
            Dev(d => d.TimeZones.TryGetValue(TZIndex, out z));
            TZ = z ?? new string('0', 56);
            return true;
        }

        public bool SetTZInfo(int dwMachineNumber, int TZIndex, string TZ) => Dev(d => d.TimeZones[TZIndex] = TZ ?? "");
        public bool SetUserTZStr(int dwMachineNumber, int dwEnrollNumber, string TZs) => Dev(d => d.User(dwEnrollNumber.ToString(), true).TimeZones = TZs ?? "");

        public bool ClearGLog(int dwMachineNumber) => Dev(d => d.Logs.Clear());
        public bool ClearKeeperData(int dwMachineNumber) => Dev(d => { d.Users.Clear(); d.Logs.Clear(); });
        public bool ClearAdministrators(int dwMachineNumber) => Dev(d => d.Users.ForEach(u => u.Privilege = 0));

        public bool ReadGeneralLogData(int dwMachineNumber) => ReadLogs(false);
        public bool ReadNewGLogData(int dwMachineNumber) => ReadLogs(true);

        bool ReadLogs(bool onlyNew)
        {
            List<DevLog> l = null;
            var ok = Dev(d => { l = d.Logs.Where(x => !onlyNew || !x.Read).OrderBy(x => x.Time).ToList(); l.ForEach(x => x.Read = true); });
            logs = l; logPos = 0;
            if (ok && l.Count == 0) { error = 0; return false; }
            return ok;
        }

        public bool SSR_GetGeneralLogData(int dwMachineNumber, out string dwEnrollNumber, out int dwVerifyMode, out int dwInOutMode, out int dwYear, out int dwMonth, out int dwDay, out int dwHour, out int dwMinute, out int dwSecond, ref int dwWorkCode)
        {
            var g = logs != null && logPos < logs.Count ? logs[logPos++] : null;
            var t = g?.Time ?? DateTime.MinValue;
            dwEnrollNumber = g?.UserId ?? ""; dwVerifyMode = g?.Verify ?? 0; dwInOutMode = g?.InOut ?? 0;
            dwYear = t.Year; dwMonth = t.Month; dwDay = t.Day; dwHour = t.Hour; dwMinute = t.Minute; dwSecond = t.Second;
            dwWorkCode = g?.WorkCode ?? 0;
            return g != null;
        }
    }
}
