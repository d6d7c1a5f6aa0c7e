Imports DevExpress.LookAndFeel
Imports System.Data.OleDb
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XtraCustomisedReportEdit
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Holds the designer's container for non-visual components. The field has no initializer, so
    ''' it is Nothing until code assigns it, and any Dispose call on it must check for Nothing first
    ''' or it throws a NullReferenceException.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so a Handles clause that names a field moves to
    ''' whatever control is later assigned to that field. Friend access lets any code in the same
    ''' assembly read or replace these controls.
    ''' </summary>
    Friend WithEvents TextComPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextComCap As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The TextEdit fields come in pairs that share a stem and end in Pos or Cap, with Pos declared
    ''' first. Code that reads one member of a pair by name usually needs the other, so keep both
    ''' when adding or removing a column.
    ''' </summary>
    Friend WithEvents TextUserNoPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextUserNoCap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextNamePos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextNameCap As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Labels only display text. Being WithEvents, they can still carry Handles clauses for events
    ''' such as Click.
    ''' </summary>
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextOSPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextOSCap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextOTPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextOTCap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEarlyDPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEarlyDCap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextLatePos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextLateCap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextHourWorkedPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextHourWorkedCap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextStatusPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextStatusCap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextOut2Pos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextOut2Cap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextIn2Pos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextIn2Cap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextOut1Pos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextOut1Cap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextIn1Pos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextIn1Cap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextShiftEndPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextShiftEndCap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextShiftStartPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextShiftStartCap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextSAttPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextSAttCap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextPriTextPay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The misspelling Lenght is part of the field names TextPriFixLenghtPay and
    ''' TextPriFixLenghtPre, so any reference to these editors must use that spelling exactly.
    ''' </summary>
    Friend WithEvents TextPriFixLenghtPay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A CheckEdit holds a Boolean Checked state. If AllowGrayed is enabled it can also be
    ''' indeterminate, so code reading EditValue should not assume it is always True or False.
    ''' </summary>
    Friend WithEvents CheckPrefixPrePaycode As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextPriTextPre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextPriFixLenghtPre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckPrefixPreCard As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' TextDateFormat is a plain TextEdit, so it accepts any typed string unless a mask or
    ''' validation is set. Nothing in the declaration limits it to a valid date pattern.
    ''' </summary>
    Friend WithEvents TextDateFormat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A ComboBoxEdit accepts typed text unless its TextEditStyle is restricted, so the declaration
    ''' alone does not keep the layout type to the listed items.
    ''' </summary>
    Friend WithEvents ComboBKType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextDatePos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextDateCap As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' CheckDate, CheckExcessLunch, CheckEditUID and CheckTempR are the only Pos and Cap pairs
    ''' declared with a CheckEdit beside them. CheckEditUID breaks the Check-plus-stem naming that
    ''' the other three follow.
    ''' </summary>
    Friend WithEvents CheckDate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextExcessLunchPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextExcessLunchCap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckExcessLunch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextUidPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextUidCap As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Because CheckEditUID is named differently from its pair's stem, searching for CheckUid will
    ''' not find it.
    ''' </summary>
    Friend WithEvents CheckEditUID As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextTempRPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextTempRCap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckTempR As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' At class level Dim declares Private instance fields, so each control instance has its own
    ''' look-and-feel and command objects. They hold Nothing until code assigns them.
    ''' </summary>
    Dim ulf As UserLookAndFeel
End Class
