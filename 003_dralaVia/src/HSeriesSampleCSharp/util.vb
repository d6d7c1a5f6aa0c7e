' Shared helpers for a device sample: Win32 message-box and sleep imports, temporary photo paths,
' photo compression sizes, model codes, an error-code-to-text lookup, and a builder that writes
' the common header fields of an XML request.
Namespace HSeriesSampleCSharp
Friend Class util
    ''' <summary>
    ''' Binds to the ANSI variant of the Win32 message box.
    ''' </summary>
    Public Declare Function MessageBox Lib "user32.dll" Alias "MessageBoxA" (ByVal hWnd As IntPtr, ByVal text As String, ByVal caption As String, ByVal type As UInteger) As Integer
    Public Declare Sub Sleep Lib "kernel32.dll" (ByVal dwMilliseconds As Integer)

    Public Shared gstrNoDevice As String = "No Device"

    Public Shared gTempPhotoFile As String = "C:\TempPhoto.jpg"
    Public Shared gTempPhotoFileVF As String = "E:\TempPhoto.jpg"
    ''' <summary>
    ''' Starts at the 8K size; the two fields below hold the sizes it can take.
    ''' </summary>
    Public Shared gCompressPhotoSize As Integer = 8192 ' 8192, 65536
    Public Shared gCompressPhotoSize_8K As Integer = 8192 ' 8192, 65536
    Public Shared gCompressPhotoSize_64K As Integer = 65536 ' 8192, 65536
    Public Shared FK_Company As Short = 1
    Public Shared FK_328 As Short = 101
    Public Shared FK_338 As Short = 102
    Public Shared FK_528 As Short = 201
    Public Shared FK_526 As Short = 202
    Public Shared Function ErrorPrint(ByVal aErrorCode As Integer) As String
        'Returns a suitable error message
        If [Enum].GetName(GetType(SyLastError), aErrorCode) IsNot Nothing Then
            ' Drops the first three characters of the enum member name, so a name shorter than
            ' three characters would throw.
            Return [Enum].GetName(GetType(SyLastError), aErrorCode).ToString.Substring(3)
        Else
            ' Codes with no matching member still yield text that carries the number.
            Return "No Error Code:" + aErrorCode.ToString
        End If
    End Function 'ErrorPrint

    ' *****************************
    ' Common XML Format

    Public Function MakeXMLRequestHeader(ByRef strXML As String, strRequest As String, strDevice As String) As Boolean
        Dim bResult As Boolean

        bResult = sbxpc.SBXPCDLL.XML_AddString(strXML, "REQUEST", strRequest)

        ' The call comes before AndAlso, so every field is still added after an earlier failure,
        ' while the result stays True only if all three adds succeed.
        bResult = sbxpc.SBXPCDLL.XML_AddString(strXML, "MSGTYPE", "request") AndAlso bResult

        bResult = sbxpc.SBXPCDLL.XML_AddString(strXML, "MachineID", strDevice) AndAlso bResult

        Return bResult
    End Function
End Class
End Namespace
