/* Stands in for HCNetSDK.dll, the Hikvision device network SDK, as far as dralaVia's TrueFace real-time monitor calls it
 * (XtraRealTimePunchesUltra.vb through AscDemo/CHCNetSDK.vb): on closing, the monitor logs out each device id it holds,
 * which is -1 for every TrueFace device. No Hikvision device is logged in to this SDK, so a logout answers FALSE.
 * The SDK's other functions are not here: a call to one throws EntryPointNotFoundException.
 * Built with gcc into dralaVia's output as libHCNetSDK.so (HCNetSDK.targets); dralaVia.exe.config maps HCNetSDK.dll to it. */

/* Declare and an unattributed DllImport use the platform's convention: stdcall on 32-bit x86, the only one elsewhere. */
#if defined(__i386__)
#define WINAPI __attribute__((stdcall))
#else
#define WINAPI
#endif

/* BOOL NET_DVR_Logout_V30(LONG lUserID): no id is logged in, so none is logged out. */
int WINAPI NET_DVR_Logout_V30(int lUserID)
{
    return 0;
}
