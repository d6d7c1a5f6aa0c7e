Partial Class XtraParallelSetting
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraParallelSetting))
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckF = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckC = New DevExpress.XtraEditors.CheckEdit()
        Me.TextTempR = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnManualAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditFrmDate = New DevExpress.XtraEditors.DateEdit()
        Me.TextName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.TextDafVal3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.TextDafVal2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.TextDafVal1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.TextRes3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.TextRes2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.TextRes1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.TextMNoValue = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.TextMYesValue = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.TextManual = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.TextOutValue = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.TextInValue = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.TextPunchDirection = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.TextDateTimeFormat = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.TextTimeFormat = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.TextDateFormat = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.TextDeviceId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.TextPunchDateTime = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.TextPunchTime = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.TextPunchDate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.TextPriTextPay = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.TextPriFixLenghtPay = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckPrefixPrePaycode = New DevExpress.XtraEditors.CheckEdit()
        Me.TextPriTextPre = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.TextPriFixLenghtPre = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckPrefixPreCard = New DevExpress.XtraEditors.CheckEdit()
        Me.TextPayCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.TextPresentCardNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TextTblName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTest = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.TextDBName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.TextPwd = New DevExpress.XtraEditors.TextEdit()
        Me.TextUser = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TextServerName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboAuthMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboDBType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.ToggleParallel = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.CheckF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextTempR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditFrmDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditFrmDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextDafVal3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextDafVal2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextDafVal1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextRes3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextRes2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextRes1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextMNoValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextMYesValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextManual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextOutValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextInValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextPunchDirection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextDateTimeFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextTimeFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextDateFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextDeviceId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextPunchDateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextPunchTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextPunchDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextPriTextPay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextPriFixLenghtPay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckPrefixPrePaycode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextPriTextPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextPriFixLenghtPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckPrefixPreCard.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextPayCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextPresentCardNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextTblName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.TextDBName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextPwd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextServerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboAuthMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboDBType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.ToggleParallel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.MemoEdit1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1458, 738)
        Me.SplitContainerControl1.SplitterPosition = 1359
        Me.SplitContainerControl1.TabIndex = 1
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Controls.Add(Me.PanelControl4)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1359, 738)
        Me.PanelControl1.TabIndex = 26
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GroupControl1.AppearanceCaption.ForeColor = System.Drawing.Color.Blue
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl1.Controls.Add(Me.CheckF)
        Me.GroupControl1.Controls.Add(Me.CheckC)
        Me.GroupControl1.Controls.Add(Me.TextTempR)
        Me.GroupControl1.Controls.Add(Me.LabelControl36)
        Me.GroupControl1.Controls.Add(Me.BtnManualAdd)
        Me.GroupControl1.Controls.Add(Me.LabelControl35)
        Me.GroupControl1.Controls.Add(Me.DateEditFrmDate)
        Me.GroupControl1.Controls.Add(Me.TextName)
        Me.GroupControl1.Controls.Add(Me.LabelControl34)
        Me.GroupControl1.Controls.Add(Me.TextDafVal3)
        Me.GroupControl1.Controls.Add(Me.LabelControl32)
        Me.GroupControl1.Controls.Add(Me.TextDafVal2)
        Me.GroupControl1.Controls.Add(Me.LabelControl31)
        Me.GroupControl1.Controls.Add(Me.TextDafVal1)
        Me.GroupControl1.Controls.Add(Me.LabelControl30)
        Me.GroupControl1.Controls.Add(Me.TextRes3)
        Me.GroupControl1.Controls.Add(Me.LabelControl29)
        Me.GroupControl1.Controls.Add(Me.TextRes2)
        Me.GroupControl1.Controls.Add(Me.LabelControl28)
        Me.GroupControl1.Controls.Add(Me.TextRes1)
        Me.GroupControl1.Controls.Add(Me.LabelControl27)
        Me.GroupControl1.Controls.Add(Me.TextMNoValue)
        Me.GroupControl1.Controls.Add(Me.LabelControl24)
        Me.GroupControl1.Controls.Add(Me.TextMYesValue)
        Me.GroupControl1.Controls.Add(Me.LabelControl25)
        Me.GroupControl1.Controls.Add(Me.TextManual)
        Me.GroupControl1.Controls.Add(Me.LabelControl26)
        Me.GroupControl1.Controls.Add(Me.TextOutValue)
        Me.GroupControl1.Controls.Add(Me.LabelControl23)
        Me.GroupControl1.Controls.Add(Me.TextInValue)
        Me.GroupControl1.Controls.Add(Me.LabelControl22)
        Me.GroupControl1.Controls.Add(Me.TextPunchDirection)
        Me.GroupControl1.Controls.Add(Me.LabelControl21)
        Me.GroupControl1.Controls.Add(Me.TextDateTimeFormat)
        Me.GroupControl1.Controls.Add(Me.LabelControl20)
        Me.GroupControl1.Controls.Add(Me.TextTimeFormat)
        Me.GroupControl1.Controls.Add(Me.LabelControl19)
        Me.GroupControl1.Controls.Add(Me.TextDateFormat)
        Me.GroupControl1.Controls.Add(Me.LabelControl18)
        Me.GroupControl1.Controls.Add(Me.TextDeviceId)
        Me.GroupControl1.Controls.Add(Me.LabelControl17)
        Me.GroupControl1.Controls.Add(Me.TextPunchDateTime)
        Me.GroupControl1.Controls.Add(Me.LabelControl16)
        Me.GroupControl1.Controls.Add(Me.TextPunchTime)
        Me.GroupControl1.Controls.Add(Me.LabelControl15)
        Me.GroupControl1.Controls.Add(Me.TextPunchDate)
        Me.GroupControl1.Controls.Add(Me.LabelControl14)
        Me.GroupControl1.Controls.Add(Me.TextPriTextPay)
        Me.GroupControl1.Controls.Add(Me.LabelControl12)
        Me.GroupControl1.Controls.Add(Me.TextPriFixLenghtPay)
        Me.GroupControl1.Controls.Add(Me.LabelControl13)
        Me.GroupControl1.Controls.Add(Me.CheckPrefixPrePaycode)
        Me.GroupControl1.Controls.Add(Me.TextPriTextPre)
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Controls.Add(Me.TextPriFixLenghtPre)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.CheckPrefixPreCard)
        Me.GroupControl1.Controls.Add(Me.TextPayCode)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.TextPresentCardNo)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.TextTblName)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(2, 151)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1355, 542)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "Field Selection"
        '
        'CheckF
        '
        Me.CheckF.EditValue = "Y"
        Me.CheckF.Location = New System.Drawing.Point(669, 351)
        Me.CheckF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckF.Name = "CheckF"
        Me.CheckF.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckF.Properties.Appearance.Options.UseFont = True
        Me.CheckF.Properties.Caption = "Fahrenheit "
        Me.CheckF.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.CheckF.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.CheckF.Properties.ValueChecked = "Y"
        Me.CheckF.Properties.ValueGrayed = "N"
        Me.CheckF.Properties.ValueUnchecked = "N"
        Me.CheckF.Size = New System.Drawing.Size(133, 22)
        Me.CheckF.TabIndex = 26
        '
        'CheckC
        '
        Me.CheckC.Location = New System.Drawing.Point(512, 351)
        Me.CheckC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckC.Name = "CheckC"
        Me.CheckC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckC.Properties.Appearance.Options.UseFont = True
        Me.CheckC.Properties.Caption = "Celsius"
        Me.CheckC.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.CheckC.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.CheckC.Properties.ValueChecked = "Y"
        Me.CheckC.Properties.ValueGrayed = "N"
        Me.CheckC.Properties.ValueUnchecked = "N"
        Me.CheckC.Size = New System.Drawing.Size(69, 22)
        Me.CheckC.TabIndex = 25
        '
        'TextTempR
        '
        Me.TextTempR.Location = New System.Drawing.Point(191, 350)
        Me.TextTempR.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextTempR.Name = "TextTempR"
        Me.TextTempR.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextTempR.Properties.Appearance.Options.UseFont = True
        Me.TextTempR.Properties.MaxLength = 50
        Me.TextTempR.Size = New System.Drawing.Size(204, 24)
        Me.TextTempR.TabIndex = 24
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.Location = New System.Drawing.Point(22, 353)
        Me.LabelControl36.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(86, 18)
        Me.LabelControl36.TabIndex = 110
        Me.LabelControl36.Text = "Temperature"
        '
        'BtnManualAdd
        '
        Me.BtnManualAdd.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.BtnManualAdd.Appearance.Options.UseFont = True
        Me.BtnManualAdd.Location = New System.Drawing.Point(401, 442)
        Me.BtnManualAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnManualAdd.Name = "BtnManualAdd"
        Me.BtnManualAdd.Size = New System.Drawing.Size(101, 31)
        Me.BtnManualAdd.TabIndex = 107
        Me.BtnManualAdd.Text = "Manual Insert"
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.Location = New System.Drawing.Point(22, 449)
        Me.LabelControl35.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(162, 18)
        Me.LabelControl35.TabIndex = 106
        Me.LabelControl35.Text = "Manual Insert from Date"
        '
        'DateEditFrmDate
        '
        Me.DateEditFrmDate.EditValue = Nothing
        Me.DateEditFrmDate.Location = New System.Drawing.Point(191, 446)
        Me.DateEditFrmDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEditFrmDate.Name = "DateEditFrmDate"
        Me.DateEditFrmDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.DateEditFrmDate.Properties.Appearance.Options.UseFont = True
        Me.DateEditFrmDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditFrmDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditFrmDate.Properties.Mask.EditMask = "yyyy-MM-dd HH:mm:ss"
        Me.DateEditFrmDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEditFrmDate.Size = New System.Drawing.Size(204, 24)
        Me.DateEditFrmDate.TabIndex = 105
        '
        'TextName
        '
        Me.TextName.Location = New System.Drawing.Point(191, 318)
        Me.TextName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextName.Name = "TextName"
        Me.TextName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextName.Properties.Appearance.Options.UseFont = True
        Me.TextName.Properties.MaxLength = 50
        Me.TextName.Size = New System.Drawing.Size(204, 24)
        Me.TextName.TabIndex = 23
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.Location = New System.Drawing.Point(22, 321)
        Me.LabelControl34.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(107, 18)
        Me.LabelControl34.TabIndex = 104
        Me.LabelControl34.Text = "Employee Name"
        '
        'TextDafVal3
        '
        Me.TextDafVal3.Location = New System.Drawing.Point(668, 446)
        Me.TextDafVal3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextDafVal3.Name = "TextDafVal3"
        Me.TextDafVal3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextDafVal3.Properties.Appearance.Options.UseFont = True
        Me.TextDafVal3.Properties.MaxLength = 50
        Me.TextDafVal3.Size = New System.Drawing.Size(175, 24)
        Me.TextDafVal3.TabIndex = 32
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Location = New System.Drawing.Point(512, 449)
        Me.LabelControl32.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(86, 18)
        Me.LabelControl32.TabIndex = 102
        Me.LabelControl32.Text = "Default Value"
        '
        'TextDafVal2
        '
        Me.TextDafVal2.Location = New System.Drawing.Point(668, 414)
        Me.TextDafVal2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextDafVal2.Name = "TextDafVal2"
        Me.TextDafVal2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextDafVal2.Properties.Appearance.Options.UseFont = True
        Me.TextDafVal2.Properties.MaxLength = 50
        Me.TextDafVal2.Size = New System.Drawing.Size(175, 24)
        Me.TextDafVal2.TabIndex = 30
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.Location = New System.Drawing.Point(512, 417)
        Me.LabelControl31.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(86, 18)
        Me.LabelControl31.TabIndex = 100
        Me.LabelControl31.Text = "Default Value"
        '
        'TextDafVal1
        '
        Me.TextDafVal1.Location = New System.Drawing.Point(668, 382)
        Me.TextDafVal1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextDafVal1.Name = "TextDafVal1"
        Me.TextDafVal1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextDafVal1.Properties.Appearance.Options.UseFont = True
        Me.TextDafVal1.Properties.MaxLength = 50
        Me.TextDafVal1.Size = New System.Drawing.Size(175, 24)
        Me.TextDafVal1.TabIndex = 28
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Location = New System.Drawing.Point(512, 385)
        Me.LabelControl30.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(86, 18)
        Me.LabelControl30.TabIndex = 98
        Me.LabelControl30.Text = "Default Value"
        '
        'TextRes3
        '
        Me.TextRes3.Location = New System.Drawing.Point(191, 446)
        Me.TextRes3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextRes3.Name = "TextRes3"
        Me.TextRes3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextRes3.Properties.Appearance.Options.UseFont = True
        Me.TextRes3.Properties.MaxLength = 50
        Me.TextRes3.Size = New System.Drawing.Size(204, 24)
        Me.TextRes3.TabIndex = 31
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Location = New System.Drawing.Point(22, 449)
        Me.LabelControl29.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(107, 18)
        Me.LabelControl29.TabIndex = 96
        Me.LabelControl29.Text = "Reserved Field 3"
        '
        'TextRes2
        '
        Me.TextRes2.Location = New System.Drawing.Point(191, 414)
        Me.TextRes2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextRes2.Name = "TextRes2"
        Me.TextRes2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextRes2.Properties.Appearance.Options.UseFont = True
        Me.TextRes2.Properties.MaxLength = 50
        Me.TextRes2.Size = New System.Drawing.Size(204, 24)
        Me.TextRes2.TabIndex = 29
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Location = New System.Drawing.Point(22, 417)
        Me.LabelControl28.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(107, 18)
        Me.LabelControl28.TabIndex = 94
        Me.LabelControl28.Text = "Reserved Field 2"
        '
        'TextRes1
        '
        Me.TextRes1.Location = New System.Drawing.Point(191, 382)
        Me.TextRes1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextRes1.Name = "TextRes1"
        Me.TextRes1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextRes1.Properties.Appearance.Options.UseFont = True
        Me.TextRes1.Properties.MaxLength = 50
        Me.TextRes1.Size = New System.Drawing.Size(204, 24)
        Me.TextRes1.TabIndex = 27
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Location = New System.Drawing.Point(22, 385)
        Me.LabelControl27.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(107, 18)
        Me.LabelControl27.TabIndex = 92
        Me.LabelControl27.Text = "Reserved Field 1"
        '
        'TextMNoValue
        '
        Me.TextMNoValue.Location = New System.Drawing.Point(756, 287)
        Me.TextMNoValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextMNoValue.Name = "TextMNoValue"
        Me.TextMNoValue.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextMNoValue.Properties.Appearance.Options.UseFont = True
        Me.TextMNoValue.Properties.MaxLength = 5
        Me.TextMNoValue.Size = New System.Drawing.Size(47, 24)
        Me.TextMNoValue.TabIndex = 22
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(669, 289)
        Me.LabelControl24.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(58, 18)
        Me.LabelControl24.TabIndex = 90
        Me.LabelControl24.Text = "No Value"
        '
        'TextMYesValue
        '
        Me.TextMYesValue.Location = New System.Drawing.Point(598, 287)
        Me.TextMYesValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextMYesValue.Name = "TextMYesValue"
        Me.TextMYesValue.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextMYesValue.Properties.Appearance.Options.UseFont = True
        Me.TextMYesValue.Properties.MaxLength = 5
        Me.TextMYesValue.Size = New System.Drawing.Size(47, 24)
        Me.TextMYesValue.TabIndex = 21
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(512, 289)
        Me.LabelControl25.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(65, 18)
        Me.LabelControl25.TabIndex = 88
        Me.LabelControl25.Text = "Yes Value"
        '
        'TextManual
        '
        Me.TextManual.Location = New System.Drawing.Point(191, 286)
        Me.TextManual.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextManual.Name = "TextManual"
        Me.TextManual.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextManual.Properties.Appearance.Options.UseFont = True
        Me.TextManual.Properties.MaxLength = 50
        Me.TextManual.Size = New System.Drawing.Size(204, 24)
        Me.TextManual.TabIndex = 20
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Location = New System.Drawing.Point(22, 289)
        Me.LabelControl26.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(64, 18)
        Me.LabelControl26.TabIndex = 86
        Me.LabelControl26.Text = "Is Manual"
        '
        'TextOutValue
        '
        Me.TextOutValue.Location = New System.Drawing.Point(756, 255)
        Me.TextOutValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextOutValue.Name = "TextOutValue"
        Me.TextOutValue.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextOutValue.Properties.Appearance.Options.UseFont = True
        Me.TextOutValue.Properties.MaxLength = 5
        Me.TextOutValue.Size = New System.Drawing.Size(47, 24)
        Me.TextOutValue.TabIndex = 19
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(669, 257)
        Me.LabelControl23.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(71, 18)
        Me.LabelControl23.TabIndex = 84
        Me.LabelControl23.Text = "OUT Value"
        '
        'TextInValue
        '
        Me.TextInValue.Location = New System.Drawing.Point(598, 255)
        Me.TextInValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextInValue.Name = "TextInValue"
        Me.TextInValue.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextInValue.Properties.Appearance.Options.UseFont = True
        Me.TextInValue.Properties.MaxLength = 5
        Me.TextInValue.Size = New System.Drawing.Size(47, 24)
        Me.TextInValue.TabIndex = 18
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(513, 257)
        Me.LabelControl22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(56, 18)
        Me.LabelControl22.TabIndex = 82
        Me.LabelControl22.Text = "IN Value"
        '
        'TextPunchDirection
        '
        Me.TextPunchDirection.Location = New System.Drawing.Point(191, 254)
        Me.TextPunchDirection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextPunchDirection.Name = "TextPunchDirection"
        Me.TextPunchDirection.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextPunchDirection.Properties.Appearance.Options.UseFont = True
        Me.TextPunchDirection.Properties.MaxLength = 50
        Me.TextPunchDirection.Size = New System.Drawing.Size(204, 24)
        Me.TextPunchDirection.TabIndex = 17
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(22, 257)
        Me.LabelControl21.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(99, 18)
        Me.LabelControl21.TabIndex = 80
        Me.LabelControl21.Text = "Punch Direction"
        '
        'TextDateTimeFormat
        '
        Me.TextDateTimeFormat.Location = New System.Drawing.Point(669, 191)
        Me.TextDateTimeFormat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextDateTimeFormat.Name = "TextDateTimeFormat"
        Me.TextDateTimeFormat.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextDateTimeFormat.Properties.Appearance.Options.UseFont = True
        Me.TextDateTimeFormat.Properties.MaxLength = 50
        Me.TextDateTimeFormat.Size = New System.Drawing.Size(175, 24)
        Me.TextDateTimeFormat.TabIndex = 15
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(512, 193)
        Me.LabelControl20.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(121, 18)
        Me.LabelControl20.TabIndex = 78
        Me.LabelControl20.Text = "Date Time Format"
        '
        'TextTimeFormat
        '
        Me.TextTimeFormat.Location = New System.Drawing.Point(669, 159)
        Me.TextTimeFormat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextTimeFormat.Name = "TextTimeFormat"
        Me.TextTimeFormat.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextTimeFormat.Properties.Appearance.Options.UseFont = True
        Me.TextTimeFormat.Properties.MaxLength = 50
        Me.TextTimeFormat.Size = New System.Drawing.Size(175, 24)
        Me.TextTimeFormat.TabIndex = 13
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(512, 161)
        Me.LabelControl19.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(85, 18)
        Me.LabelControl19.TabIndex = 76
        Me.LabelControl19.Text = "Time Format"
        '
        'TextDateFormat
        '
        Me.TextDateFormat.Location = New System.Drawing.Point(669, 127)
        Me.TextDateFormat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextDateFormat.Name = "TextDateFormat"
        Me.TextDateFormat.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextDateFormat.Properties.Appearance.Options.UseFont = True
        Me.TextDateFormat.Properties.MaxLength = 50
        Me.TextDateFormat.Size = New System.Drawing.Size(175, 24)
        Me.TextDateFormat.TabIndex = 11
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(512, 129)
        Me.LabelControl18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(83, 18)
        Me.LabelControl18.TabIndex = 74
        Me.LabelControl18.Text = "Date Format"
        '
        'TextDeviceId
        '
        Me.TextDeviceId.Location = New System.Drawing.Point(191, 222)
        Me.TextDeviceId.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextDeviceId.Name = "TextDeviceId"
        Me.TextDeviceId.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextDeviceId.Properties.Appearance.Options.UseFont = True
        Me.TextDeviceId.Properties.MaxLength = 50
        Me.TextDeviceId.Size = New System.Drawing.Size(204, 24)
        Me.TextDeviceId.TabIndex = 16
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(22, 225)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(62, 18)
        Me.LabelControl17.TabIndex = 72
        Me.LabelControl17.Text = "Device Id"
        '
        'TextPunchDateTime
        '
        Me.TextPunchDateTime.Location = New System.Drawing.Point(191, 190)
        Me.TextPunchDateTime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextPunchDateTime.Name = "TextPunchDateTime"
        Me.TextPunchDateTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextPunchDateTime.Properties.Appearance.Options.UseFont = True
        Me.TextPunchDateTime.Properties.MaxLength = 50
        Me.TextPunchDateTime.Size = New System.Drawing.Size(204, 24)
        Me.TextPunchDateTime.TabIndex = 14
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(22, 193)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(113, 18)
        Me.LabelControl16.TabIndex = 70
        Me.LabelControl16.Text = "Punch Date Time"
        '
        'TextPunchTime
        '
        Me.TextPunchTime.Location = New System.Drawing.Point(191, 158)
        Me.TextPunchTime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextPunchTime.Name = "TextPunchTime"
        Me.TextPunchTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextPunchTime.Properties.Appearance.Options.UseFont = True
        Me.TextPunchTime.Properties.MaxLength = 50
        Me.TextPunchTime.Size = New System.Drawing.Size(204, 24)
        Me.TextPunchTime.TabIndex = 12
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(22, 161)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(77, 18)
        Me.LabelControl15.TabIndex = 68
        Me.LabelControl15.Text = "Punch Time"
        '
        'TextPunchDate
        '
        Me.TextPunchDate.Location = New System.Drawing.Point(191, 126)
        Me.TextPunchDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextPunchDate.Name = "TextPunchDate"
        Me.TextPunchDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextPunchDate.Properties.Appearance.Options.UseFont = True
        Me.TextPunchDate.Properties.MaxLength = 50
        Me.TextPunchDate.Size = New System.Drawing.Size(204, 24)
        Me.TextPunchDate.TabIndex = 10
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(22, 129)
        Me.LabelControl14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(75, 18)
        Me.LabelControl14.TabIndex = 66
        Me.LabelControl14.Text = "Punch Date"
        '
        'TextPriTextPay
        '
        Me.TextPriTextPay.Location = New System.Drawing.Point(836, 95)
        Me.TextPriTextPay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextPriTextPay.Name = "TextPriTextPay"
        Me.TextPriTextPay.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextPriTextPay.Properties.Appearance.Options.UseFont = True
        Me.TextPriTextPay.Properties.MaxLength = 1
        Me.TextPriTextPay.Size = New System.Drawing.Size(47, 24)
        Me.TextPriTextPay.TabIndex = 9
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(750, 97)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(72, 18)
        Me.LabelControl12.TabIndex = 64
        Me.LabelControl12.Text = "Prefix Text"
        '
        'TextPriFixLenghtPay
        '
        Me.TextPriFixLenghtPay.Location = New System.Drawing.Point(669, 95)
        Me.TextPriFixLenghtPay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextPriFixLenghtPay.Name = "TextPriFixLenghtPay"
        Me.TextPriFixLenghtPay.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextPriFixLenghtPay.Properties.Appearance.Options.UseFont = True
        Me.TextPriFixLenghtPay.Properties.Mask.EditMask = "[0-9]*"
        Me.TextPriFixLenghtPay.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextPriFixLenghtPay.Properties.MaxLength = 2
        Me.TextPriFixLenghtPay.Size = New System.Drawing.Size(47, 24)
        Me.TextPriFixLenghtPay.TabIndex = 8
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(622, 97)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(39, 18)
        Me.LabelControl13.TabIndex = 62
        Me.LabelControl13.Text = "Lengh"
        '
        'CheckPrefixPrePaycode
        '
        Me.CheckPrefixPrePaycode.Location = New System.Drawing.Point(512, 95)
        Me.CheckPrefixPrePaycode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckPrefixPrePaycode.Name = "CheckPrefixPrePaycode"
        Me.CheckPrefixPrePaycode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckPrefixPrePaycode.Properties.Appearance.Options.UseFont = True
        Me.CheckPrefixPrePaycode.Properties.Caption = "Prefix"
        Me.CheckPrefixPrePaycode.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.CheckPrefixPrePaycode.Properties.ValueChecked = "Y"
        Me.CheckPrefixPrePaycode.Properties.ValueUnchecked = "N"
        Me.CheckPrefixPrePaycode.Size = New System.Drawing.Size(69, 22)
        Me.CheckPrefixPrePaycode.TabIndex = 7
        '
        'TextPriTextPre
        '
        Me.TextPriTextPre.Location = New System.Drawing.Point(836, 63)
        Me.TextPriTextPre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextPriTextPre.Name = "TextPriTextPre"
        Me.TextPriTextPre.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextPriTextPre.Properties.Appearance.Options.UseFont = True
        Me.TextPriTextPre.Properties.MaxLength = 1
        Me.TextPriTextPre.Size = New System.Drawing.Size(47, 24)
        Me.TextPriTextPre.TabIndex = 5
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(750, 65)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(72, 18)
        Me.LabelControl11.TabIndex = 59
        Me.LabelControl11.Text = "Prefix Text"
        '
        'TextPriFixLenghtPre
        '
        Me.TextPriFixLenghtPre.Location = New System.Drawing.Point(669, 63)
        Me.TextPriFixLenghtPre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextPriFixLenghtPre.Name = "TextPriFixLenghtPre"
        Me.TextPriFixLenghtPre.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextPriFixLenghtPre.Properties.Appearance.Options.UseFont = True
        Me.TextPriFixLenghtPre.Properties.Mask.EditMask = "[0-9]*"
        Me.TextPriFixLenghtPre.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextPriFixLenghtPre.Properties.MaxLength = 2
        Me.TextPriFixLenghtPre.Size = New System.Drawing.Size(47, 24)
        Me.TextPriFixLenghtPre.TabIndex = 4
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(622, 65)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(39, 18)
        Me.LabelControl10.TabIndex = 57
        Me.LabelControl10.Text = "Lengh"
        '
        'CheckPrefixPreCard
        '
        Me.CheckPrefixPreCard.Location = New System.Drawing.Point(512, 63)
        Me.CheckPrefixPreCard.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckPrefixPreCard.Name = "CheckPrefixPreCard"
        Me.CheckPrefixPreCard.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckPrefixPreCard.Properties.Appearance.Options.UseFont = True
        Me.CheckPrefixPreCard.Properties.Caption = "Prefix"
        Me.CheckPrefixPreCard.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.CheckPrefixPreCard.Properties.ValueChecked = "Y"
        Me.CheckPrefixPreCard.Properties.ValueUnchecked = "N"
        Me.CheckPrefixPreCard.Size = New System.Drawing.Size(69, 22)
        Me.CheckPrefixPreCard.TabIndex = 3
        '
        'TextPayCode
        '
        Me.TextPayCode.Location = New System.Drawing.Point(191, 94)
        Me.TextPayCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextPayCode.Name = "TextPayCode"
        Me.TextPayCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextPayCode.Properties.Appearance.Options.UseFont = True
        Me.TextPayCode.Properties.MaxLength = 50
        Me.TextPayCode.Size = New System.Drawing.Size(204, 24)
        Me.TextPayCode.TabIndex = 6
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(22, 97)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(60, 18)
        Me.LabelControl9.TabIndex = 39
        Me.LabelControl9.Text = "Paycode "
        '
        'TextPresentCardNo
        '
        Me.TextPresentCardNo.Location = New System.Drawing.Point(191, 62)
        Me.TextPresentCardNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextPresentCardNo.Name = "TextPresentCardNo"
        Me.TextPresentCardNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextPresentCardNo.Properties.Appearance.Options.UseFont = True
        Me.TextPresentCardNo.Properties.MaxLength = 50
        Me.TextPresentCardNo.Size = New System.Drawing.Size(204, 24)
        Me.TextPresentCardNo.TabIndex = 2
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(22, 65)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(92, 18)
        Me.LabelControl8.TabIndex = 37
        Me.LabelControl8.Text = "User Number "
        '
        'TextTblName
        '
        Me.TextTblName.Location = New System.Drawing.Point(191, 30)
        Me.TextTblName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextTblName.Name = "TextTblName"
        Me.TextTblName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextTblName.Properties.Appearance.Options.UseFont = True
        Me.TextTblName.Properties.MaxLength = 50
        Me.TextTblName.Size = New System.Drawing.Size(295, 24)
        Me.TextTblName.TabIndex = 1
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(22, 33)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(80, 18)
        Me.LabelControl7.TabIndex = 35
        Me.LabelControl7.Text = "Table Name"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.btnSave)
        Me.PanelControl4.Controls.Add(Me.btnTest)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl4.Location = New System.Drawing.Point(2, 693)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1355, 43)
        Me.PanelControl4.TabIndex = 4
        '
        'btnSave
        '
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.Location = New System.Drawing.Point(183, 6)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(101, 31)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save Setting"
        '
        'btnTest
        '
        Me.btnTest.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btnTest.Appearance.Options.UseFont = True
        Me.btnTest.Location = New System.Drawing.Point(6, 6)
        Me.btnTest.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(170, 31)
        Me.btnTest.TabIndex = 1
        Me.btnTest.Text = "Test Connection"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.TextDBName)
        Me.PanelControl3.Controls.Add(Me.LabelControl33)
        Me.PanelControl3.Controls.Add(Me.TextPwd)
        Me.PanelControl3.Controls.Add(Me.TextUser)
        Me.PanelControl3.Controls.Add(Me.LabelControl6)
        Me.PanelControl3.Controls.Add(Me.LabelControl5)
        Me.PanelControl3.Controls.Add(Me.TextServerName)
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Controls.Add(Me.ComboAuthMode)
        Me.PanelControl3.Controls.Add(Me.LabelControl4)
        Me.PanelControl3.Controls.Add(Me.ComboDBType)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 40)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1355, 111)
        Me.PanelControl3.TabIndex = 2
        '
        'TextDBName
        '
        Me.TextDBName.Location = New System.Drawing.Point(191, 71)
        Me.TextDBName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextDBName.Name = "TextDBName"
        Me.TextDBName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextDBName.Properties.Appearance.Options.UseFont = True
        Me.TextDBName.Properties.MaxLength = 50
        Me.TextDBName.Size = New System.Drawing.Size(175, 24)
        Me.TextDBName.TabIndex = 4
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.Location = New System.Drawing.Point(22, 75)
        Me.LabelControl33.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(107, 18)
        Me.LabelControl33.TabIndex = 39
        Me.LabelControl33.Text = "DataBase Name"
        '
        'TextPwd
        '
        Me.TextPwd.Location = New System.Drawing.Point(625, 71)
        Me.TextPwd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextPwd.Name = "TextPwd"
        Me.TextPwd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextPwd.Properties.Appearance.Options.UseFont = True
        Me.TextPwd.Properties.MaxLength = 50
        Me.TextPwd.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextPwd.Size = New System.Drawing.Size(204, 24)
        Me.TextPwd.TabIndex = 6
        '
        'TextUser
        '
        Me.TextUser.Location = New System.Drawing.Point(625, 39)
        Me.TextUser.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextUser.Name = "TextUser"
        Me.TextUser.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextUser.Properties.Appearance.Options.UseFont = True
        Me.TextUser.Properties.MaxLength = 50
        Me.TextUser.Size = New System.Drawing.Size(204, 24)
        Me.TextUser.TabIndex = 5
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(482, 75)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(61, 18)
        Me.LabelControl6.TabIndex = 36
        Me.LabelControl6.Text = "Password"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(482, 43)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(74, 18)
        Me.LabelControl5.TabIndex = 35
        Me.LabelControl5.Text = "User Name"
        '
        'TextServerName
        '
        Me.TextServerName.Location = New System.Drawing.Point(191, 39)
        Me.TextServerName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextServerName.Name = "TextServerName"
        Me.TextServerName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextServerName.Properties.Appearance.Options.UseFont = True
        Me.TextServerName.Properties.MaxLength = 100
        Me.TextServerName.Size = New System.Drawing.Size(175, 24)
        Me.TextServerName.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(22, 43)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(86, 18)
        Me.LabelControl3.TabIndex = 33
        Me.LabelControl3.Text = "Server Name"
        '
        'ComboAuthMode
        '
        Me.ComboAuthMode.EditValue = "Windows"
        Me.ComboAuthMode.Location = New System.Drawing.Point(625, 7)
        Me.ComboAuthMode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboAuthMode.Name = "ComboAuthMode"
        Me.ComboAuthMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ComboAuthMode.Properties.Appearance.Options.UseFont = True
        Me.ComboAuthMode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ComboAuthMode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboAuthMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboAuthMode.Properties.DropDownRows = 3
        Me.ComboAuthMode.Properties.Items.AddRange(New Object() {"Windows", "SQL Server"})
        Me.ComboAuthMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboAuthMode.Size = New System.Drawing.Size(204, 24)
        Me.ComboAuthMode.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(482, 11)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(132, 18)
        Me.LabelControl4.TabIndex = 31
        Me.LabelControl4.Text = "Authentication Mode"
        '
        'ComboDBType
        '
        Me.ComboDBType.EditValue = "SQL Server"
        Me.ComboDBType.Location = New System.Drawing.Point(191, 7)
        Me.ComboDBType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboDBType.Name = "ComboDBType"
        Me.ComboDBType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ComboDBType.Properties.Appearance.Options.UseFont = True
        Me.ComboDBType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ComboDBType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboDBType.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ComboDBType.Properties.AppearanceFocused.Options.UseFont = True
        Me.ComboDBType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboDBType.Properties.Items.AddRange(New Object() {"SQL Server", "Oracle", "MY SQL"})
        Me.ComboDBType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboDBType.Size = New System.Drawing.Size(175, 24)
        Me.ComboDBType.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(22, 11)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(101, 18)
        Me.LabelControl2.TabIndex = 29
        Me.LabelControl2.Text = "Database Type"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.ToggleParallel)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1355, 38)
        Me.PanelControl2.TabIndex = 1
        '
        'ToggleParallel
        '
        Me.ToggleParallel.Location = New System.Drawing.Point(191, 4)
        Me.ToggleParallel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ToggleParallel.Name = "ToggleParallel"
        Me.ToggleParallel.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ToggleParallel.Properties.Appearance.Options.UseFont = True
        Me.ToggleParallel.Properties.OffText = "No"
        Me.ToggleParallel.Properties.OnText = "Yes"
        Me.ToggleParallel.Size = New System.Drawing.Size(111, 29)
        Me.ToggleParallel.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(22, 10)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(79, 18)
        Me.LabelControl1.TabIndex = 28
        Me.LabelControl1.Text = "Parallel Data"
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
        Me.MemoEdit1.Size = New System.Drawing.Size(93, 738)
        Me.MemoEdit1.TabIndex = 4
        '
        'XtraParallelSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "XtraParallelSetting"
        Me.Size = New System.Drawing.Size(1458, 738)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.CheckF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextTempR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditFrmDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditFrmDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextDafVal3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextDafVal2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextDafVal1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextRes3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextRes2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextRes1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextMNoValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextMYesValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextManual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextOutValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextInValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextPunchDirection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextDateTimeFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextTimeFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextDateFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextDeviceId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextPunchDateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextPunchTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextPunchDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextPriTextPay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextPriFixLenghtPay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckPrefixPrePaycode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextPriTextPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextPriFixLenghtPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckPrefixPreCard.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextPayCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextPresentCardNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextTblName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.TextDBName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextPwd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextServerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboAuthMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboDBType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.ToggleParallel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
