<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraTimeOfficePolicyNew
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TblSetupBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CYNOTRADataSet As CYNOTRADataSet
    Friend WithEvents TblSetupTableAdapter As CYNOTRADataSetTableAdapters.tblSetupTableAdapter
    Friend WithEvents TblSetup1TableAdapter1 As CYNOTRADataSetTableAdapters.tblSetup1TableAdapter
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl

    Friend WithEvents TextTWIR102Port As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditTimerDur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleSwitchIsNepali As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleSwitchVisitor As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitchCanteen As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditZKPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditBioPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleLeaveAsPerFinancialYear As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleOnlineEvents As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEditAutoDwnDur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleRealTime As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextInActiveDays As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBio1EcoPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleIsFENRIVO As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlFENRIVO As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextFenrivoInterval As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextLink As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PanelControlCloud As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckEditWDMS As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditIDMS As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditTWCloud As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditBioSecurity As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditAccess As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextWDMSDBName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBioSecurityDBName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextZKAccessDBName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditTWAccessDB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckEditTWAccess As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextEditiDMSDB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleDownloadAtStartUp As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents TextEditiTwCDB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleonlineStartUp As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditOnline As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextTF01Port As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextUltra800Port As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboProType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleSecs As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMaxEarlyDeparture As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtMaxLateArrivalMin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtMaxWorkingMin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBio2Port As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAIPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Private ulf As DevExpress.LookAndFeel.UserLookAndFeel
End Class
