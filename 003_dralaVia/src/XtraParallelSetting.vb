' Holds fields for a partial class whose constructor only calls InitializeComponent.
Imports System.Data.SqlClient

Partial Public Class XtraParallelSetting
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' The DataSet is created along with the instance, so it is never Nothing.
    ''' </summary>
    Dim ds As DataSet = New DataSet
    Dim ConnectionString As String = ""
    ''' <summary>
    ''' Every name in this list is typed String and starts as Nothing until assigned.
    ''' </summary>
    Dim DBName, DBType, AuthMode, ServerName, UserName, Pwd, TblName, PreCardNo, EmpName, PreIsPrifix, PreLength, PreText, Paycode, PayIsPrefix, PayLength, PayText, PunchDate, PunchDateFormat, PunchTime, PunchTimeFormat, PunchDateTime, PunchDateTimeFormat, DeviceId, PunchDirection, InValue, OutVaue, IsManual, YesValue, NoValue, Tempereture, TemperetureUnit As String
    Dim Rfield1, Rfield1Value, Rfield2, Rfield2Value, Rfield3, Rfield3Value As String

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
