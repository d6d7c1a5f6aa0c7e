Imports System.Resources
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.DXErrorProvider
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraTimeOfficePolicyEdit
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control field reachable from any code in the same assembly, not only from
    ''' this form, and WithEvents lets methods attach to its events with Handles clauses; assigning
    ''' a different control to such a field moves those Handles bindings to the new instance.
    ''' </summary>
    Friend WithEvents ToggleOverTimeAllowed As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSkipPageOnDept As DevExpress.XtraEditors.ToggleSwitch
    ''' <summary>
    ''' TxtLinesPerPage is a TextEdit, so the count it shows is a string, and code reading it must
    ''' handle empty or non-numeric text before using it as a number.
    ''' </summary>
    Friend WithEvents TxtLinesPerPage As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtNoOffpresentOnweekOff As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Each ToggleSwitch field exposes its state through the Boolean IsOn property, so every toggle
    ''' declared here yields a plain on or off value that can be read or set directly.
    ''' </summary>
    Friend WithEvents ToggleIsAutoAbsentAllowed As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleMarkWOasAbsent As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleMarkAWAasAAA As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleLeaveAsPerFinancialYear As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleDownloadAtStartUp As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleOnlineEvents As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleOutWorkMins As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleMarkMisAsAbsent As DevExpress.XtraEditors.ToggleSwitch
    ''' <summary>
    ''' CheckEditOT1 to CheckEditOT3 are separate CheckEdit controls, not a radio group, so nothing
    ''' here stops more than one of them being checked at once.
    ''' </summary>
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CheckEditOT3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditOT2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditOT1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' ToggleRoundOverTime, ToggleWhetherOTinMinus and ToggleOTisAllowedInEarlyComing are
    ''' independent switches, and nothing in these declarations makes one depend on another's state.
    ''' </summary>
    Friend WithEvents ToggleRoundOverTime As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleWhetherOTinMinus As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleOTisAllowedInEarlyComing As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' GroupControl is a container, so hiding or disabling a group also hides or disables every
    ''' control placed inside it, which lets a whole set of settings be switched off at once.
    ''' </summary>
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl47 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' TxtDeductOTinWO and TxtDeductOTinHLD each keep their own text, so no value entered in one is
    ''' copied to or checked against the other by these declarations.
    ''' </summary>
    Friend WithEvents TxtDeductOTinWO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDeductOTinHLD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' TxtOtRestrictDur, TxtOtLateDur and TxtOtEarlyDur are separate text fields, so any range or
    ''' ordering among the three durations has to be checked by the code that reads them.
    ''' </summary>
    Friend WithEvents TxtOtRestrictDur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtOtLateDur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtOtEarlyDur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' TxtMsg, TxtPwd and TxtUserId are all TextEdit controls, so each yields its content as a
    ''' string through EditValue or Text.
    ''' </summary>
    Friend WithEvents TxtMsg As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtPwd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtUserId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl51 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl52 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The port fields are plain TextEdit controls, so they hold text. Any numeric port must be
    ''' parsed from that text by the code that reads it.
    ''' </summary>
    Friend WithEvents TextEditZKPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditBioPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' ToggleSwitchVisitor and ToggleSwitchCanteen are separate switches, so both can be on at the
    ''' same time.
    ''' </summary>
    Friend WithEvents ToggleSwitchVisitor As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitchCanteen As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleSwitchIsNepali As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl56 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' ToggleRealTime and TextEditTimerDur are declared as unrelated controls, and nothing here
    ''' disables the duration field when the switch is off.
    ''' </summary>
    Friend WithEvents ToggleRealTime As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl57 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' TextEditTimerDur holds its duration as text, so a blank or zero entry reaches the reading
    ''' code unchanged and must be handled there.
    ''' </summary>
    Friend WithEvents TextEditTimerDur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextTWIR102Port As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' TextEditAutoDwnDur is another text-based duration field, so it needs the same empty and
    ''' non-numeric handling as TextEditTimerDur.
    ''' </summary>
    Friend WithEvents TextEditAutoDwnDur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl60 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Dim at class level declares a Private field, so ulf, cmd and cmd1 are reachable only from
    ''' inside this form class.
    ''' </summary>
    Dim ulf As UserLookAndFeel
End Class
