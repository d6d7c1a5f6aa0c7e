// Stands in for the ZKFinger SDK .NET wrapper (libzkfpcsharp): no USB reader is attached here; the template cache (DB*) and conversions work in memory.
using System;
using System.Collections.Generic;
using System.Linq;

namespace libzkfpcsharp
{
    public class zkfperrdef
    {
        public const int ZKFP_ERR_OK = 0, ZKFP_ERR_INITLIB = -1, ZKFP_ERR_INIT = -2, ZKFP_ERR_NO_DEVICE = -3, ZKFP_ERR_INVALID_PARAM = -5,
            ZKFP_ERR_INVALID_HANDLE = -7, ZKFP_ERR_CAPTURE = -8, ZKFP_ERR_NOT_OPENED = -14, ZKFP_ERR_FAIL = -17;
    }

    public class zkfp : zkfperrdef { }

    public static class zkfp2
    {
        static readonly Dictionary<IntPtr, Dictionary<int, byte[]>> dbs = new Dictionary<IntPtr, Dictionary<int, byte[]>>();
        static int next = 1;

        public static int Init() => zkfp.ZKFP_ERR_OK;
        public static int Terminate() => zkfp.ZKFP_ERR_OK;
        public static int GetDeviceCount() => 0;
        public static IntPtr OpenDevice(int index) => IntPtr.Zero;
        public static int CloseDevice(IntPtr devHandle) => zkfp.ZKFP_ERR_OK;
        public static int GetParameters(IntPtr devHandle, int code, byte[] paramValue, ref int size) => zkfp.ZKFP_ERR_NOT_OPENED;
        public static int AcquireFingerprint(IntPtr devHandle, byte[] fpImage, byte[] template, ref int size) => zkfp.ZKFP_ERR_NOT_OPENED;

        public static bool ByteArray2Int(byte[] buf, ref int value)
        {
            if (buf == null || buf.Length < 4) return false;
            value = BitConverter.ToInt32(buf, 0);
            return true;
        }

        public static string BlobToBase64(byte[] blob, int len) => Convert.ToBase64String(blob, 0, Math.Min(len, blob.Length));
        public static byte[] Base64ToBlob(string base64) => Convert.FromBase64String(base64 ?? "");

        public static IntPtr DBInit() { lock (dbs) { var h = new IntPtr(next++); dbs[h] = new Dictionary<int, byte[]>(); return h; } }
        public static int DBFree(IntPtr dbHandle) { lock (dbs) dbs.Remove(dbHandle); return zkfp.ZKFP_ERR_OK; }

        static Dictionary<int, byte[]> Db(IntPtr h) { lock (dbs) return dbs.TryGetValue(h, out var d) ? d : null; }

        public static int DBAdd(IntPtr dbHandle, int fid, byte[] regTemplate)
        {
            var d = Db(dbHandle);
            if (d == null || regTemplate == null) return zkfp.ZKFP_ERR_INVALID_HANDLE;
            d[fid] = regTemplate.ToArray();
            return zkfp.ZKFP_ERR_OK;
        }

        /// <summary>Merges three presses of one finger: they must be the same template.</summary>
        public static int DBMerge(IntPtr dbHandle, byte[] t1, byte[] t2, byte[] t3, byte[] regTmp, ref int regTmpLen)
        {
            if (Db(dbHandle) == null) return zkfp.ZKFP_ERR_INVALID_HANDLE;
            if (DBMatch(dbHandle, t1, t2) <= 0 || DBMatch(dbHandle, t1, t3) <= 0) return zkfp.ZKFP_ERR_FAIL;
            var n = Math.Min(Len(t1), regTmp.Length);
            Array.Copy(t1, regTmp, n);
            regTmpLen = n;
            return zkfp.ZKFP_ERR_OK;
        }

        /// <summary>Score 100 when two templates hold the same bytes (trailing zeros aside), else 0.</summary>
        public static int DBMatch(IntPtr dbHandle, byte[] t1, byte[] t2)
        {
            if (t1 == null || t2 == null) return 0;
            int n1 = Len(t1), n2 = Len(t2);
            return n1 > 0 && n1 == n2 && t1.Take(n1).SequenceEqual(t2.Take(n2)) ? 100 : 0;
        }

        public static int DBIdentify(IntPtr dbHandle, byte[] template, ref int fid, ref int score)
        {
            var d = Db(dbHandle);
            if (d == null) return zkfp.ZKFP_ERR_INVALID_HANDLE;
            foreach (var kv in d)
                if (DBMatch(dbHandle, template, kv.Value) > 0) { fid = kv.Key; score = 100; return zkfp.ZKFP_ERR_OK; }
            return zkfp.ZKFP_ERR_FAIL;
        }

        static int Len(byte[] t) { var n = t.Length; while (n > 0 && t[n - 1] == 0) n--; return n; }
    }
}
