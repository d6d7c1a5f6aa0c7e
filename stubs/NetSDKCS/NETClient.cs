// Stands in for NetSDKCS.NETClient (Dahua NetSDK): logins, users, cards, fingerprints, faces and access records of a plain device kept in DeviceStandIn.Store.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;
using DeviceStandIn;

namespace NetSDKCS
{
    public static class NETClient
    {
        static readonly Dictionary<IntPtr, string> logins = new Dictionary<IntPtr, string>();
        static readonly Dictionary<IntPtr, (string key, List<object> rows)> finds = new Dictionary<IntPtr, (string, List<object>)>();
        static int next = 1;
        static string lastError = "";

        static IntPtr Handle() => new IntPtr(System.Threading.Interlocked.Increment(ref next));
        static string Key(IntPtr login) { lock (logins) return logins.TryGetValue(login, out var k) ? k : null; }
        static bool Fail(string e) { lastError = e; return false; }

        public static bool Init(fDisConnectCallBack cb, IntPtr dwUser, object stuInitParam) => true;
        public static void SetAutoReconnect(fHaveReConnectCallBack cb, IntPtr dwUser) { }
        public static string GetLastError() => lastError;

        public static IntPtr LoginWithHighLevelSecurity(string pchDVRIP, ushort wDVRPort, string pchUserName, string pchPassword, EM_LOGIN_SPAC_CAP_TYPE emSpecCap, IntPtr pCapParam, ref NET_DEVICEINFO_Ex deviceInfo)
        {
            if (string.IsNullOrWhiteSpace(pchDVRIP)) { Fail("invalid address"); return IntPtr.Zero; }
            var key = pchDVRIP.Trim();
            deviceInfo.sSerialNumber = Store.With(key, d => d.Serial);
            deviceInfo.nChanNum = 1;
            var h = Handle();
            lock (logins) logins[h] = key;
            return h;
        }

        public static bool Logout(IntPtr lLoginID) { lock (logins) return logins.Remove(lLoginID); }

        public static bool ControlDevice(IntPtr lLoginID, EM_CtrlType type, IntPtr param, int waittime) => Key(lLoginID) != null || Fail("not logged in");

        public static bool GetNewDevConfig(IntPtr lLoginID, int lChannel, string strCommand, ref object obj, Type typeName, int waittime)
        {
            if (Key(lLoginID) == null) return Fail("not logged in");
            if (obj == null) obj = Activator.CreateInstance(typeName);
            return true;
        }

        public static bool SetNewDevConfig(IntPtr lLoginID, int lChannel, string strCommand, object obj, Type typeName, int waittime) => Key(lLoginID) != null || Fail("not logged in");

        static NET_EM_FAILCODE[] Codes(int n, Func<int, EM_FAILCODE> f) => Enumerable.Range(0, n).Select(i => new NET_EM_FAILCODE { emCode = f(i) }).ToArray();

        public static bool InsertOperateAccessUserService(IntPtr lLoginID, NET_ACCESS_USER_INFO[] stInfos, out NET_EM_FAILCODE[] stFails, int waittime)
        {
            stFails = Codes(stInfos?.Length ?? 0, i => EM_FAILCODE.NOERROR);
            var key = Key(lLoginID);
            if (key == null || stInfos == null) return Fail("not logged in");
            Store.With(key, d =>
            {
                foreach (var s in stInfos)
                {
                    var u = d.User(s.szUserID, true);
                    u.Name = s.szName ?? ""; u.Password = s.szPsw ?? ""; u.Privilege = s.emAuthority == EM_ATTENDANCE_AUTHORITY.Administrators ? 1 : 0;
                    u.ValidFrom = s.stuValidBeginTime.dwYear == 0 ? "" : s.stuValidBeginTime.ToString();
                    u.ValidTo = s.stuValidEndTime.dwYear == 0 ? "" : s.stuValidEndTime.ToString();
                    u.TimeZones = string.Join(",", (s.nTimeSectionNo ?? new int[0]).Take(s.nTimeSectionNum));
                }
            });
            return true;
        }

        public static bool RemoveOperateAccessUserService(IntPtr lLoginID, string[] userIDs, out NET_EM_FAILCODE[] stFails, int waittime)
        {
            var key = Key(lLoginID);
            var ids = userIDs ?? new string[0];
            var found = key == null ? new bool[ids.Length] : Store.With(key, d => ids.Select(id => { var u = d.User(id); return u != null && d.Users.Remove(u); }).ToArray());
            stFails = Codes(ids.Length, i => found[i] ? EM_FAILCODE.NOERROR : EM_FAILCODE.INVALID_USER);
            return key != null && found.All(f => f) || Fail("user not found");
        }

        public static bool InsertOperateAccessCardService(IntPtr lLoginID, NET_ACCESS_CARD_INFO[] stInfos, out NET_EM_FAILCODE[] stFails, int waittime)
        {
            stFails = Codes(stInfos?.Length ?? 0, i => EM_FAILCODE.NOERROR);
            var key = Key(lLoginID);
            if (key == null || stInfos == null) return Fail("not logged in");
            Store.With(key, d => { foreach (var c in stInfos) d.User(c.szUserID, true).Card = c.szCardNo ?? ""; });
            return true;
        }

        public static bool RemoveOperateAccessCardService(IntPtr lLoginID, string[] cardNos, out NET_EM_FAILCODE[] stFails, int waittime)
        {
            var key = Key(lLoginID);
            var nos = cardNos ?? new string[0];
            var found = key == null ? new bool[nos.Length] : Store.With(key, d => nos.Select(c =>
            {
                var u = d.Users.FirstOrDefault(x => x.Card != "" && (x.Card == c || x.Id == c));
                if (u != null) u.Card = "";
                return u != null;
            }).ToArray());
            stFails = Codes(nos.Length, i => found[i] ? EM_FAILCODE.NOERROR : EM_FAILCODE.INVALID_CARD);
            return key != null && found.All(f => f) || Fail("card not found");
        }

        public static bool InsertOperateAccessFingerprintService(IntPtr lLoginID, NET_ACCESS_FINGERPRINT_INFO[] stInfos, out NET_EM_FAILCODE[] stFails, int waittime)
        {
            stFails = Codes(stInfos?.Length ?? 0, i => EM_FAILCODE.NOERROR);
            var key = Key(lLoginID);
            if (key == null || stInfos == null) return Fail("not logged in");
            Store.With(key, d =>
            {
                foreach (var f in stInfos)
                {
                    var u = d.User(f.szUserID, true);
                    for (var p = 0; p < f.nPacketNum; p++)
                    {
                        var b = new byte[f.nPacketLen];
                        Marshal.Copy(f.szFingerPrintInfo + p * f.nPacketLen, b, 0, b.Length);
                        u.Templates[p] = Convert.ToBase64String(b);
                    }
                }
            });
            return true;
        }

        public static bool OperateAccessFingerprintService(IntPtr lLoginID, EM_ACCESS_CTL_FINGERPRINT_SERVICE type, IntPtr pInBuf, IntPtr pOutBuf, int waittime)
        {
            var key = Key(lLoginID);
            if (key == null) return Fail("not logged in");
            if (type != EM_ACCESS_CTL_FINGERPRINT_SERVICE.GET) return true;
            var inp = Marshal.PtrToStructure<NET_IN_ACCESS_FINGERPRINT_SERVICE_GET>(pInBuf);
            var outp = Marshal.PtrToStructure<NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET>(pOutBuf);
            var prints = Store.With(key, d => d.User(inp.szUserID)?.Templates.OrderBy(t => t.Key).Select(t => Convert.FromBase64String(t.Value)).ToList());
            if (prints == null || prints.Count == 0) return Fail("no fingerprint");
            var len = prints.Max(p => p.Length);
            var all = prints.SelectMany(p => p.Concat(new byte[len - p.Length])).Take(outp.nMaxFingerDataLength).ToArray();
            if (outp.pbyFingerData != IntPtr.Zero) Marshal.Copy(all, 0, outp.pbyFingerData, all.Length);
            outp.nRetFingerPrintCount = all.Length / len; outp.nSinglePacketLength = len; outp.nRetFingerDataLength = all.Length; outp.nDuressIndex = 0;
            Marshal.StructureToPtr(outp, pOutBuf, false);
            return true;
        }

        public static bool OperateAccessFaceService(IntPtr lLoginID, EM_NET_ACCESS_CTL_FACE_SERVICE type, IntPtr pInBuf, IntPtr pOutBuf, int waittime)
        {
            var key = Key(lLoginID);
            if (key == null) return Fail("not logged in");
            int size = Marshal.SizeOf<NET_ACCESS_FACE_INFO>(), fails = 0;
            switch (type)
            {
                case EM_NET_ACCESS_CTL_FACE_SERVICE.INSERT:
                case EM_NET_ACCESS_CTL_FACE_SERVICE.UPDATE:
                    var ins = Marshal.PtrToStructure<NET_IN_ACCESS_FACE_SERVICE_INSERT>(pInBuf);
                    Store.With(key, d =>
                    {
                        for (var i = 0; i < ins.nFaceInfoNum; i++)
                        {
                            var f = Marshal.PtrToStructure<NET_ACCESS_FACE_INFO>(ins.pFaceInfo + i * size);
                            if (f.nFacePhoto < 1 || f.pFacePhoto?[0] == IntPtr.Zero) { fails++; continue; }
                            var b = new byte[f.nInFacePhotoLen[0]];
                            Marshal.Copy(f.pFacePhoto[0], b, 0, b.Length);
                            d.User(f.szUserID, true).Face = Convert.ToBase64String(b);
                        }
                    });
                    return fails == 0 || Fail("invalid face");
                case EM_NET_ACCESS_CTL_FACE_SERVICE.GET:
                    var gin = Marshal.PtrToStructure<NET_IN_ACCESS_FACE_SERVICE_GET>(pInBuf);
                    var gout = Marshal.PtrToStructure<NET_OUT_ACCESS_FACE_SERVICE_GET>(pOutBuf);
                    Store.With(key, d =>
                    {
                        for (var i = 0; i < gin.nUserNum && i < Math.Max(gout.nMaxRetNum, 1); i++)
                        {
                            var ptr = gout.pFaceInfo + i * size;
                            var f = Marshal.PtrToStructure<NET_ACCESS_FACE_INFO>(ptr);
                            var u = d.User(gin.szUserID[i].userID);
                            var b = u == null || u.Face == "" ? new byte[0] : Convert.FromBase64String(u.Face);
                            f.szUserID = gin.szUserID[i].userID;
                            f.nFacePhoto = b.Length > 0 ? 1 : 0;
                            f.nOutFacePhotoLen = f.nOutFacePhotoLen ?? new int[5];
                            f.nOutFacePhotoLen[0] = Math.Min(b.Length, f.nInFacePhotoLen?[0] ?? 0);
                            if (f.pFacePhoto != null && f.pFacePhoto[0] != IntPtr.Zero) Marshal.Copy(b, 0, f.pFacePhoto[0], f.nOutFacePhotoLen[0]);
                            Marshal.StructureToPtr(f, ptr, false);
                            if (b.Length == 0) fails++;
                        }
                    });
                    return fails == 0 || Fail("no face");
                case EM_NET_ACCESS_CTL_FACE_SERVICE.REMOVE:
                    var rin = Marshal.PtrToStructure<NET_IN_ACCESS_FACE_SERVICE_REMOVE>(pInBuf);
                    Store.With(key, d => { for (var i = 0; i < rin.nUserNum; i++) { var u = d.User(rin.szUserID[i].userID); if (u != null) u.Face = ""; else fails++; } });
                    return fails == 0 || Fail("user not found");
                default:
                    Store.With(key, d => d.Users.ForEach(u => u.Face = ""));
                    return true;
            }
        }

        static IntPtr Find(IntPtr lLoginID, Func<Device, IEnumerable<object>> rows)
        {
            var key = Key(lLoginID);
            if (key == null) { Fail("not logged in"); return IntPtr.Zero; }
            var h = Handle();
            lock (finds) finds[h] = (key, Store.With(key, d => rows(d).ToList()));
            return h;
        }

        static List<object> Rows(IntPtr h) { lock (finds) return finds.TryGetValue(h, out var f) ? f.rows : null; }
        static bool Stop(IntPtr h) { lock (finds) return finds.Remove(h); }

        static NET_ACCESS_USER_INFO UserInfo(DevUser u) => new NET_ACCESS_USER_INFO
        {
            szUserID = u.Id, szName = u.Name, szPsw = u.Password, emUserType = EM_A_NET_ENUM_USER_TYPE.NET_ENUM_USER_TYPE_NORMAL,
            emAuthority = u.Privilege > 0 ? EM_ATTENDANCE_AUTHORITY.Administrators : EM_ATTENDANCE_AUTHORITY.Customer,
            nDoors = new int[32], nDoorNum = 1, nTimeSectionNo = new int[32], nSpecialDaysSchedule = new int[128], nFirstEnterDoors = new int[32],
            stuValidBeginTime = NET_TIME.FromDateTime(DateTime.TryParse(u.ValidFrom, out var a) ? a : new DateTime(2000, 1, 1)),
            stuValidEndTime = NET_TIME.FromDateTime(DateTime.TryParse(u.ValidTo, out var b) ? b : new DateTime(2037, 12, 31)),
        };

        static bool Page<T>(IntPtr h, int start, int count, int max, IntPtr into, out int got)
        {
            got = 0;
            var rows = Rows(h);
            if (rows == null) return Fail("invalid find handle");
            var size = Marshal.SizeOf<T>();
            foreach (var r in rows.Skip(start).Take(Math.Min(count, max)))
                Marshal.StructureToPtr((T)r, into + size * got++, false);
            return got > 0 || Fail("no more records");
        }

        public static IntPtr StartFindUserInfo(IntPtr lLoginID, ref NET_IN_USERINFO_START_FIND pstIn, ref NET_OUT_USERINFO_START_FIND pstOut, int nWaitTime)
        {
            var id = pstIn.szUserID;
            var h = Find(lLoginID, d => d.Users.Where(u => string.IsNullOrEmpty(id) || u.Id == id).Select(u => (object)UserInfo(u)));
            pstOut.nTotalCount = Rows(h)?.Count ?? 0;
            return h;
        }

        public static bool DoFindUserInfo(IntPtr lFindHandle, ref NET_IN_USERINFO_DO_FIND pstIn, ref NET_OUT_USERINFO_DO_FIND pstOut, int nWaitTime)
        {
            var ok = Page<NET_ACCESS_USER_INFO>(lFindHandle, pstIn.nStartNo, pstIn.nCount, pstOut.nMaxNum, pstOut.pstuInfo, out var got);
            pstOut.nRetNum = got;
            return ok;
        }

        public static bool StopFindUserInfo(IntPtr lFindHandle) => Stop(lFindHandle);

        public static IntPtr StartFindCardInfo(IntPtr lLoginID, ref NET_IN_CARDINFO_START_FIND pstIn, ref NET_OUT_CARDINFO_START_FIND pstOut, int nWaitTime)
        {
            var id = pstIn.szUserID;
            var h = Find(lLoginID, d => d.Users.Where(u => u.Card != "" && (string.IsNullOrEmpty(id) || u.Id == id))
                .Select(u => (object)new NET_ACCESS_CARD_INFO { szCardNo = u.Card, szUserID = u.Id, emType = EM_ACCESSCTLCARD_TYPE.GENERAL }));
            pstOut.nTotalCount = Rows(h)?.Count ?? 0;
            return h;
        }

        public static bool DoFindCardInfo(IntPtr lFindHandle, ref NET_IN_CARDINFO_DO_FIND pstIn, ref NET_OUT_CARDINFO_DO_FIND pstOut, int nWaitTime)
        {
            var ok = Page<NET_ACCESS_CARD_INFO>(lFindHandle, pstIn.nStartNo, pstIn.nCount, pstOut.nMaxNum, pstOut.pstuInfo, out var got);
            pstOut.nRetNum = got;
            return ok;
        }

        public static bool StopFindCardInfo(IntPtr lFindHandle) => Stop(lFindHandle);

        public static bool FindRecord(IntPtr lLoginID, EM_NET_RECORD_TYPE type, object pQueryCondition, Type conditionType, ref IntPtr lFindeHandle, int waittime)
        {
            var c = pQueryCondition is NET_FIND_RECORD_ACCESSCTLCARDREC_CONDITION_EX x ? x : default;
            DateTime from = c.bTimeEnable ? c.stStartTime.ToDateTime() : DateTime.MinValue, to = c.bTimeEnable ? c.stEndTime.ToDateTime() : DateTime.MaxValue;
            lFindeHandle = Find(lLoginID, d => d.Logs.Where(l => l.Time >= from && l.Time <= to).OrderBy(l => l.Time).Select(l => (object)new NET_RECORDSET_ACCESS_CTL_CARDREC
            {
                dwSize = (uint)Marshal.SizeOf<NET_RECORDSET_ACCESS_CTL_CARDREC>(), szUserID = l.UserId, szCardNo = d.User(l.UserId)?.Card ?? "",
                stuTime = NET_TIME.FromDateTime(l.Time), bStatus = true, emMethod = (EM_A_NET_ACCESS_DOOROPEN_METHOD)l.Verify,
            }));
            return lFindeHandle != IntPtr.Zero;
        }

        public static bool QueryRecordCount(IntPtr lFindeHandle, ref int pCount, int waittime)
        {
            var rows = Rows(lFindeHandle);
            pCount = rows?.Count ?? 0;
            return rows != null || Fail("invalid find handle");
        }

        public static int FindNextRecord(IntPtr lFindeHandle, int nMaxlen, ref int nRetRecordNum, ref List<object> pRecordList, Type typeName, int waittime)
        {
            var rows = Rows(lFindeHandle);
            if (rows == null) { Fail("invalid find handle"); return -1; }
            var page = rows.Take(nMaxlen).ToList();
            rows.RemoveRange(0, page.Count);
            if (pRecordList == null) pRecordList = new List<object>();
            for (var i = 0; i < page.Count; i++)
                if (i < pRecordList.Count) pRecordList[i] = page[i]; else pRecordList.Add(page[i]);
            nRetRecordNum = page.Count;
            return page.Count > 0 ? 1 : 0;
        }

        public static bool FindRecordClose(IntPtr lFindHandle) => Stop(lFindHandle);

        static readonly HashSet<IntPtr> listening = new HashSet<IntPtr>();

        /// <summary>Reports, as access-control events (0x204), each punch put in the device's log and each card shown to it from now on.</summary>
        public static IntPtr RealLoadPicture(IntPtr lLoginID, int nChannelID, uint dwAlarmType, bool bNeedPicFile, fAnalyzerDataCallBack cbAnalyzerData, IntPtr dwUser, IntPtr reserved)
        {
            var key = Key(lLoginID);
            if (key == null) { Fail("not logged in"); return IntPtr.Zero; }
            var h = Handle();
            lock (listening) listening.Add(h);
            Store.With(key, d => d.Logs.ForEach(l => l.Pushed = true));
            new System.Threading.Thread(() =>
            {
                while (true)
                {
                    lock (listening) if (!listening.Contains(h)) return;
                    var events = Store.With(key, d =>
                    {
                        var e = d.Logs.Where(l => !l.Pushed).Select(l => { l.Pushed = true; return new NET_A_DEV_EVENT_ACCESS_CTL_INFO { szSN = d.Serial, szUserID = l.UserId, szCardNo = d.User(l.UserId)?.Card ?? "", UTC = NET_TIME_EX.FromDateTime(l.Time), bStatus = true, emOpenMethod = (EM_A_NET_ACCESS_DOOROPEN_METHOD)l.Verify }; })
                            .Concat(d.CardsShown.Select(c => new NET_A_DEV_EVENT_ACCESS_CTL_INFO { szSN = d.Serial, szCardNo = c, szUserID = d.Users.FirstOrDefault(u => u.Card == c)?.Id ?? "", UTC = NET_TIME_EX.FromDateTime(DateTime.Now), emOpenMethod = EM_A_NET_ACCESS_DOOROPEN_METHOD.NET_ACCESS_DOOROPEN_METHOD_CARD })).ToList();
                        d.CardsShown.Clear();
                        return e;
                    });
                    foreach (var e in events)
                    {
                        var p = Marshal.AllocHGlobal(Marshal.SizeOf<NET_A_DEV_EVENT_ACCESS_CTL_INFO>());
                        try { Marshal.StructureToPtr(e, p, false); cbAnalyzerData?.Invoke(h, (uint)EM_EVENT_IVS_TYPE.EVENT_IVS_ACCESS_CTL, p, IntPtr.Zero, 0, dwUser, 0, IntPtr.Zero); }
                        finally { Marshal.FreeHGlobal(p); }
                    }
                    System.Threading.Thread.Sleep(300);
                }
            }) { IsBackground = true }.Start();
            return h;
        }

        public static bool StopLoadPic(IntPtr lAnalyzerHandle) { lock (listening) return listening.Remove(lAnalyzerHandle); }
    }
}
