<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraEmpGrpEdit
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelTextEditGroupId = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditGroupId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditGroupName = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditGroupName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelLookUpEditShift = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditShift = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelComboBoxEditType = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelTextEditPattern = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditPattern = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditCDays = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditCDays = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditAuthShifts = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditAuthShifts = New DevExpress.XtraEditors.TextEdit()
        Me.LabelComboBoxEditFirstOff = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditFirstOff = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelComboBoxEditSecondOff = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditSecondOff = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelComboBoxEditSecondType = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditSecondType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelLookUpEditHalfShift = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditHalfShift = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelTextEditAltOff = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditAltOff = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditOTRate = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditOTRate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditLate = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditLate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditEarly = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditEarly = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditMaxDay = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditMaxDay = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditTime = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditTime = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditHalf = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditHalf = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditShort = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditShort = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEditRTC = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditOT = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditOS = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditInOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditTwo = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditHalfDay = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditShort = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditPunchAll = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditAutoShift = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditOutWork = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditTimeLoss = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'TextEditGroupId
        '
        Me.LabelTextEditGroupId.Location = New System.Drawing.Point(12, 20)
        Me.LabelTextEditGroupId.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditGroupId.Text = "Group Id: *"
        Me.LabelTextEditGroupId.Name = "LabelTextEditGroupId"
        Me.TextEditGroupId.Location = New System.Drawing.Point(162, 16)
        Me.TextEditGroupId.Size = New System.Drawing.Size(290, 24)
        Me.TextEditGroupId.Properties.MaxLength = 3
        Me.TextEditGroupId.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextEditGroupId.Name = "TextEditGroupId"
        Me.TextEditGroupId.TabIndex = 1
        '
        'TextEditGroupName
        '
        Me.LabelTextEditGroupName.Location = New System.Drawing.Point(12, 52)
        Me.LabelTextEditGroupName.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditGroupName.Text = "Group Name: *"
        Me.LabelTextEditGroupName.Name = "LabelTextEditGroupName"
        Me.TextEditGroupName.Location = New System.Drawing.Point(162, 48)
        Me.TextEditGroupName.Size = New System.Drawing.Size(290, 24)
        Me.TextEditGroupName.Properties.MaxLength = 50
        Me.TextEditGroupName.Name = "TextEditGroupName"
        Me.TextEditGroupName.TabIndex = 2
        '
        'LookUpEditShift
        '
        Me.LabelLookUpEditShift.Location = New System.Drawing.Point(12, 84)
        Me.LabelLookUpEditShift.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditShift.Text = "Shift: *"
        Me.LabelLookUpEditShift.Name = "LabelLookUpEditShift"
        Me.LookUpEditShift.Location = New System.Drawing.Point(162, 80)
        Me.LookUpEditShift.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditShift.Name = "LookUpEditShift"
        Me.LookUpEditShift.TabIndex = 3
        '
        'ComboBoxEditType
        '
        Me.LabelComboBoxEditType.Location = New System.Drawing.Point(12, 116)
        Me.LabelComboBoxEditType.Size = New System.Drawing.Size(140, 18)
        Me.LabelComboBoxEditType.Text = "Shift Type (F/R/M):"
        Me.LabelComboBoxEditType.Name = "LabelComboBoxEditType"
        Me.ComboBoxEditType.Location = New System.Drawing.Point(162, 112)
        Me.ComboBoxEditType.Size = New System.Drawing.Size(290, 24)
        Me.ComboBoxEditType.Properties.Items.AddRange(New Object() {"F", "R", "M"})
        Me.ComboBoxEditType.Name = "ComboBoxEditType"
        Me.ComboBoxEditType.TabIndex = 4
        '
        'TextEditPattern
        '
        Me.LabelTextEditPattern.Location = New System.Drawing.Point(12, 148)
        Me.LabelTextEditPattern.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditPattern.Text = "Shift Pattern:"
        Me.LabelTextEditPattern.Name = "LabelTextEditPattern"
        Me.TextEditPattern.Location = New System.Drawing.Point(162, 144)
        Me.TextEditPattern.Size = New System.Drawing.Size(290, 24)
        Me.TextEditPattern.Properties.MaxLength = 50
        Me.TextEditPattern.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextEditPattern.Name = "TextEditPattern"
        Me.TextEditPattern.TabIndex = 5
        '
        'TextEditCDays
        '
        Me.LabelTextEditCDays.Location = New System.Drawing.Point(12, 180)
        Me.LabelTextEditCDays.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditCDays.Text = "Change After Days:"
        Me.LabelTextEditCDays.Name = "LabelTextEditCDays"
        Me.TextEditCDays.Location = New System.Drawing.Point(162, 176)
        Me.TextEditCDays.Size = New System.Drawing.Size(290, 24)
        Me.TextEditCDays.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditCDays.Name = "TextEditCDays"
        Me.TextEditCDays.TabIndex = 6
        '
        'TextEditAuthShifts
        '
        Me.LabelTextEditAuthShifts.Location = New System.Drawing.Point(12, 212)
        Me.LabelTextEditAuthShifts.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditAuthShifts.Text = "Auth Shifts:"
        Me.LabelTextEditAuthShifts.Name = "LabelTextEditAuthShifts"
        Me.TextEditAuthShifts.Location = New System.Drawing.Point(162, 208)
        Me.TextEditAuthShifts.Size = New System.Drawing.Size(290, 24)
        Me.TextEditAuthShifts.Properties.MaxLength = 50
        Me.TextEditAuthShifts.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextEditAuthShifts.Name = "TextEditAuthShifts"
        Me.TextEditAuthShifts.TabIndex = 7
        '
        'ComboBoxEditFirstOff
        '
        Me.LabelComboBoxEditFirstOff.Location = New System.Drawing.Point(12, 244)
        Me.LabelComboBoxEditFirstOff.Size = New System.Drawing.Size(140, 18)
        Me.LabelComboBoxEditFirstOff.Text = "First Week Off:"
        Me.LabelComboBoxEditFirstOff.Name = "LabelComboBoxEditFirstOff"
        Me.ComboBoxEditFirstOff.Location = New System.Drawing.Point(162, 240)
        Me.ComboBoxEditFirstOff.Size = New System.Drawing.Size(290, 24)
        Me.ComboBoxEditFirstOff.Properties.Items.AddRange(New Object() {"NON", "SUN", "MON", "TUE", "WED", "THU", "FRI", "SAT"})
        Me.ComboBoxEditFirstOff.Name = "ComboBoxEditFirstOff"
        Me.ComboBoxEditFirstOff.TabIndex = 8
        '
        'ComboBoxEditSecondOff
        '
        Me.LabelComboBoxEditSecondOff.Location = New System.Drawing.Point(12, 276)
        Me.LabelComboBoxEditSecondOff.Size = New System.Drawing.Size(140, 18)
        Me.LabelComboBoxEditSecondOff.Text = "Second Week Off:"
        Me.LabelComboBoxEditSecondOff.Name = "LabelComboBoxEditSecondOff"
        Me.ComboBoxEditSecondOff.Location = New System.Drawing.Point(162, 272)
        Me.ComboBoxEditSecondOff.Size = New System.Drawing.Size(290, 24)
        Me.ComboBoxEditSecondOff.Properties.Items.AddRange(New Object() {"NON", "SUN", "MON", "TUE", "WED", "THU", "FRI", "SAT"})
        Me.ComboBoxEditSecondOff.Name = "ComboBoxEditSecondOff"
        Me.ComboBoxEditSecondOff.TabIndex = 9
        '
        'ComboBoxEditSecondType
        '
        Me.LabelComboBoxEditSecondType.Location = New System.Drawing.Point(12, 308)
        Me.LabelComboBoxEditSecondType.Size = New System.Drawing.Size(140, 18)
        Me.LabelComboBoxEditSecondType.Text = "Second Off (F/H):"
        Me.LabelComboBoxEditSecondType.Name = "LabelComboBoxEditSecondType"
        Me.ComboBoxEditSecondType.Location = New System.Drawing.Point(162, 304)
        Me.ComboBoxEditSecondType.Size = New System.Drawing.Size(290, 24)
        Me.ComboBoxEditSecondType.Properties.Items.AddRange(New Object() {"F", "H"})
        Me.ComboBoxEditSecondType.Name = "ComboBoxEditSecondType"
        Me.ComboBoxEditSecondType.TabIndex = 10
        '
        'LookUpEditHalfShift
        '
        Me.LabelLookUpEditHalfShift.Location = New System.Drawing.Point(12, 340)
        Me.LabelLookUpEditHalfShift.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditHalfShift.Text = "Half Day Shift:"
        Me.LabelLookUpEditHalfShift.Name = "LabelLookUpEditHalfShift"
        Me.LookUpEditHalfShift.Location = New System.Drawing.Point(162, 336)
        Me.LookUpEditHalfShift.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditHalfShift.Name = "LookUpEditHalfShift"
        Me.LookUpEditHalfShift.TabIndex = 11
        '
        'TextEditAltOff
        '
        Me.LabelTextEditAltOff.Location = New System.Drawing.Point(12, 372)
        Me.LabelTextEditAltOff.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditAltOff.Text = "Second Off Weeks:"
        Me.LabelTextEditAltOff.Name = "LabelTextEditAltOff"
        Me.TextEditAltOff.Location = New System.Drawing.Point(162, 368)
        Me.TextEditAltOff.Size = New System.Drawing.Size(290, 24)
        Me.TextEditAltOff.Properties.MaxLength = 10
        Me.TextEditAltOff.Name = "TextEditAltOff"
        Me.TextEditAltOff.TabIndex = 12
        '
        'TextEditOTRate
        '
        Me.LabelTextEditOTRate.Location = New System.Drawing.Point(12, 404)
        Me.LabelTextEditOTRate.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditOTRate.Text = "OT Rate:"
        Me.LabelTextEditOTRate.Name = "LabelTextEditOTRate"
        Me.TextEditOTRate.Location = New System.Drawing.Point(162, 400)
        Me.TextEditOTRate.Size = New System.Drawing.Size(290, 24)
        Me.TextEditOTRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditOTRate.Name = "TextEditOTRate"
        Me.TextEditOTRate.TabIndex = 13
        '
        'TextEditLate
        '
        Me.LabelTextEditLate.Location = New System.Drawing.Point(12, 436)
        Me.LabelTextEditLate.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditLate.Text = "Late Grace (min):"
        Me.LabelTextEditLate.Name = "LabelTextEditLate"
        Me.TextEditLate.Location = New System.Drawing.Point(162, 432)
        Me.TextEditLate.Size = New System.Drawing.Size(290, 24)
        Me.TextEditLate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditLate.Name = "TextEditLate"
        Me.TextEditLate.TabIndex = 14
        '
        'TextEditEarly
        '
        Me.LabelTextEditEarly.Location = New System.Drawing.Point(12, 468)
        Me.LabelTextEditEarly.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditEarly.Text = "Early Grace (min):"
        Me.LabelTextEditEarly.Name = "LabelTextEditEarly"
        Me.TextEditEarly.Location = New System.Drawing.Point(162, 464)
        Me.TextEditEarly.Size = New System.Drawing.Size(290, 24)
        Me.TextEditEarly.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditEarly.Name = "TextEditEarly"
        Me.TextEditEarly.TabIndex = 15
        '
        'TextEditMaxDay
        '
        Me.LabelTextEditMaxDay.Location = New System.Drawing.Point(482, 20)
        Me.LabelTextEditMaxDay.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditMaxDay.Text = "Max Work (min):"
        Me.LabelTextEditMaxDay.Name = "LabelTextEditMaxDay"
        Me.TextEditMaxDay.Location = New System.Drawing.Point(632, 16)
        Me.TextEditMaxDay.Size = New System.Drawing.Size(290, 24)
        Me.TextEditMaxDay.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditMaxDay.Name = "TextEditMaxDay"
        Me.TextEditMaxDay.TabIndex = 16
        '
        'TextEditTime
        '
        Me.LabelTextEditTime.Location = New System.Drawing.Point(482, 52)
        Me.LabelTextEditTime.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditTime.Text = "Absent below (min):"
        Me.LabelTextEditTime.Name = "LabelTextEditTime"
        Me.TextEditTime.Location = New System.Drawing.Point(632, 48)
        Me.TextEditTime.Size = New System.Drawing.Size(290, 24)
        Me.TextEditTime.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditTime.Name = "TextEditTime"
        Me.TextEditTime.TabIndex = 17
        '
        'TextEditHalf
        '
        Me.LabelTextEditHalf.Location = New System.Drawing.Point(482, 84)
        Me.LabelTextEditHalf.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditHalf.Text = "Half Day to (min):"
        Me.LabelTextEditHalf.Name = "LabelTextEditHalf"
        Me.TextEditHalf.Location = New System.Drawing.Point(632, 80)
        Me.TextEditHalf.Size = New System.Drawing.Size(290, 24)
        Me.TextEditHalf.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditHalf.Name = "TextEditHalf"
        Me.TextEditHalf.TabIndex = 18
        '
        'TextEditShort
        '
        Me.LabelTextEditShort.Location = New System.Drawing.Point(482, 116)
        Me.LabelTextEditShort.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditShort.Text = "Short Day to (min):"
        Me.LabelTextEditShort.Name = "LabelTextEditShort"
        Me.TextEditShort.Location = New System.Drawing.Point(632, 112)
        Me.TextEditShort.Size = New System.Drawing.Size(290, 24)
        Me.TextEditShort.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditShort.Name = "TextEditShort"
        Me.TextEditShort.TabIndex = 19
        '
        'CheckEditRTC
        '
        Me.CheckEditRTC.Location = New System.Drawing.Point(632, 144)
        Me.CheckEditRTC.Size = New System.Drawing.Size(290, 22)
        Me.CheckEditRTC.Text = "Round The Clock"
        Me.CheckEditRTC.Name = "CheckEditRTC"
        Me.CheckEditRTC.TabIndex = 20
        '
        'CheckEditOT
        '
        Me.CheckEditOT.Location = New System.Drawing.Point(632, 176)
        Me.CheckEditOT.Size = New System.Drawing.Size(290, 22)
        Me.CheckEditOT.Text = "OT Applicable"
        Me.CheckEditOT.Name = "CheckEditOT"
        Me.CheckEditOT.TabIndex = 21
        '
        'CheckEditOS
        '
        Me.CheckEditOS.Location = New System.Drawing.Point(632, 208)
        Me.CheckEditOS.Size = New System.Drawing.Size(290, 22)
        Me.CheckEditOS.Text = "Overstay Applicable"
        Me.CheckEditOS.Name = "CheckEditOS"
        Me.CheckEditOS.TabIndex = 22
        '
        'CheckEditInOnly
        '
        Me.CheckEditInOnly.Location = New System.Drawing.Point(632, 240)
        Me.CheckEditInOnly.Size = New System.Drawing.Size(290, 22)
        Me.CheckEditInOnly.Text = "Single Punch Present"
        Me.CheckEditInOnly.Name = "CheckEditInOnly"
        Me.CheckEditInOnly.TabIndex = 23
        '
        'CheckEditTwo
        '
        Me.CheckEditTwo.Location = New System.Drawing.Point(632, 272)
        Me.CheckEditTwo.Size = New System.Drawing.Size(290, 22)
        Me.CheckEditTwo.Text = "Two Punches Only"
        Me.CheckEditTwo.Name = "CheckEditTwo"
        Me.CheckEditTwo.TabIndex = 24
        '
        'CheckEditHalfDay
        '
        Me.CheckEditHalfDay.Location = New System.Drawing.Point(632, 304)
        Me.CheckEditHalfDay.Size = New System.Drawing.Size(290, 22)
        Me.CheckEditHalfDay.Text = "Half Day Applicable"
        Me.CheckEditHalfDay.Name = "CheckEditHalfDay"
        Me.CheckEditHalfDay.TabIndex = 25
        '
        'CheckEditShort
        '
        Me.CheckEditShort.Location = New System.Drawing.Point(632, 336)
        Me.CheckEditShort.Size = New System.Drawing.Size(290, 22)
        Me.CheckEditShort.Text = "Short Day Applicable"
        Me.CheckEditShort.Name = "CheckEditShort"
        Me.CheckEditShort.TabIndex = 26
        '
        'CheckEditPunchAll
        '
        Me.CheckEditPunchAll.Location = New System.Drawing.Point(632, 368)
        Me.CheckEditPunchAll.Size = New System.Drawing.Size(290, 22)
        Me.CheckEditPunchAll.Text = "Punch All"
        Me.CheckEditPunchAll.Name = "CheckEditPunchAll"
        Me.CheckEditPunchAll.TabIndex = 27
        '
        'CheckEditAutoShift
        '
        Me.CheckEditAutoShift.Location = New System.Drawing.Point(632, 400)
        Me.CheckEditAutoShift.Size = New System.Drawing.Size(290, 22)
        Me.CheckEditAutoShift.Text = "Auto Shift"
        Me.CheckEditAutoShift.Name = "CheckEditAutoShift"
        Me.CheckEditAutoShift.TabIndex = 28
        '
        'CheckEditOutWork
        '
        Me.CheckEditOutWork.Location = New System.Drawing.Point(632, 432)
        Me.CheckEditOutWork.Size = New System.Drawing.Size(290, 22)
        Me.CheckEditOutWork.Text = "Out Work"
        Me.CheckEditOutWork.Name = "CheckEditOutWork"
        Me.CheckEditOutWork.TabIndex = 29
        '
        'CheckEditTimeLoss
        '
        Me.CheckEditTimeLoss.Location = New System.Drawing.Point(632, 464)
        Me.CheckEditTimeLoss.Size = New System.Drawing.Size(290, 22)
        Me.CheckEditTimeLoss.Text = "Time Loss Allowed"
        Me.CheckEditTimeLoss.Name = "CheckEditTimeLoss"
        Me.CheckEditTimeLoss.TabIndex = 30
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Location = New System.Drawing.Point(722, 508)
        Me.SimpleButtonSave.Size = New System.Drawing.Size(100, 30)
        Me.SimpleButtonSave.Text = "Save"
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.TabIndex = 31
        '
        'SimpleButtonClose
        '
        Me.SimpleButtonClose.Location = New System.Drawing.Point(832, 508)
        Me.SimpleButtonClose.Size = New System.Drawing.Size(100, 30)
        Me.SimpleButtonClose.Text = "Close"
        Me.SimpleButtonClose.Name = "SimpleButtonClose"
        Me.SimpleButtonClose.TabIndex = 32
        '
        'XtraEmpGrpEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(952, 553)
        Me.Controls.Add(Me.LabelTextEditGroupId)
        Me.Controls.Add(Me.TextEditGroupId)
        Me.Controls.Add(Me.LabelTextEditGroupName)
        Me.Controls.Add(Me.TextEditGroupName)
        Me.Controls.Add(Me.LabelLookUpEditShift)
        Me.Controls.Add(Me.LookUpEditShift)
        Me.Controls.Add(Me.LabelComboBoxEditType)
        Me.Controls.Add(Me.ComboBoxEditType)
        Me.Controls.Add(Me.LabelTextEditPattern)
        Me.Controls.Add(Me.TextEditPattern)
        Me.Controls.Add(Me.LabelTextEditCDays)
        Me.Controls.Add(Me.TextEditCDays)
        Me.Controls.Add(Me.LabelTextEditAuthShifts)
        Me.Controls.Add(Me.TextEditAuthShifts)
        Me.Controls.Add(Me.LabelComboBoxEditFirstOff)
        Me.Controls.Add(Me.ComboBoxEditFirstOff)
        Me.Controls.Add(Me.LabelComboBoxEditSecondOff)
        Me.Controls.Add(Me.ComboBoxEditSecondOff)
        Me.Controls.Add(Me.LabelComboBoxEditSecondType)
        Me.Controls.Add(Me.ComboBoxEditSecondType)
        Me.Controls.Add(Me.LabelLookUpEditHalfShift)
        Me.Controls.Add(Me.LookUpEditHalfShift)
        Me.Controls.Add(Me.LabelTextEditAltOff)
        Me.Controls.Add(Me.TextEditAltOff)
        Me.Controls.Add(Me.LabelTextEditOTRate)
        Me.Controls.Add(Me.TextEditOTRate)
        Me.Controls.Add(Me.LabelTextEditLate)
        Me.Controls.Add(Me.TextEditLate)
        Me.Controls.Add(Me.LabelTextEditEarly)
        Me.Controls.Add(Me.TextEditEarly)
        Me.Controls.Add(Me.LabelTextEditMaxDay)
        Me.Controls.Add(Me.TextEditMaxDay)
        Me.Controls.Add(Me.LabelTextEditTime)
        Me.Controls.Add(Me.TextEditTime)
        Me.Controls.Add(Me.LabelTextEditHalf)
        Me.Controls.Add(Me.TextEditHalf)
        Me.Controls.Add(Me.LabelTextEditShort)
        Me.Controls.Add(Me.TextEditShort)
        Me.Controls.Add(Me.CheckEditRTC)
        Me.Controls.Add(Me.CheckEditOT)
        Me.Controls.Add(Me.CheckEditOS)
        Me.Controls.Add(Me.CheckEditInOnly)
        Me.Controls.Add(Me.CheckEditTwo)
        Me.Controls.Add(Me.CheckEditHalfDay)
        Me.Controls.Add(Me.CheckEditShort)
        Me.Controls.Add(Me.CheckEditPunchAll)
        Me.Controls.Add(Me.CheckEditAutoShift)
        Me.Controls.Add(Me.CheckEditOutWork)
        Me.Controls.Add(Me.CheckEditTimeLoss)
        Me.Controls.Add(Me.SimpleButtonSave)
        Me.Controls.Add(Me.SimpleButtonClose)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraEmpGrpEdit"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee Group"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelTextEditGroupId As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditGroupId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditGroupName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditGroupName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelLookUpEditShift As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditShift As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelComboBoxEditType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelTextEditPattern As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditPattern As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditCDays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditCDays As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditAuthShifts As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditAuthShifts As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelComboBoxEditFirstOff As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditFirstOff As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelComboBoxEditSecondOff As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditSecondOff As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelComboBoxEditSecondType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditSecondType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelLookUpEditHalfShift As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditHalfShift As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelTextEditAltOff As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditAltOff As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditOTRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditOTRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditLate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditLate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditEarly As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditEarly As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditMaxDay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditMaxDay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditTime As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditHalf As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditHalf As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditShort As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditShort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckEditRTC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditOT As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditOS As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditInOnly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditTwo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditHalfDay As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditShort As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditPunchAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditAutoShift As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditOutWork As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditTimeLoss As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonClose As DevExpress.XtraEditors.SimpleButton
End Class
