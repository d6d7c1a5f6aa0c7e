Partial Class XtraTimeOfficePolicyNew
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraTimeOfficePolicyNew))
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.ComboProType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ToggleSwitchCanteen = New DevExpress.XtraEditors.ToggleSwitch
        Me.ToggleSwitchIsNepali = New DevExpress.XtraEditors.ToggleSwitch
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl
        Me.ToggleSwitchVisitor = New DevExpress.XtraEditors.ToggleSwitch
        Me.ToggleDownloadAtStartUp = New DevExpress.XtraEditors.ToggleSwitch
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TextInActiveDays = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.DateEditOnline = New DevExpress.XtraEditors.DateEdit
        Me.ToggleonlineStartUp = New DevExpress.XtraEditors.ToggleSwitch
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControlCloud = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.TextEditiTwCDB = New DevExpress.XtraEditors.TextEdit
        Me.TextEditiDMSDB = New DevExpress.XtraEditors.TextEdit
        Me.TextEditTWAccessDB = New DevExpress.XtraEditors.TextEdit
        Me.CheckEditTWAccess = New DevExpress.XtraEditors.CheckEdit
        Me.TextBioSecurityDBName = New DevExpress.XtraEditors.TextEdit
        Me.TextZKAccessDBName = New DevExpress.XtraEditors.TextEdit
        Me.TextWDMSDBName = New DevExpress.XtraEditors.TextEdit
        Me.CheckEditBioSecurity = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditAccess = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditWDMS = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditIDMS = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditTWCloud = New DevExpress.XtraEditors.CheckEdit
        Me.ToggleOnlineEvents = New DevExpress.XtraEditors.ToggleSwitch
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl
        Me.TextEditTimerDur = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.txtAIPort = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.txtBio2Port = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.TxtMaxEarlyDeparture = New DevExpress.XtraEditors.TextEdit
        Me.ToggleSecs = New DevExpress.XtraEditors.ToggleSwitch
        Me.TxtMaxLateArrivalMin = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.TxtMaxWorkingMin = New DevExpress.XtraEditors.TextEdit
        Me.TextUltra800Port = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.TextTF01Port = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControlFENRIVO = New DevExpress.XtraEditors.PanelControl
        Me.TextLink = New DevExpress.XtraEditors.MemoEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.TextFenrivoInterval = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.ToggleIsFENRIVO = New DevExpress.XtraEditors.ToggleSwitch
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.TextBio1EcoPort = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.TextEditAutoDwnDur = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl
        Me.ToggleRealTime = New DevExpress.XtraEditors.ToggleSwitch
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl
        Me.TextTWIR102Port = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl
        Me.TextEditZKPort = New DevExpress.XtraEditors.TextEdit
        Me.ToggleLeaveAsPerFinancialYear = New DevExpress.XtraEditors.ToggleSwitch
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl
        Me.TextEditBioPort = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit
        Me.TblSetupBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CYNOTRADataSet = New dralaVia.CYNOTRADataSet
        Me.TblSetupTableAdapter = New dralaVia.CYNOTRADataSetTableAdapters.tblSetupTableAdapter
        Me.TblSetup1TableAdapter1 = New dralaVia.CYNOTRADataSetTableAdapters.tblSetup1TableAdapter
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.ComboProType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitchCanteen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitchIsNepali.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitchVisitor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleDownloadAtStartUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextInActiveDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.DateEditOnline.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditOnline.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleonlineStartUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlCloud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlCloud.SuspendLayout()
        CType(Me.TextEditiTwCDB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditiDMSDB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditTWAccessDB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTWAccess.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBioSecurityDBName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextZKAccessDBName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextWDMSDBName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditBioSecurity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditAccess.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditWDMS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditIDMS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTWCloud.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleOnlineEvents.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditTimerDur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtAIPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBio2Port.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMaxEarlyDeparture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSecs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMaxLateArrivalMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMaxWorkingMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextUltra800Port.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextTF01Port.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlFENRIVO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlFENRIVO.SuspendLayout()
        CType(Me.TextLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextFenrivoInterval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleIsFENRIVO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBio1EcoPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditAutoDwnDur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleRealTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextTWIR102Port.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditZKPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleLeaveAsPerFinancialYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditBioPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblSetupBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CYNOTRADataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl4)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl3)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl2)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.MemoEdit1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1336, 738)
        Me.SplitContainerControl1.SplitterPosition = 1209
        Me.SplitContainerControl1.TabIndex = 2
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.SimpleButtonSave)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 700)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1209, 38)
        Me.PanelControl4.TabIndex = 4
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.SimpleButtonSave.Appearance.Options.UseFont = True
        Me.SimpleButtonSave.Location = New System.Drawing.Point(16, 6)
        Me.SimpleButtonSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.Size = New System.Drawing.Size(87, 28)
        Me.SimpleButtonSave.TabIndex = 1
        Me.SimpleButtonSave.Text = "Save"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.LabelControl12)
        Me.PanelControl3.Controls.Add(Me.ComboProType)
        Me.PanelControl3.Controls.Add(Me.ToggleSwitchCanteen)
        Me.PanelControl3.Controls.Add(Me.ToggleSwitchIsNepali)
        Me.PanelControl3.Controls.Add(Me.LabelControl56)
        Me.PanelControl3.Controls.Add(Me.LabelControl40)
        Me.PanelControl3.Controls.Add(Me.ToggleSwitchVisitor)
        Me.PanelControl3.Controls.Add(Me.ToggleDownloadAtStartUp)
        Me.PanelControl3.Controls.Add(Me.LabelControl55)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Controls.Add(Me.TextInActiveDays)
        Me.PanelControl3.Controls.Add(Me.LabelControl54)
        Me.PanelControl3.Controls.Add(Me.LabelControl1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 546)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1209, 154)
        Me.PanelControl3.TabIndex = 3
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(607, 95)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(89, 18)
        Me.LabelControl12.TabIndex = 101
        Me.LabelControl12.Text = "Process Type"
        '
        'ComboProType
        '
        Me.ComboProType.EditValue = "Normal"
        Me.ComboProType.Location = New System.Drawing.Point(786, 94)
        Me.ComboProType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboProType.Name = "ComboProType"
        Me.ComboProType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ComboProType.Properties.Appearance.Options.UseFont = True
        Me.ComboProType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboProType.Properties.Items.AddRange(New Object() {"Normal", "Machine In/Out"})
        Me.ComboProType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboProType.Size = New System.Drawing.Size(164, 24)
        Me.ComboProType.TabIndex = 93
        '
        'ToggleSwitchCanteen
        '
        Me.ToggleSwitchCanteen.Location = New System.Drawing.Point(280, 18)
        Me.ToggleSwitchCanteen.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ToggleSwitchCanteen.Name = "ToggleSwitchCanteen"
        Me.ToggleSwitchCanteen.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ToggleSwitchCanteen.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitchCanteen.Properties.OffText = "No"
        Me.ToggleSwitchCanteen.Properties.OnText = "Yes"
        Me.ToggleSwitchCanteen.Size = New System.Drawing.Size(111, 29)
        Me.ToggleSwitchCanteen.TabIndex = 1
        '
        'ToggleSwitchIsNepali
        '
        Me.ToggleSwitchIsNepali.Location = New System.Drawing.Point(280, 87)
        Me.ToggleSwitchIsNepali.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ToggleSwitchIsNepali.Name = "ToggleSwitchIsNepali"
        Me.ToggleSwitchIsNepali.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ToggleSwitchIsNepali.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitchIsNepali.Properties.OffText = "No"
        Me.ToggleSwitchIsNepali.Properties.OnText = "Yes"
        Me.ToggleSwitchIsNepali.Size = New System.Drawing.Size(111, 29)
        Me.ToggleSwitchIsNepali.TabIndex = 3
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.Location = New System.Drawing.Point(21, 94)
        Me.LabelControl56.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(129, 18)
        Me.LabelControl56.TabIndex = 91
        Me.LabelControl56.Text = "Use Nepali Calendar"
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.Location = New System.Drawing.Point(608, 25)
        Me.LabelControl40.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(132, 18)
        Me.LabelControl40.TabIndex = 85
        Me.LabelControl40.Text = "Download at Startup"
        '
        'ToggleSwitchVisitor
        '
        Me.ToggleSwitchVisitor.Location = New System.Drawing.Point(280, 53)
        Me.ToggleSwitchVisitor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ToggleSwitchVisitor.Name = "ToggleSwitchVisitor"
        Me.ToggleSwitchVisitor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ToggleSwitchVisitor.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitchVisitor.Properties.OffText = "No"
        Me.ToggleSwitchVisitor.Properties.OnText = "Yes"
        Me.ToggleSwitchVisitor.Size = New System.Drawing.Size(111, 29)
        Me.ToggleSwitchVisitor.TabIndex = 2
        '
        'ToggleDownloadAtStartUp
        '
        Me.ToggleDownloadAtStartUp.Location = New System.Drawing.Point(867, 18)
        Me.ToggleDownloadAtStartUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ToggleDownloadAtStartUp.Name = "ToggleDownloadAtStartUp"
        Me.ToggleDownloadAtStartUp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ToggleDownloadAtStartUp.Properties.Appearance.Options.UseFont = True
        Me.ToggleDownloadAtStartUp.Properties.OffText = "No"
        Me.ToggleDownloadAtStartUp.Properties.OnText = "Yes"
        Me.ToggleDownloadAtStartUp.Size = New System.Drawing.Size(111, 29)
        Me.ToggleDownloadAtStartUp.TabIndex = 4
        '
        'LabelControl55
        '
        Me.LabelControl55.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl55.Appearance.Options.UseFont = True
        Me.LabelControl55.Location = New System.Drawing.Point(21, 25)
        Me.LabelControl55.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(101, 18)
        Me.LabelControl55.TabIndex = 89
        Me.LabelControl55.Text = "Enable Canteen"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(968, 60)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(161, 18)
        Me.LabelControl2.TabIndex = 100
        Me.LabelControl2.Text = "Days continuous absent "
        '
        'TextInActiveDays
        '
        Me.TextInActiveDays.EditValue = "0"
        Me.TextInActiveDays.Location = New System.Drawing.Point(867, 57)
        Me.TextInActiveDays.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextInActiveDays.Name = "TextInActiveDays"
        Me.TextInActiveDays.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextInActiveDays.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextInActiveDays.Properties.Appearance.Options.UseFont = True
        Me.TextInActiveDays.Properties.Mask.EditMask = "[0-9]*"
        Me.TextInActiveDays.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextInActiveDays.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextInActiveDays.Properties.MaxLength = 3
        Me.TextInActiveDays.Size = New System.Drawing.Size(84, 24)
        Me.TextInActiveDays.TabIndex = 7
        '
        'LabelControl54
        '
        Me.LabelControl54.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl54.Appearance.Options.UseFont = True
        Me.LabelControl54.Location = New System.Drawing.Point(21, 59)
        Me.LabelControl54.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(85, 18)
        Me.LabelControl54.TabIndex = 90
        Me.LabelControl54.Text = "Enable Visitor"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(607, 60)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(203, 18)
        Me.LabelControl1.TabIndex = 99
        Me.LabelControl1.Text = "Employee Mark Inactive  after "
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl9)
        Me.PanelControl2.Controls.Add(Me.SimpleButton1)
        Me.PanelControl2.Controls.Add(Me.DateEditOnline)
        Me.PanelControl2.Controls.Add(Me.ToggleonlineStartUp)
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.PanelControlCloud)
        Me.PanelControl2.Controls.Add(Me.ToggleOnlineEvents)
        Me.PanelControl2.Controls.Add(Me.LabelControl39)
        Me.PanelControl2.Controls.Add(Me.LabelControl58)
        Me.PanelControl2.Controls.Add(Me.TextEditTimerDur)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 308)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1209, 238)
        Me.PanelControl2.TabIndex = 2
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.Location = New System.Drawing.Point(22, 158)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(313, 36)
        Me.LabelControl9.TabIndex = 98
        Me.LabelControl9.Text = "This will reset the selected 3rd party events and " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It will down" & _
            "load the data from selected date"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Location = New System.Drawing.Point(280, 121)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(175, 28)
        Me.SimpleButton1.TabIndex = 97
        Me.SimpleButton1.Text = "Reset 3rd Party Events"
        '
        'DateEditOnline
        '
        Me.DateEditOnline.EditValue = Nothing
        Me.DateEditOnline.Location = New System.Drawing.Point(22, 124)
        Me.DateEditOnline.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEditOnline.Name = "DateEditOnline"
        Me.DateEditOnline.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.DateEditOnline.Properties.Appearance.Options.UseFont = True
        Me.DateEditOnline.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditOnline.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditOnline.Size = New System.Drawing.Size(140, 24)
        Me.DateEditOnline.TabIndex = 4
        '
        'ToggleonlineStartUp
        '
        Me.ToggleonlineStartUp.Location = New System.Drawing.Point(280, 82)
        Me.ToggleonlineStartUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ToggleonlineStartUp.Name = "ToggleonlineStartUp"
        Me.ToggleonlineStartUp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ToggleonlineStartUp.Properties.Appearance.Options.UseFont = True
        Me.ToggleonlineStartUp.Properties.NullText = "N"
        Me.ToggleonlineStartUp.Properties.OffText = "No"
        Me.ToggleonlineStartUp.Properties.OnText = "Yes"
        Me.ToggleonlineStartUp.Properties.Tag = "N"
        Me.ToggleonlineStartUp.Properties.ValueOff = "N"
        Me.ToggleonlineStartUp.Properties.ValueOn = "Y"
        Me.ToggleonlineStartUp.Size = New System.Drawing.Size(111, 29)
        Me.ToggleonlineStartUp.TabIndex = 3
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(21, 89)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(187, 18)
        Me.LabelControl8.TabIndex = 94
        Me.LabelControl8.Text = "3rd Party Events On StartUp"
        '
        'PanelControlCloud
        '
        Me.PanelControlCloud.Controls.Add(Me.LabelControl7)
        Me.PanelControlCloud.Controls.Add(Me.TextEditiTwCDB)
        Me.PanelControlCloud.Controls.Add(Me.TextEditiDMSDB)
        Me.PanelControlCloud.Controls.Add(Me.TextEditTWAccessDB)
        Me.PanelControlCloud.Controls.Add(Me.CheckEditTWAccess)
        Me.PanelControlCloud.Controls.Add(Me.TextBioSecurityDBName)
        Me.PanelControlCloud.Controls.Add(Me.TextZKAccessDBName)
        Me.PanelControlCloud.Controls.Add(Me.TextWDMSDBName)
        Me.PanelControlCloud.Controls.Add(Me.CheckEditBioSecurity)
        Me.PanelControlCloud.Controls.Add(Me.CheckEditAccess)
        Me.PanelControlCloud.Controls.Add(Me.CheckEditWDMS)
        Me.PanelControlCloud.Controls.Add(Me.CheckEditIDMS)
        Me.PanelControlCloud.Controls.Add(Me.CheckEditTWCloud)
        Me.PanelControlCloud.Location = New System.Drawing.Point(750, 18)
        Me.PanelControlCloud.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControlCloud.Name = "PanelControlCloud"
        Me.PanelControlCloud.Size = New System.Drawing.Size(444, 220)
        Me.PanelControlCloud.TabIndex = 4
        Me.PanelControlCloud.Visible = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(245, 7)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(106, 18)
        Me.LabelControl7.TabIndex = 85
        Me.LabelControl7.Text = "Database Name"
        '
        'TextEditiTwCDB
        '
        Me.TextEditiTwCDB.EditValue = ""
        Me.TextEditiTwCDB.Location = New System.Drawing.Point(180, 32)
        Me.TextEditiTwCDB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEditiTwCDB.Name = "TextEditiTwCDB"
        Me.TextEditiTwCDB.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditiTwCDB.Properties.Appearance.Options.UseFont = True
        Me.TextEditiTwCDB.Properties.MaxLength = 50
        Me.TextEditiTwCDB.Size = New System.Drawing.Size(246, 24)
        Me.TextEditiTwCDB.TabIndex = 2
        Me.TextEditiTwCDB.Visible = False
        '
        'TextEditiDMSDB
        '
        Me.TextEditiDMSDB.EditValue = ""
        Me.TextEditiDMSDB.Location = New System.Drawing.Point(180, 64)
        Me.TextEditiDMSDB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEditiDMSDB.Name = "TextEditiDMSDB"
        Me.TextEditiDMSDB.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditiDMSDB.Properties.Appearance.Options.UseFont = True
        Me.TextEditiDMSDB.Properties.MaxLength = 50
        Me.TextEditiDMSDB.Size = New System.Drawing.Size(246, 24)
        Me.TextEditiDMSDB.TabIndex = 4
        Me.TextEditiDMSDB.Visible = False
        '
        'TextEditTWAccessDB
        '
        Me.TextEditTWAccessDB.EditValue = ""
        Me.TextEditTWAccessDB.Location = New System.Drawing.Point(180, 190)
        Me.TextEditTWAccessDB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEditTWAccessDB.Name = "TextEditTWAccessDB"
        Me.TextEditTWAccessDB.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditTWAccessDB.Properties.Appearance.Options.UseFont = True
        Me.TextEditTWAccessDB.Properties.MaxLength = 50
        Me.TextEditTWAccessDB.Size = New System.Drawing.Size(246, 24)
        Me.TextEditTWAccessDB.TabIndex = 12
        Me.TextEditTWAccessDB.Visible = False
        '
        'CheckEditTWAccess
        '
        Me.CheckEditTWAccess.EditValue = "N"
        Me.CheckEditTWAccess.Location = New System.Drawing.Point(13, 191)
        Me.CheckEditTWAccess.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckEditTWAccess.Name = "CheckEditTWAccess"
        Me.CheckEditTWAccess.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditTWAccess.Properties.Appearance.Options.UseFont = True
        Me.CheckEditTWAccess.Properties.Caption = "TW Access"
        Me.CheckEditTWAccess.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.CheckEditTWAccess.Properties.NullText = "N"
        Me.CheckEditTWAccess.Properties.ValueChecked = "Y"
        Me.CheckEditTWAccess.Properties.ValueGrayed = "N"
        Me.CheckEditTWAccess.Properties.ValueUnchecked = "N"
        Me.CheckEditTWAccess.Size = New System.Drawing.Size(140, 22)
        Me.CheckEditTWAccess.TabIndex = 11
        '
        'TextBioSecurityDBName
        '
        Me.TextBioSecurityDBName.EditValue = ""
        Me.TextBioSecurityDBName.Location = New System.Drawing.Point(180, 158)
        Me.TextBioSecurityDBName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBioSecurityDBName.Name = "TextBioSecurityDBName"
        Me.TextBioSecurityDBName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextBioSecurityDBName.Properties.Appearance.Options.UseFont = True
        Me.TextBioSecurityDBName.Properties.MaxLength = 50
        Me.TextBioSecurityDBName.Size = New System.Drawing.Size(246, 24)
        Me.TextBioSecurityDBName.TabIndex = 10
        Me.TextBioSecurityDBName.Visible = False
        '
        'TextZKAccessDBName
        '
        Me.TextZKAccessDBName.EditValue = ""
        Me.TextZKAccessDBName.Location = New System.Drawing.Point(180, 127)
        Me.TextZKAccessDBName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextZKAccessDBName.Name = "TextZKAccessDBName"
        Me.TextZKAccessDBName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextZKAccessDBName.Properties.Appearance.Options.UseFont = True
        Me.TextZKAccessDBName.Properties.MaxLength = 50
        Me.TextZKAccessDBName.Size = New System.Drawing.Size(246, 24)
        Me.TextZKAccessDBName.TabIndex = 8
        Me.TextZKAccessDBName.Visible = False
        '
        'TextWDMSDBName
        '
        Me.TextWDMSDBName.EditValue = ""
        Me.TextWDMSDBName.Location = New System.Drawing.Point(180, 96)
        Me.TextWDMSDBName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextWDMSDBName.Name = "TextWDMSDBName"
        Me.TextWDMSDBName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextWDMSDBName.Properties.Appearance.Options.UseFont = True
        Me.TextWDMSDBName.Properties.MaxLength = 50
        Me.TextWDMSDBName.Size = New System.Drawing.Size(246, 24)
        Me.TextWDMSDBName.TabIndex = 6
        Me.TextWDMSDBName.Visible = False
        '
        'CheckEditBioSecurity
        '
        Me.CheckEditBioSecurity.EditValue = "N"
        Me.CheckEditBioSecurity.Location = New System.Drawing.Point(13, 159)
        Me.CheckEditBioSecurity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckEditBioSecurity.Name = "CheckEditBioSecurity"
        Me.CheckEditBioSecurity.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditBioSecurity.Properties.Appearance.Options.UseFont = True
        Me.CheckEditBioSecurity.Properties.Caption = "E Bio Security"
        Me.CheckEditBioSecurity.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.CheckEditBioSecurity.Properties.NullText = "N"
        Me.CheckEditBioSecurity.Properties.ValueChecked = "Y"
        Me.CheckEditBioSecurity.Properties.ValueGrayed = "N"
        Me.CheckEditBioSecurity.Properties.ValueUnchecked = "N"
        Me.CheckEditBioSecurity.Size = New System.Drawing.Size(140, 22)
        Me.CheckEditBioSecurity.TabIndex = 9
        '
        'CheckEditAccess
        '
        Me.CheckEditAccess.EditValue = "N"
        Me.CheckEditAccess.Location = New System.Drawing.Point(13, 128)
        Me.CheckEditAccess.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckEditAccess.Name = "CheckEditAccess"
        Me.CheckEditAccess.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAccess.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAccess.Properties.Caption = "Access 3.5"
        Me.CheckEditAccess.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.CheckEditAccess.Properties.NullText = "N"
        Me.CheckEditAccess.Properties.ValueChecked = "Y"
        Me.CheckEditAccess.Properties.ValueGrayed = "N"
        Me.CheckEditAccess.Properties.ValueUnchecked = "N"
        Me.CheckEditAccess.Size = New System.Drawing.Size(140, 22)
        Me.CheckEditAccess.TabIndex = 7
        '
        'CheckEditWDMS
        '
        Me.CheckEditWDMS.EditValue = "N"
        Me.CheckEditWDMS.Location = New System.Drawing.Point(13, 97)
        Me.CheckEditWDMS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckEditWDMS.Name = "CheckEditWDMS"
        Me.CheckEditWDMS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditWDMS.Properties.Appearance.Options.UseFont = True
        Me.CheckEditWDMS.Properties.Caption = "EDMS"
        Me.CheckEditWDMS.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.CheckEditWDMS.Properties.NullText = "N"
        Me.CheckEditWDMS.Properties.ValueChecked = "Y"
        Me.CheckEditWDMS.Properties.ValueGrayed = "N"
        Me.CheckEditWDMS.Properties.ValueUnchecked = "N"
        Me.CheckEditWDMS.Size = New System.Drawing.Size(140, 22)
        Me.CheckEditWDMS.TabIndex = 5
        '
        'CheckEditIDMS
        '
        Me.CheckEditIDMS.EditValue = "N"
        Me.CheckEditIDMS.Location = New System.Drawing.Point(13, 66)
        Me.CheckEditIDMS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckEditIDMS.Name = "CheckEditIDMS"
        Me.CheckEditIDMS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditIDMS.Properties.Appearance.Options.UseFont = True
        Me.CheckEditIDMS.Properties.Caption = "iDMS/ TAMS"
        Me.CheckEditIDMS.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.CheckEditIDMS.Properties.NullText = "N"
        Me.CheckEditIDMS.Properties.ValueChecked = "Y"
        Me.CheckEditIDMS.Properties.ValueGrayed = "N"
        Me.CheckEditIDMS.Properties.ValueUnchecked = "N"
        Me.CheckEditIDMS.Size = New System.Drawing.Size(140, 22)
        Me.CheckEditIDMS.TabIndex = 3
        '
        'CheckEditTWCloud
        '
        Me.CheckEditTWCloud.EditValue = "N"
        Me.CheckEditTWCloud.Location = New System.Drawing.Point(13, 36)
        Me.CheckEditTWCloud.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckEditTWCloud.Name = "CheckEditTWCloud"
        Me.CheckEditTWCloud.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditTWCloud.Properties.Appearance.Options.UseFont = True
        Me.CheckEditTWCloud.Properties.Caption = "TW Cloud"
        Me.CheckEditTWCloud.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.CheckEditTWCloud.Properties.NullText = "N"
        Me.CheckEditTWCloud.Properties.ValueChecked = "Y"
        Me.CheckEditTWCloud.Properties.ValueGrayed = "N"
        Me.CheckEditTWCloud.Properties.ValueUnchecked = "N"
        Me.CheckEditTWCloud.Size = New System.Drawing.Size(140, 22)
        Me.CheckEditTWCloud.TabIndex = 1
        '
        'ToggleOnlineEvents
        '
        Me.ToggleOnlineEvents.Location = New System.Drawing.Point(280, 21)
        Me.ToggleOnlineEvents.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ToggleOnlineEvents.Name = "ToggleOnlineEvents"
        Me.ToggleOnlineEvents.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ToggleOnlineEvents.Properties.Appearance.Options.UseFont = True
        Me.ToggleOnlineEvents.Properties.OffText = "No"
        Me.ToggleOnlineEvents.Properties.OnText = "Yes"
        Me.ToggleOnlineEvents.Size = New System.Drawing.Size(111, 29)
        Me.ToggleOnlineEvents.TabIndex = 1
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.Location = New System.Drawing.Point(21, 27)
        Me.LabelControl39.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(109, 18)
        Me.LabelControl39.TabIndex = 84
        Me.LabelControl39.Text = "3rd Party Events"
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl58.Appearance.Options.UseFont = True
        Me.LabelControl58.Location = New System.Drawing.Point(22, 58)
        Me.LabelControl58.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(219, 18)
        Me.LabelControl58.TabIndex = 92
        Me.LabelControl58.Text = "3rd Party Events Timer (Minutes)"
        '
        'TextEditTimerDur
        '
        Me.TextEditTimerDur.EditValue = "10"
        Me.TextEditTimerDur.Location = New System.Drawing.Point(280, 54)
        Me.TextEditTimerDur.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEditTimerDur.Name = "TextEditTimerDur"
        Me.TextEditTimerDur.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEditTimerDur.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditTimerDur.Properties.Appearance.Options.UseFont = True
        Me.TextEditTimerDur.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditTimerDur.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditTimerDur.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEditTimerDur.Properties.MaxLength = 4
        Me.TextEditTimerDur.Size = New System.Drawing.Size(84, 24)
        Me.TextEditTimerDur.TabIndex = 2
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtAIPort)
        Me.PanelControl1.Controls.Add(Me.LabelControl17)
        Me.PanelControl1.Controls.Add(Me.txtBio2Port)
        Me.PanelControl1.Controls.Add(Me.LabelControl16)
        Me.PanelControl1.Controls.Add(Me.TxtMaxEarlyDeparture)
        Me.PanelControl1.Controls.Add(Me.ToggleSecs)
        Me.PanelControl1.Controls.Add(Me.TxtMaxLateArrivalMin)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.TxtMaxWorkingMin)
        Me.PanelControl1.Controls.Add(Me.TextUltra800Port)
        Me.PanelControl1.Controls.Add(Me.LabelControl37)
        Me.PanelControl1.Controls.Add(Me.LabelControl11)
        Me.PanelControl1.Controls.Add(Me.LabelControl14)
        Me.PanelControl1.Controls.Add(Me.LabelControl15)
        Me.PanelControl1.Controls.Add(Me.TextTF01Port)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.PanelControlFENRIVO)
        Me.PanelControl1.Controls.Add(Me.ToggleIsFENRIVO)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.TextBio1EcoPort)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.TextEditAutoDwnDur)
        Me.PanelControl1.Controls.Add(Me.LabelControl60)
        Me.PanelControl1.Controls.Add(Me.ToggleRealTime)
        Me.PanelControl1.Controls.Add(Me.LabelControl57)
        Me.PanelControl1.Controls.Add(Me.TextTWIR102Port)
        Me.PanelControl1.Controls.Add(Me.LabelControl59)
        Me.PanelControl1.Controls.Add(Me.TextEditZKPort)
        Me.PanelControl1.Controls.Add(Me.ToggleLeaveAsPerFinancialYear)
        Me.PanelControl1.Controls.Add(Me.LabelControl41)
        Me.PanelControl1.Controls.Add(Me.LabelControl53)
        Me.PanelControl1.Controls.Add(Me.TextEditBioPort)
        Me.PanelControl1.Controls.Add(Me.LabelControl30)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1209, 308)
        Me.PanelControl1.TabIndex = 1
        '
        'txtAIPort
        '
        Me.txtAIPort.EditValue = "5005"
        Me.txtAIPort.Location = New System.Drawing.Point(656, 266)
        Me.txtAIPort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAIPort.Name = "txtAIPort"
        Me.txtAIPort.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtAIPort.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.txtAIPort.Properties.Appearance.Options.UseFont = True
        Me.txtAIPort.Properties.Mask.EditMask = "[0-9]*"
        Me.txtAIPort.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtAIPort.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtAIPort.Properties.MaxLength = 5
        Me.txtAIPort.Size = New System.Drawing.Size(84, 24)
        Me.txtAIPort.TabIndex = 114
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(431, 271)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(183, 18)
        Me.LabelControl17.TabIndex = 115
        Me.LabelControl17.Text = "AI Real Time Download Port"
        '
        'txtBio2Port
        '
        Me.txtBio2Port.EditValue = "5005"
        Me.txtBio2Port.Location = New System.Drawing.Point(279, 268)
        Me.txtBio2Port.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBio2Port.Name = "txtBio2Port"
        Me.txtBio2Port.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtBio2Port.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.txtBio2Port.Properties.Appearance.Options.UseFont = True
        Me.txtBio2Port.Properties.Mask.EditMask = "[0-9]*"
        Me.txtBio2Port.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtBio2Port.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtBio2Port.Properties.MaxLength = 5
        Me.txtBio2Port.Size = New System.Drawing.Size(84, 24)
        Me.txtBio2Port.TabIndex = 112
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(19, 272)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(200, 18)
        Me.LabelControl16.TabIndex = 113
        Me.LabelControl16.Text = "Bio-2 Real Time Download Port"
        '
        'TxtMaxEarlyDeparture
        '
        Me.TxtMaxEarlyDeparture.EditValue = "240"
        Me.TxtMaxEarlyDeparture.Location = New System.Drawing.Point(656, 159)
        Me.TxtMaxEarlyDeparture.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtMaxEarlyDeparture.Name = "TxtMaxEarlyDeparture"
        Me.TxtMaxEarlyDeparture.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TxtMaxEarlyDeparture.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TxtMaxEarlyDeparture.Properties.Appearance.Options.UseFont = True
        Me.TxtMaxEarlyDeparture.Properties.Mask.EditMask = "[0-9]*"
        Me.TxtMaxEarlyDeparture.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TxtMaxEarlyDeparture.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtMaxEarlyDeparture.Properties.MaxLength = 3
        Me.TxtMaxEarlyDeparture.Size = New System.Drawing.Size(84, 24)
        Me.TxtMaxEarlyDeparture.TabIndex = 101
        '
        'ToggleSecs
        '
        Me.ToggleSecs.Location = New System.Drawing.Point(690, 195)
        Me.ToggleSecs.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ToggleSecs.Name = "ToggleSecs"
        Me.ToggleSecs.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ToggleSecs.Properties.Appearance.Options.UseFont = True
        Me.ToggleSecs.Properties.OffText = "No"
        Me.ToggleSecs.Properties.OnText = "Yes"
        Me.ToggleSecs.Size = New System.Drawing.Size(111, 29)
        Me.ToggleSecs.TabIndex = 9
        '
        'TxtMaxLateArrivalMin
        '
        Me.TxtMaxLateArrivalMin.EditValue = "240"
        Me.TxtMaxLateArrivalMin.Location = New System.Drawing.Point(656, 120)
        Me.TxtMaxLateArrivalMin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtMaxLateArrivalMin.Name = "TxtMaxLateArrivalMin"
        Me.TxtMaxLateArrivalMin.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TxtMaxLateArrivalMin.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TxtMaxLateArrivalMin.Properties.Appearance.Options.UseFont = True
        Me.TxtMaxLateArrivalMin.Properties.Mask.EditMask = "[0-9]*"
        Me.TxtMaxLateArrivalMin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TxtMaxLateArrivalMin.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtMaxLateArrivalMin.Properties.MaxLength = 3
        Me.TxtMaxLateArrivalMin.Size = New System.Drawing.Size(84, 24)
        Me.TxtMaxLateArrivalMin.TabIndex = 100
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(431, 202)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(249, 18)
        Me.LabelControl13.TabIndex = 111
        Me.LabelControl13.Text = "Allow Seconds (Machine Rawpunch All)"
        '
        'TxtMaxWorkingMin
        '
        Me.TxtMaxWorkingMin.EditValue = "1020"
        Me.TxtMaxWorkingMin.Location = New System.Drawing.Point(656, 87)
        Me.TxtMaxWorkingMin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtMaxWorkingMin.Name = "TxtMaxWorkingMin"
        Me.TxtMaxWorkingMin.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TxtMaxWorkingMin.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TxtMaxWorkingMin.Properties.Appearance.Options.UseFont = True
        Me.TxtMaxWorkingMin.Properties.Mask.EditMask = "[0-9]*"
        Me.TxtMaxWorkingMin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TxtMaxWorkingMin.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtMaxWorkingMin.Properties.MaxLength = 4
        Me.TxtMaxWorkingMin.Size = New System.Drawing.Size(84, 24)
        Me.TxtMaxWorkingMin.TabIndex = 99
        '
        'TextUltra800Port
        '
        Me.TextUltra800Port.EditValue = "8001"
        Me.TextUltra800Port.Location = New System.Drawing.Point(279, 231)
        Me.TextUltra800Port.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextUltra800Port.Name = "TextUltra800Port"
        Me.TextUltra800Port.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextUltra800Port.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextUltra800Port.Properties.Appearance.Options.UseFont = True
        Me.TextUltra800Port.Properties.Mask.EditMask = "[0-9]*"
        Me.TextUltra800Port.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextUltra800Port.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextUltra800Port.Properties.MaxLength = 5
        Me.TextUltra800Port.Size = New System.Drawing.Size(84, 24)
        Me.TextUltra800Port.TabIndex = 8
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl37.Appearance.Options.UseFont = True
        Me.LabelControl37.Location = New System.Drawing.Point(431, 123)
        Me.LabelControl37.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(169, 18)
        Me.LabelControl37.TabIndex = 104
        Me.LabelControl37.Text = "Max Late Arrival Duration "
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(19, 235)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(222, 18)
        Me.LabelControl11.TabIndex = 109
        Me.LabelControl11.Text = "Ultra800 Real Time Download Port"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(431, 89)
        Me.LabelControl14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(208, 18)
        Me.LabelControl14.TabIndex = 102
        Me.LabelControl14.Text = "Maximum Working Min to Verify"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(431, 162)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(193, 18)
        Me.LabelControl15.TabIndex = 103
        Me.LabelControl15.Text = "Max Early Departure Duration"
        '
        'TextTF01Port
        '
        Me.TextTF01Port.EditValue = "7788"
        Me.TextTF01Port.Location = New System.Drawing.Point(279, 199)
        Me.TextTF01Port.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextTF01Port.Name = "TextTF01Port"
        Me.TextTF01Port.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextTF01Port.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextTF01Port.Properties.Appearance.Options.UseFont = True
        Me.TextTF01Port.Properties.Mask.EditMask = "[0-9]*"
        Me.TextTF01Port.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextTF01Port.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextTF01Port.Properties.MaxLength = 5
        Me.TextTF01Port.Size = New System.Drawing.Size(84, 24)
        Me.TextTF01Port.TabIndex = 7
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(19, 203)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(207, 18)
        Me.LabelControl10.TabIndex = 107
        Me.LabelControl10.Text = "TF-01 Real Time Download Port"
        '
        'PanelControlFENRIVO
        '
        Me.PanelControlFENRIVO.Controls.Add(Me.TextLink)
        Me.PanelControlFENRIVO.Controls.Add(Me.LabelControl6)
        Me.PanelControlFENRIVO.Controls.Add(Me.TextFenrivoInterval)
        Me.PanelControlFENRIVO.Controls.Add(Me.LabelControl5)
        Me.PanelControlFENRIVO.Location = New System.Drawing.Point(773, 11)
        Me.PanelControlFENRIVO.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControlFENRIVO.Name = "PanelControlFENRIVO"
        Me.PanelControlFENRIVO.Size = New System.Drawing.Size(421, 144)
        Me.PanelControlFENRIVO.TabIndex = 10
        '
        'TextLink
        '
        Me.TextLink.Location = New System.Drawing.Point(133, 47)
        Me.TextLink.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextLink.Name = "TextLink"
        Me.TextLink.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextLink.Properties.Appearance.Options.UseFont = True
        Me.TextLink.Size = New System.Drawing.Size(270, 85)
        Me.TextLink.TabIndex = 2
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(20, 50)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(74, 18)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "Upload Link"
        '
        'TextFenrivoInterval
        '
        Me.TextFenrivoInterval.EditValue = "5"
        Me.TextFenrivoInterval.Location = New System.Drawing.Point(259, 15)
        Me.TextFenrivoInterval.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextFenrivoInterval.Name = "TextFenrivoInterval"
        Me.TextFenrivoInterval.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextFenrivoInterval.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextFenrivoInterval.Properties.Appearance.Options.UseFont = True
        Me.TextFenrivoInterval.Properties.Mask.EditMask = "[0-9]*"
        Me.TextFenrivoInterval.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextFenrivoInterval.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextFenrivoInterval.Properties.MaxLength = 4
        Me.TextFenrivoInterval.Size = New System.Drawing.Size(84, 24)
        Me.TextFenrivoInterval.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(20, 18)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(166, 18)
        Me.LabelControl5.TabIndex = 6
        Me.LabelControl5.Text = "Upload Interval (Minutes)"
        '
        'ToggleIsFENRIVO
        '
        Me.ToggleIsFENRIVO.Location = New System.Drawing.Point(656, 48)
        Me.ToggleIsFENRIVO.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ToggleIsFENRIVO.Name = "ToggleIsFENRIVO"
        Me.ToggleIsFENRIVO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ToggleIsFENRIVO.Properties.Appearance.Options.UseFont = True
        Me.ToggleIsFENRIVO.Properties.OffText = "No"
        Me.ToggleIsFENRIVO.Properties.OnText = "Yes"
        Me.ToggleIsFENRIVO.Size = New System.Drawing.Size(111, 29)
        Me.ToggleIsFENRIVO.TabIndex = 11
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(431, 52)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(51, 18)
        Me.LabelControl4.TabIndex = 104
        Me.LabelControl4.Text = "Is FENRIVO"
        '
        'TextBio1EcoPort
        '
        Me.TextBio1EcoPort.EditValue = "9000"
        Me.TextBio1EcoPort.Location = New System.Drawing.Point(280, 169)
        Me.TextBio1EcoPort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBio1EcoPort.Name = "TextBio1EcoPort"
        Me.TextBio1EcoPort.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBio1EcoPort.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextBio1EcoPort.Properties.Appearance.Options.UseFont = True
        Me.TextBio1EcoPort.Properties.Mask.EditMask = "[0-9]*"
        Me.TextBio1EcoPort.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextBio1EcoPort.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextBio1EcoPort.Properties.MaxLength = 5
        Me.TextBio1EcoPort.Size = New System.Drawing.Size(84, 24)
        Me.TextBio1EcoPort.TabIndex = 6
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(20, 172)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(218, 18)
        Me.LabelControl3.TabIndex = 102
        Me.LabelControl3.Text = "Bio1Eco Real Time Download Port"
        '
        'TextEditAutoDwnDur
        '
        Me.TextEditAutoDwnDur.EditValue = "240"
        Me.TextEditAutoDwnDur.Location = New System.Drawing.Point(280, 41)
        Me.TextEditAutoDwnDur.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEditAutoDwnDur.Name = "TextEditAutoDwnDur"
        Me.TextEditAutoDwnDur.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEditAutoDwnDur.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditAutoDwnDur.Properties.Appearance.Options.UseFont = True
        Me.TextEditAutoDwnDur.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditAutoDwnDur.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditAutoDwnDur.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEditAutoDwnDur.Properties.MaxLength = 3
        Me.TextEditAutoDwnDur.Size = New System.Drawing.Size(84, 24)
        Me.TextEditAutoDwnDur.TabIndex = 2
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl60.Appearance.Options.UseFont = True
        Me.LabelControl60.Location = New System.Drawing.Point(21, 44)
        Me.LabelControl60.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(223, 18)
        Me.LabelControl60.TabIndex = 97
        Me.LabelControl60.Text = "Auto Download Duration (Minutes)"
        '
        'ToggleRealTime
        '
        Me.ToggleRealTime.Location = New System.Drawing.Point(280, 6)
        Me.ToggleRealTime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ToggleRealTime.Name = "ToggleRealTime"
        Me.ToggleRealTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ToggleRealTime.Properties.Appearance.Options.UseFont = True
        Me.ToggleRealTime.Properties.OffText = "No"
        Me.ToggleRealTime.Properties.OnText = "Yes"
        Me.ToggleRealTime.Size = New System.Drawing.Size(111, 29)
        Me.ToggleRealTime.TabIndex = 1
        '
        'LabelControl57
        '
        Me.LabelControl57.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl57.Appearance.Options.UseFont = True
        Me.LabelControl57.Location = New System.Drawing.Point(21, 12)
        Me.LabelControl57.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(179, 18)
        Me.LabelControl57.TabIndex = 96
        Me.LabelControl57.Text = "Start Real Time On StartUp"
        '
        'TextTWIR102Port
        '
        Me.TextTWIR102Port.EditValue = "15001"
        Me.TextTWIR102Port.Location = New System.Drawing.Point(280, 137)
        Me.TextTWIR102Port.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextTWIR102Port.Name = "TextTWIR102Port"
        Me.TextTWIR102Port.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextTWIR102Port.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextTWIR102Port.Properties.Appearance.Options.UseFont = True
        Me.TextTWIR102Port.Properties.Mask.EditMask = "[0-9]*"
        Me.TextTWIR102Port.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextTWIR102Port.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextTWIR102Port.Properties.MaxLength = 5
        Me.TextTWIR102Port.Size = New System.Drawing.Size(84, 24)
        Me.TextTWIR102Port.TabIndex = 5
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl59.Appearance.Options.UseFont = True
        Me.LabelControl59.Location = New System.Drawing.Point(20, 140)
        Me.LabelControl59.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(231, 18)
        Me.LabelControl59.TabIndex = 93
        Me.LabelControl59.Text = "TWIR102 Real Time Download Port"
        '
        'TextEditZKPort
        '
        Me.TextEditZKPort.EditValue = "8081"
        Me.TextEditZKPort.Location = New System.Drawing.Point(280, 105)
        Me.TextEditZKPort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEditZKPort.Name = "TextEditZKPort"
        Me.TextEditZKPort.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEditZKPort.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditZKPort.Properties.Appearance.Options.UseFont = True
        Me.TextEditZKPort.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditZKPort.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditZKPort.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEditZKPort.Properties.MaxLength = 5
        Me.TextEditZKPort.Size = New System.Drawing.Size(84, 24)
        Me.TextEditZKPort.TabIndex = 4
        '
        'ToggleLeaveAsPerFinancialYear
        '
        Me.ToggleLeaveAsPerFinancialYear.Location = New System.Drawing.Point(656, 6)
        Me.ToggleLeaveAsPerFinancialYear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ToggleLeaveAsPerFinancialYear.Name = "ToggleLeaveAsPerFinancialYear"
        Me.ToggleLeaveAsPerFinancialYear.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ToggleLeaveAsPerFinancialYear.Properties.Appearance.Options.UseFont = True
        Me.ToggleLeaveAsPerFinancialYear.Properties.OffText = "No"
        Me.ToggleLeaveAsPerFinancialYear.Properties.OnText = "Yes"
        Me.ToggleLeaveAsPerFinancialYear.Size = New System.Drawing.Size(111, 29)
        Me.ToggleLeaveAsPerFinancialYear.TabIndex = 10
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.Location = New System.Drawing.Point(431, 11)
        Me.LabelControl41.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(179, 18)
        Me.LabelControl41.TabIndex = 86
        Me.LabelControl41.Text = "Leave as per Financial Year"
        '
        'LabelControl53
        '
        Me.LabelControl53.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl53.Appearance.Options.UseFont = True
        Me.LabelControl53.Location = New System.Drawing.Point(20, 108)
        Me.LabelControl53.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(213, 18)
        Me.LabelControl53.TabIndex = 88
        Me.LabelControl53.Text = "Bio Pro Real Time Download Port"
        '
        'TextEditBioPort
        '
        Me.TextEditBioPort.EditValue = "7005"
        Me.TextEditBioPort.Location = New System.Drawing.Point(280, 73)
        Me.TextEditBioPort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEditBioPort.Name = "TextEditBioPort"
        Me.TextEditBioPort.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEditBioPort.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditBioPort.Properties.Appearance.Options.UseFont = True
        Me.TextEditBioPort.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditBioPort.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditBioPort.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEditBioPort.Properties.MaxLength = 5
        Me.TextEditBioPort.Size = New System.Drawing.Size(84, 24)
        Me.TextEditBioPort.TabIndex = 3
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Location = New System.Drawing.Point(21, 76)
        Me.LabelControl30.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(287, 18)
        Me.LabelControl30.TabIndex = 87
        Me.LabelControl30.Text = "Bio Series/Atf686n Real Time Download Port"
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEdit1.EditValue = resources.GetString("MemoEdit1.EditValue")
        Me.MemoEdit1.Location = New System.Drawing.Point(0, 0)
        Me.MemoEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit1.Properties.MaxLength = 100000
        Me.MemoEdit1.Properties.ReadOnly = True
        Me.MemoEdit1.Size = New System.Drawing.Size(121, 738)
        Me.MemoEdit1.TabIndex = 1
        '
        'TblSetupBindingSource
        '
        Me.TblSetupBindingSource.DataMember = "tblSetup"
        Me.TblSetupBindingSource.DataSource = Me.CYNOTRADataSet
        '
        'CYNOTRADataSet
        '
        Me.CYNOTRADataSet.DataSetName = "CYNOTRADataSet"
        Me.CYNOTRADataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TblSetupTableAdapter
        '
        Me.TblSetupTableAdapter.ClearBeforeFill = True
        '
        'TblSetup1TableAdapter1
        '
        Me.TblSetup1TableAdapter1.ClearBeforeFill = True
        '
        'XtraTimeOfficePolicyNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "XtraTimeOfficePolicyNew"
        Me.Size = New System.Drawing.Size(1336, 738)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.ComboProType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitchCanteen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitchIsNepali.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitchVisitor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleDownloadAtStartUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextInActiveDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.DateEditOnline.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditOnline.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleonlineStartUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlCloud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlCloud.ResumeLayout(False)
        Me.PanelControlCloud.PerformLayout()
        CType(Me.TextEditiTwCDB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditiDMSDB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditTWAccessDB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTWAccess.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBioSecurityDBName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextZKAccessDBName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextWDMSDBName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditBioSecurity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditAccess.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditWDMS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditIDMS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTWCloud.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleOnlineEvents.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditTimerDur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtAIPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBio2Port.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMaxEarlyDeparture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSecs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMaxLateArrivalMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMaxWorkingMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextUltra800Port.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextTF01Port.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlFENRIVO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlFENRIVO.ResumeLayout(False)
        Me.PanelControlFENRIVO.PerformLayout()
        CType(Me.TextLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextFenrivoInterval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleIsFENRIVO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBio1EcoPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditAutoDwnDur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleRealTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextTWIR102Port.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditZKPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleLeaveAsPerFinancialYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditBioPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblSetupBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CYNOTRADataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
