// Stands in for the LED display SDK (ledplayer7.dll, class LedDll) that the real-time screen drives: a program's text areas
// are sent to the board at an address, and what that board shows is kept as its "Board" in DeviceStandIn.Store (devices.json).
using System.Collections.Generic;
using DeviceStandIn;

public class LedDll
{
    public struct COMMUNICATIONINFO { public int SendType; public string IpStr; public int LedNumber; }
    public struct AREARECT { public int left, top, width, height; }
    public struct FONTPROP { public string FontName; public int FontSize, FontColor, FontBold; }
    public struct PLAYPROP { public int InStyle, DelayTime, Speed; }

    // Each program's text, area by area, until it is sent and deleted.
    static readonly Dictionary<int, SortedDictionary<int, string>> programs = new Dictionary<int, SortedDictionary<int, string>>();
    static int next;

    public static int LV_CreateProgram(int LedWidth, int LedHeight, int ColorType)
    {
        lock (programs) { programs[++next] = new SortedDictionary<int, string>(); return next; }
    }

    public static int LV_AddProgram(int hProgram, int ProgramNo, int ProgramTime, int LoopCount)
    {
        lock (programs) return programs.ContainsKey(hProgram) ? 0 : 1;
    }

    public static int LV_AddImageTextArea(int hProgram, int ProgramNo, int AreaNo, ref AREARECT pAreaRect, int nLayout)
    {
        lock (programs) { if (!programs.TryGetValue(hProgram, out var p)) return 1; p[AreaNo] = ""; return 0; }
    }

    public static int LV_AddMultiLineTextToImageTextArea(int hProgram, int ProgramNo, int AreaNo, int AddType, string AddStr, ref FONTPROP pFontProp, ref PLAYPROP pPlayProp, int nAlignment, bool IsVCenter)
    {
        lock (programs) { if (!programs.TryGetValue(hProgram, out var p) || !p.ContainsKey(AreaNo)) return 1; p[AreaNo] += AddStr; return 0; }
    }

    /// <summary>The board at IpStr now shows the program's text (its areas in order, one line each).</summary>
    public static int LV_Send(ref COMMUNICATIONINFO pCommunicationInfo, int hProgram)
    {
        string text;
        lock (programs) { if (!programs.TryGetValue(hProgram, out var p) || string.IsNullOrWhiteSpace(pCommunicationInfo.IpStr)) return 1; text = string.Join("\r\n", p.Values); }
        Store.With(pCommunicationInfo.IpStr, d => d.Board = text);
        return 0;
    }

    public static void LV_DeleteProgram(int hProgram) { lock (programs) programs.Remove(hProgram); }

    // The SDK writes the error's text into the caller's buffer; a string passed by value carries nothing back.
    public static void LV_GetError(int nErrCode, int nMaxCount, string pErrStr) { }
}
