Imports System.Runtime.InteropServices

''' <summary>
''' The program's P/Invoke wrapper of the LED display SDK (ledplayer7.dll) that shows a vehicle number on
''' an LED board from the real-time screen. The library is native and Windows-only.
''' </summary>
Public Class LedDll
    Private Const Dll As String = "ledplayer7.dll"

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
    Public Structure COMMUNICATIONINFO
        Public SendType As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=16)> Public IpStr As String
        Public LedNumber As Integer
        Public Commport As Integer
        Public Baud As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=256)> Public OutputDir As String
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure AREARECT
        Public left, top, width, height As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
    Public Structure FONTPROP
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public FontName As String
        Public FontSize As Integer
        Public FontColor As Integer
        Public FontBold As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure PLAYPROP
        Public InStyle As Integer
        Public DelayTime As Integer
        Public Speed As Integer
    End Structure

    <DllImport(Dll, CharSet:=CharSet.Unicode)> Public Shared Function LV_CreateProgram(ByVal LedWidth As Integer, ByVal LedHeight As Integer, ByVal ColorType As Integer) As Integer
    End Function
    <DllImport(Dll, CharSet:=CharSet.Unicode)> Public Shared Function LV_AddProgram(ByVal hProgram As Integer, ByVal ProgramNo As Integer, ByVal ProgramTime As Integer, ByVal LoopCount As Integer) As Integer
    End Function
    <DllImport(Dll, CharSet:=CharSet.Unicode)> Public Shared Function LV_AddImageTextArea(ByVal hProgram As Integer, ByVal ProgramNo As Integer, ByVal AreaNo As Integer, ByRef pAreaRect As AREARECT, ByVal nLayout As Integer) As Integer
    End Function
    <DllImport(Dll, CharSet:=CharSet.Unicode)> Public Shared Function LV_AddMultiLineTextToImageTextArea(ByVal hProgram As Integer, ByVal ProgramNo As Integer, ByVal AreaNo As Integer, ByVal AddType As Integer, ByVal AddStr As String, ByRef pFontProp As FONTPROP, ByRef pPlayProp As PLAYPROP, ByVal nAlignment As Integer, ByVal IsVCenter As Boolean) As Integer
    End Function
    <DllImport(Dll, CharSet:=CharSet.Unicode)> Public Shared Function LV_Send(ByRef pCommunicationInfo As COMMUNICATIONINFO, ByVal hProgram As Integer) As Integer
    End Function
    <DllImport(Dll, CharSet:=CharSet.Unicode)> Public Shared Sub LV_DeleteProgram(ByVal hProgram As Integer)
    End Sub
    <DllImport(Dll, CharSet:=CharSet.Unicode)> Public Shared Sub LV_GetError(ByVal nErrCode As Integer, ByVal nMaxCount As Integer, ByVal pErrStr As String)
    End Sub
End Class
