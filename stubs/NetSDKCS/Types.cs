// Stands in for the Dahua NetSDK C# wrapper (NetSDKCS): the structures, enums and callbacks the program uses, laid out for Marshal as the program marshals them.
using System;
using System.Runtime.InteropServices;

namespace NetSDKCS
{
    public enum EM_LOGIN_SPAC_CAP_TYPE { TCP = 0 }
    public enum EM_CtrlType { REBOOT = 0, ACCESS_OPEN = 0x2c, ACCESS_CLOSE = 0x2d }
    public enum EM_OPEN_DOOR_TYPE { UNKNOWN, REMOTE }
    public enum EM_ATTENDANCE_AUTHORITY { UNKNOWN, Customer, Administrators }
    public enum EM_A_NET_ENUM_USER_TYPE { NET_ENUM_USER_TYPE_UNKNOWN = -1, NET_ENUM_USER_TYPE_NORMAL = 0 }
    public enum EM_ACCESSCTLCARD_TYPE { UNKNOWN = -1, GENERAL = 0 }
    public enum EM_CFG_ACCESS_STATE { NORMAL, CLOSEALWAYS, OPENALWAYS }
    public enum EM_NET_ACCESS_CTL_FACE_SERVICE { INSERT, GET, UPDATE, REMOVE, CLEAR }
    public enum EM_ACCESS_CTL_FINGERPRINT_SERVICE { INSERT, GET, UPDATE, REMOVE, CLEAR }
    public enum EM_NET_RECORD_TYPE { ACCESSCTLCARDREC_EX = 0x15 }
    public enum EM_EVENT_IVS_TYPE : uint { EVENT_IVS_ACCESS_CTL = 0x204 }
    public enum EM_DEVICE_TYPE { MODEL_HS3_MK8001 = 1 }
    public enum EM_A_NET_ACCESS_DOOROPEN_METHOD { NET_ACCESS_DOOROPEN_METHOD_UNKNOWN, NET_ACCESS_DOOROPEN_METHOD_REMOTE = 3, NET_ACCESS_DOOROPEN_METHOD_CARD = 1, NET_ACCESS_DOOROPEN_METHOD_FINGERPRINT = 6, NET_ACCESS_DOOROPEN_METHOD_FACE_RECOGNITION = 15 }
    public enum EM_FAILCODE
    {
        NOERROR, UNKNOWN, INVALID_PARAM, INVALID_PASSWORD, INVALID_FP, INVALID_FACE, INVALID_CARD, INVALID_USER, FAILED_GET_SUBSERVICE,
        FAILED_GET_METHOD, FAILED_GET_SUBCAPS, ERROR_INSERT_LIMIT, ERROR_MAX_INSERT_RATE, FAILED_ERASE_FP, FAILED_ERASE_FACE, FAILED_ERASE_CARD,
        NO_RECORD, NOMORE_RECORD, RECORD_ALREADY_EXISTS, MAX_FP_PERUSER, MAX_CARD_PERUSER, EXCEED_ADMINISTRATOR_LIMIT, INVALID_USERID,
        PHOTO_EXIST, PHOTO_OVERFLOW, INVALID_PHOTO_FORMAT, EXCEED_MAX_PHOTOSIZE, EXTRACTFEATURE_FAIL
    }

    public delegate void fDisConnectCallBack(IntPtr lLoginID, IntPtr pchDVRIP, int nDVRPort, IntPtr dwUser);
    public delegate void fHaveReConnectCallBack(IntPtr lLoginID, IntPtr pchDVRIP, int nDVRPort, IntPtr dwUser);
    public delegate bool fMessCallBackEx(int lCommand, IntPtr lLoginID, IntPtr pBuf, uint dwBufLen, IntPtr pchDVRIP, int nDVRPort, bool bAlarmAckFlag, int nEventID, IntPtr dwUser);
    public delegate int fAnalyzerDataCallBack(IntPtr lAnalyzerHandle, uint dwEventType, IntPtr pEventInfo, IntPtr pBuffer, uint dwBufSize, IntPtr dwUser, int nSequence, IntPtr reserved);

    public class NETClientExcetion : Exception { public NETClientExcetion(string m) : base(m) { } }

    [StructLayout(LayoutKind.Sequential)]
    public struct NET_TIME
    {
        public uint dwYear, dwMonth, dwDay, dwHour, dwMinute, dwSecond;
        public static NET_TIME FromDateTime(DateTime t) => new NET_TIME { dwYear = (uint)t.Year, dwMonth = (uint)t.Month, dwDay = (uint)t.Day, dwHour = (uint)t.Hour, dwMinute = (uint)t.Minute, dwSecond = (uint)t.Second };
        public DateTime ToDateTime() => dwYear == 0 ? DateTime.MinValue : new DateTime((int)dwYear, (int)dwMonth, (int)dwDay, (int)dwHour, (int)dwMinute, (int)dwSecond);
        public override string ToString() => $"{dwYear:0000}-{dwMonth:00}-{dwDay:00} {dwHour:00}:{dwMinute:00}:{dwSecond:00}";
    }

    [StructLayout(LayoutKind.Sequential)]
    public struct NET_TIME_EX
    {
        public uint dwYear, dwMonth, dwDay, dwHour, dwMinute, dwSecond, dwMillisecond, dwUTC;
        public static NET_TIME_EX FromDateTime(DateTime t) => new NET_TIME_EX { dwYear = (uint)t.Year, dwMonth = (uint)t.Month, dwDay = (uint)t.Day, dwHour = (uint)t.Hour, dwMinute = (uint)t.Minute, dwSecond = (uint)t.Second };
        public override string ToString() => $"{dwYear:0000}-{dwMonth:00}-{dwDay:00} {dwHour:00}:{dwMinute:00}:{dwSecond:00}";
    }

    [StructLayout(LayoutKind.Sequential)]
    public struct NET_DEVICEINFO_Ex
    {
        [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 48)] public string sSerialNumber;
        public int nAlarmInPortNum, nAlarmOutPortNum, nDiskNum, nDVRType, nChanNum, byLimitLoginTime, byLeftLogTimes;
    }

    [StructLayout(LayoutKind.Sequential, CharSet = CharSet.Ansi)]
    public struct NET_ACCESS_USER_INFO
    {
        [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string szUserID;
        [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string szName;
        public EM_A_NET_ENUM_USER_TYPE emUserType;
        public uint nUserStatus;
        public int nUserTime;
        public int nDoorNum;
        [MarshalAs(UnmanagedType.ByValArray, SizeConst = 32)] public int[] nDoors;
        [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 64)] public string szPsw;
        public int nTimeSectionNum;
        [MarshalAs(UnmanagedType.ByValArray, SizeConst = 32)] public int[] nTimeSectionNo;
        public int nSpecialDaysScheduleNum;
        [MarshalAs(UnmanagedType.ByValArray, SizeConst = 128)] public int[] nSpecialDaysSchedule;
        public NET_TIME stuValidBeginTime, stuValidEndTime;
        [MarshalAs(UnmanagedType.Bool)] public bool bFirstEnter;
        public int nFirstEnterDoorsNum;
        [MarshalAs(UnmanagedType.ByValArray, SizeConst = 32)] public int[] nFirstEnterDoors;
        public EM_ATTENDANCE_AUTHORITY emAuthority;
    }

    [StructLayout(LayoutKind.Sequential, CharSet = CharSet.Ansi)]
    public struct NET_ACCESS_CARD_INFO
    {
        [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string szCardNo;
        [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string szUserID;
        public EM_ACCESSCTLCARD_TYPE emType;
    }

    [StructLayout(LayoutKind.Sequential, CharSet = CharSet.Ansi)]
    public struct NET_ACCESS_FINGERPRINT_INFO
    {
        [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string szUserID;
        public int nPacketLen, nPacketNum;
        public IntPtr szFingerPrintInfo;
        public int nDuressIndex;
    }

    [StructLayout(LayoutKind.Sequential, CharSet = CharSet.Ansi)]
    public struct NET_ACCESS_FACE_INFO
    {
        [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string szUserID;
        public int nFaceData;
        public int nFacePhoto;
        [MarshalAs(UnmanagedType.ByValArray, SizeConst = 5)] public int[] nInFacePhotoLen;
        [MarshalAs(UnmanagedType.ByValArray, SizeConst = 5)] public int[] nOutFacePhotoLen;
        [MarshalAs(UnmanagedType.ByValArray, SizeConst = 5)] public IntPtr[] pFacePhoto;
    }

    [StructLayout(LayoutKind.Sequential)] public struct NET_EM_FAILCODE { public EM_FAILCODE emCode; }

    [StructLayout(LayoutKind.Sequential, CharSet = CharSet.Ansi)]
    public struct NET_IN_ACCESS_FACE_SERVICE_UserID { [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string userID; }

    [StructLayout(LayoutKind.Sequential)] public struct NET_IN_USERINFO_START_FIND { public uint dwSize; [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string szUserID; }
    [StructLayout(LayoutKind.Sequential)] public struct NET_OUT_USERINFO_START_FIND { public uint dwSize; public int nTotalCount, nCapNum; }
    [StructLayout(LayoutKind.Sequential)] public struct NET_IN_USERINFO_DO_FIND { public uint dwSize; public int nStartNo, nCount; }
    [StructLayout(LayoutKind.Sequential)] public struct NET_OUT_USERINFO_DO_FIND { public uint dwSize; public int nRetNum; public IntPtr pstuInfo; public int nMaxNum; }
    [StructLayout(LayoutKind.Sequential)] public struct NET_IN_CARDINFO_START_FIND { public uint dwSize; [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string szUserID; [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string szCardNo; }
    [StructLayout(LayoutKind.Sequential)] public struct NET_OUT_CARDINFO_START_FIND { public uint dwSize; public int nTotalCount, nCapNum; }
    [StructLayout(LayoutKind.Sequential)] public struct NET_IN_CARDINFO_DO_FIND { public uint dwSize; public int nStartNo, nCount; }
    [StructLayout(LayoutKind.Sequential)] public struct NET_OUT_CARDINFO_DO_FIND { public uint dwSize; public int nRetNum; public IntPtr pstuInfo; public int nMaxNum; }

    [StructLayout(LayoutKind.Sequential)]
    public struct NET_IN_ACCESS_FINGERPRINT_SERVICE_GET { public uint dwSize; [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string szUserID; }
    [StructLayout(LayoutKind.Sequential)]
    public struct NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET
    {
        public uint dwSize;
        public int nRetFingerPrintCount, nSinglePacketLength, nDuressIndex, nMaxFingerDataLength, nRetFingerDataLength;
        public IntPtr pbyFingerData;
    }

    [StructLayout(LayoutKind.Sequential)]
    public struct NET_IN_ACCESS_FACE_SERVICE_INSERT { public uint dwSize; public int nFaceInfoNum; public IntPtr pFaceInfo; }
    [StructLayout(LayoutKind.Sequential)]
    public struct NET_OUT_ACCESS_FACE_SERVICE_INSERT { public uint dwSize; public int nMaxRetNum; public IntPtr pFailCode; }
    [StructLayout(LayoutKind.Sequential)]
    public struct NET_IN_ACCESS_FACE_SERVICE_UPDATE { public uint dwSize; public int nFaceInfoNum; public IntPtr pFaceInfo; }
    [StructLayout(LayoutKind.Sequential)]
    public struct NET_OUT_ACCESS_FACE_SERVICE_UPDATE { public uint dwSize; public int nMaxRetNum; public IntPtr pFailCode; }
    [StructLayout(LayoutKind.Sequential)]
    public struct NET_IN_ACCESS_FACE_SERVICE_GET
    {
        public uint dwSize; public int nUserNum;
        [MarshalAs(UnmanagedType.ByValArray, SizeConst = 100)] public NET_IN_ACCESS_FACE_SERVICE_UserID[] szUserID;
    }
    [StructLayout(LayoutKind.Sequential)]
    public struct NET_OUT_ACCESS_FACE_SERVICE_GET { public uint dwSize; public int nMaxRetNum; public IntPtr pFaceInfo; public IntPtr pFailCode; }
    [StructLayout(LayoutKind.Sequential)]
    public struct NET_IN_ACCESS_FACE_SERVICE_REMOVE
    {
        public uint dwSize; public int nUserNum;
        [MarshalAs(UnmanagedType.ByValArray, SizeConst = 100)] public NET_IN_ACCESS_FACE_SERVICE_UserID[] szUserID;
    }
    [StructLayout(LayoutKind.Sequential)]
    public struct NET_OUT_ACCESS_FACE_SERVICE_REMOVE { public uint dwSize; public int nMaxRetNum; public IntPtr pFailCode; }

    [StructLayout(LayoutKind.Sequential)]
    public struct NET_CTRL_ACCESS_OPEN { public uint dwSize; public int nChannelID; public IntPtr szTargetID; public EM_OPEN_DOOR_TYPE emOpenDoorType; }
    [StructLayout(LayoutKind.Sequential)]
    public struct NET_CTRL_ACCESS_CLOSE { public uint dwSize; public int nChannelID; }
    [StructLayout(LayoutKind.Sequential)]
    public struct NET_CFG_ACCESS_EVENT_INFO { [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 128)] public string szChannelName; public EM_CFG_ACCESS_STATE emState; }

    [StructLayout(LayoutKind.Sequential)]
    public struct NET_FIND_RECORD_ACCESSCTLCARDREC_CONDITION_EX
    {
        public uint dwSize;
        [MarshalAs(UnmanagedType.Bool)] public bool bTimeEnable;
        public NET_TIME stStartTime, stEndTime;
    }

    [StructLayout(LayoutKind.Sequential)]
    public struct NET_RECORDSET_ACCESS_CTL_CARDREC
    {
        public uint dwSize;
        [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string szCardNo;
        [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string szUserID;
        public NET_TIME stuTime;
        [MarshalAs(UnmanagedType.Bool)] public bool bStatus;
        public EM_A_NET_ACCESS_DOOROPEN_METHOD emMethod;
    }

    public struct NET_FILE_INFO { public NET_TIME_EX stuFileTime; }

    [StructLayout(LayoutKind.Sequential)]
    public struct NET_A_DEV_EVENT_ACCESS_CTL_INFO
    {
        public int nChannelID;
        public NET_TIME_EX UTC;
        [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string szCardNo;
        [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string szUserID;
        [MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)] public string szSN;
        [MarshalAs(UnmanagedType.Bool)] public bool bStatus;
        public EM_A_NET_ACCESS_DOOROPEN_METHOD emOpenMethod;
        public NET_FILE_INFO stuFileInfo;
        public int nImageInfoCount;
    }
}
