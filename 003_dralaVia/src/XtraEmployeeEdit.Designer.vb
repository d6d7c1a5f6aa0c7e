<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraEmployeeEdit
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
        Me.LabelTextEditPaycode = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditPaycode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditCard = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditCard = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditName = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditGuardian = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditGuardian = New DevExpress.XtraEditors.TextEdit()
        Me.LabelLookUpEditComp = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditComp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelLookUpEditLoc = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditLoc = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelLookUpEditDept = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditDept = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelLookUpEditCat = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditCat = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelLookUpEditGrade = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditGrade = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelLookUpEditGroup = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditGroup = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelTextEditDesig = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditDesig = New DevExpress.XtraEditors.TextEdit()
        Me.LabelDateEditJoin = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditJoin = New DevExpress.XtraEditors.DateEdit()
        Me.LabelDateEditBirth = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditBirth = New DevExpress.XtraEditors.DateEdit()
        Me.LabelComboBoxEditSex = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditSex = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelTextEditMachineCard = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditMachineCard = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEditActive = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditMarried = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelTextEditBlood = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditBlood = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditQualification = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditQualification = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditExperience = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditExperience = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditAddress1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditAddress1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditPin = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditPin = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditMobile = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditMobile = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditEmail = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditAddress2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditAddress2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditUID = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditUID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditPAN = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditPAN = New DevExpress.XtraEditors.TextEdit()
        Me.LabelLookUpEditBank = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditBank = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelTextEditBankAcc = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditBankAcc = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditPFNo = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditPFNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditESINo = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditESINo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelLookUpEditDisp = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditDisp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelDateEditValidFrom = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditValidFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelDateEditValidTo = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditValidTo = New DevExpress.XtraEditors.DateEdit()
        Me.LabelDateEditLeaving = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditLeaving = New DevExpress.XtraEditors.DateEdit()
        Me.LabelTextEditLeavingReason = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditLeavingReason = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButtonFinger = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'TextEditPaycode
        '
        Me.LabelTextEditPaycode.Location = New System.Drawing.Point(12, 20)
        Me.LabelTextEditPaycode.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditPaycode.Text = "Paycode: *"
        Me.LabelTextEditPaycode.Name = "LabelTextEditPaycode"
        Me.TextEditPaycode.Location = New System.Drawing.Point(162, 16)
        Me.TextEditPaycode.Size = New System.Drawing.Size(290, 24)
        Me.TextEditPaycode.Properties.MaxLength = 12
        Me.TextEditPaycode.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextEditPaycode.Name = "TextEditPaycode"
        Me.TextEditPaycode.TabIndex = 1
        '
        'TextEditCard
        '
        Me.LabelTextEditCard.Location = New System.Drawing.Point(12, 52)
        Me.LabelTextEditCard.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditCard.Text = "User Number: *"
        Me.LabelTextEditCard.Name = "LabelTextEditCard"
        Me.TextEditCard.Location = New System.Drawing.Point(162, 48)
        Me.TextEditCard.Size = New System.Drawing.Size(290, 24)
        Me.TextEditCard.Properties.MaxLength = 12
        Me.TextEditCard.Name = "TextEditCard"
        Me.TextEditCard.TabIndex = 2
        '
        'TextEditName
        '
        Me.LabelTextEditName.Location = New System.Drawing.Point(12, 84)
        Me.LabelTextEditName.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditName.Text = "Name: *"
        Me.LabelTextEditName.Name = "LabelTextEditName"
        Me.TextEditName.Location = New System.Drawing.Point(162, 80)
        Me.TextEditName.Size = New System.Drawing.Size(290, 24)
        Me.TextEditName.Properties.MaxLength = 25
        Me.TextEditName.Name = "TextEditName"
        Me.TextEditName.TabIndex = 3
        '
        'TextEditGuardian
        '
        Me.LabelTextEditGuardian.Location = New System.Drawing.Point(12, 116)
        Me.LabelTextEditGuardian.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditGuardian.Text = "Guardian Name:"
        Me.LabelTextEditGuardian.Name = "LabelTextEditGuardian"
        Me.TextEditGuardian.Location = New System.Drawing.Point(162, 112)
        Me.TextEditGuardian.Size = New System.Drawing.Size(290, 24)
        Me.TextEditGuardian.Properties.MaxLength = 30
        Me.TextEditGuardian.Name = "TextEditGuardian"
        Me.TextEditGuardian.TabIndex = 4
        '
        'LookUpEditComp
        '
        Me.LabelLookUpEditComp.Location = New System.Drawing.Point(12, 148)
        Me.LabelLookUpEditComp.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditComp.Text = "Company: *"
        Me.LabelLookUpEditComp.Name = "LabelLookUpEditComp"
        Me.LookUpEditComp.Location = New System.Drawing.Point(162, 144)
        Me.LookUpEditComp.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditComp.Name = "LookUpEditComp"
        Me.LookUpEditComp.TabIndex = 5
        '
        'LookUpEditLoc
        '
        Me.LabelLookUpEditLoc.Location = New System.Drawing.Point(12, 180)
        Me.LabelLookUpEditLoc.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditLoc.Text = "Location: *"
        Me.LabelLookUpEditLoc.Name = "LabelLookUpEditLoc"
        Me.LookUpEditLoc.Location = New System.Drawing.Point(162, 176)
        Me.LookUpEditLoc.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditLoc.Name = "LookUpEditLoc"
        Me.LookUpEditLoc.TabIndex = 6
        '
        'LookUpEditDept
        '
        Me.LabelLookUpEditDept.Location = New System.Drawing.Point(12, 212)
        Me.LabelLookUpEditDept.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditDept.Text = "Department: *"
        Me.LabelLookUpEditDept.Name = "LabelLookUpEditDept"
        Me.LookUpEditDept.Location = New System.Drawing.Point(162, 208)
        Me.LookUpEditDept.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditDept.Name = "LookUpEditDept"
        Me.LookUpEditDept.TabIndex = 7
        '
        'LookUpEditCat
        '
        Me.LabelLookUpEditCat.Location = New System.Drawing.Point(12, 244)
        Me.LabelLookUpEditCat.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditCat.Text = "Category: *"
        Me.LabelLookUpEditCat.Name = "LabelLookUpEditCat"
        Me.LookUpEditCat.Location = New System.Drawing.Point(162, 240)
        Me.LookUpEditCat.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditCat.Name = "LookUpEditCat"
        Me.LookUpEditCat.TabIndex = 8
        '
        'LookUpEditGrade
        '
        Me.LabelLookUpEditGrade.Location = New System.Drawing.Point(12, 276)
        Me.LabelLookUpEditGrade.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditGrade.Text = "Grade: *"
        Me.LabelLookUpEditGrade.Name = "LabelLookUpEditGrade"
        Me.LookUpEditGrade.Location = New System.Drawing.Point(162, 272)
        Me.LookUpEditGrade.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditGrade.Name = "LookUpEditGrade"
        Me.LookUpEditGrade.TabIndex = 9
        '
        'LookUpEditGroup
        '
        Me.LabelLookUpEditGroup.Location = New System.Drawing.Point(12, 308)
        Me.LabelLookUpEditGroup.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditGroup.Text = "Employee Group: *"
        Me.LabelLookUpEditGroup.Name = "LabelLookUpEditGroup"
        Me.LookUpEditGroup.Location = New System.Drawing.Point(162, 304)
        Me.LookUpEditGroup.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditGroup.Name = "LookUpEditGroup"
        Me.LookUpEditGroup.TabIndex = 10
        '
        'TextEditDesig
        '
        Me.LabelTextEditDesig.Location = New System.Drawing.Point(12, 340)
        Me.LabelTextEditDesig.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditDesig.Text = "Designation:"
        Me.LabelTextEditDesig.Name = "LabelTextEditDesig"
        Me.TextEditDesig.Location = New System.Drawing.Point(162, 336)
        Me.TextEditDesig.Size = New System.Drawing.Size(290, 24)
        Me.TextEditDesig.Properties.MaxLength = 25
        Me.TextEditDesig.Name = "TextEditDesig"
        Me.TextEditDesig.TabIndex = 11
        '
        'DateEditJoin
        '
        Me.LabelDateEditJoin.Location = New System.Drawing.Point(12, 372)
        Me.LabelDateEditJoin.Size = New System.Drawing.Size(140, 18)
        Me.LabelDateEditJoin.Text = "Date Of Join: *"
        Me.LabelDateEditJoin.Name = "LabelDateEditJoin"
        Me.DateEditJoin.Location = New System.Drawing.Point(162, 368)
        Me.DateEditJoin.Size = New System.Drawing.Size(290, 24)
        Me.DateEditJoin.Name = "DateEditJoin"
        Me.DateEditJoin.TabIndex = 12
        '
        'DateEditBirth
        '
        Me.LabelDateEditBirth.Location = New System.Drawing.Point(12, 404)
        Me.LabelDateEditBirth.Size = New System.Drawing.Size(140, 18)
        Me.LabelDateEditBirth.Text = "Date Of Birth:"
        Me.LabelDateEditBirth.Name = "LabelDateEditBirth"
        Me.DateEditBirth.Location = New System.Drawing.Point(162, 400)
        Me.DateEditBirth.Size = New System.Drawing.Size(290, 24)
        Me.DateEditBirth.Name = "DateEditBirth"
        Me.DateEditBirth.TabIndex = 13
        '
        'ComboBoxEditSex
        '
        Me.LabelComboBoxEditSex.Location = New System.Drawing.Point(12, 436)
        Me.LabelComboBoxEditSex.Size = New System.Drawing.Size(140, 18)
        Me.LabelComboBoxEditSex.Text = "Gender:"
        Me.LabelComboBoxEditSex.Name = "LabelComboBoxEditSex"
        Me.ComboBoxEditSex.Location = New System.Drawing.Point(162, 432)
        Me.ComboBoxEditSex.Size = New System.Drawing.Size(290, 24)
        Me.ComboBoxEditSex.Properties.Items.AddRange(New Object() {"M", "F"})
        Me.ComboBoxEditSex.Name = "ComboBoxEditSex"
        Me.ComboBoxEditSex.TabIndex = 14
        '
        'TextEditMachineCard
        '
        Me.LabelTextEditMachineCard.Location = New System.Drawing.Point(12, 468)
        Me.LabelTextEditMachineCard.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditMachineCard.Text = "Machine Card:"
        Me.LabelTextEditMachineCard.Name = "LabelTextEditMachineCard"
        Me.TextEditMachineCard.Location = New System.Drawing.Point(162, 464)
        Me.TextEditMachineCard.Size = New System.Drawing.Size(290, 24)
        Me.TextEditMachineCard.Properties.MaxLength = 50
        Me.TextEditMachineCard.Name = "TextEditMachineCard"
        Me.TextEditMachineCard.TabIndex = 15
        '
        'CheckEditActive
        '
        Me.CheckEditActive.Location = New System.Drawing.Point(162, 496)
        Me.CheckEditActive.Size = New System.Drawing.Size(290, 22)
        Me.CheckEditActive.Text = "Active"
        Me.CheckEditActive.Name = "CheckEditActive"
        Me.CheckEditActive.TabIndex = 16
        '
        'CheckEditMarried
        '
        Me.CheckEditMarried.Location = New System.Drawing.Point(162, 528)
        Me.CheckEditMarried.Size = New System.Drawing.Size(290, 22)
        Me.CheckEditMarried.Text = "Married"
        Me.CheckEditMarried.Name = "CheckEditMarried"
        Me.CheckEditMarried.TabIndex = 17
        '
        'TextEditBlood
        '
        Me.LabelTextEditBlood.Location = New System.Drawing.Point(12, 564)
        Me.LabelTextEditBlood.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditBlood.Text = "Blood Group:"
        Me.LabelTextEditBlood.Name = "LabelTextEditBlood"
        Me.TextEditBlood.Location = New System.Drawing.Point(162, 560)
        Me.TextEditBlood.Size = New System.Drawing.Size(290, 24)
        Me.TextEditBlood.Properties.MaxLength = 3
        Me.TextEditBlood.Name = "TextEditBlood"
        Me.TextEditBlood.TabIndex = 18
        '
        'TextEditQualification
        '
        Me.LabelTextEditQualification.Location = New System.Drawing.Point(12, 596)
        Me.LabelTextEditQualification.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditQualification.Text = "Qualification:"
        Me.LabelTextEditQualification.Name = "LabelTextEditQualification"
        Me.TextEditQualification.Location = New System.Drawing.Point(162, 592)
        Me.TextEditQualification.Size = New System.Drawing.Size(290, 24)
        Me.TextEditQualification.Properties.MaxLength = 20
        Me.TextEditQualification.Name = "TextEditQualification"
        Me.TextEditQualification.TabIndex = 19
        '
        'TextEditExperience
        '
        Me.LabelTextEditExperience.Location = New System.Drawing.Point(482, 20)
        Me.LabelTextEditExperience.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditExperience.Text = "Experience:"
        Me.LabelTextEditExperience.Name = "LabelTextEditExperience"
        Me.TextEditExperience.Location = New System.Drawing.Point(632, 16)
        Me.TextEditExperience.Size = New System.Drawing.Size(290, 24)
        Me.TextEditExperience.Properties.MaxLength = 20
        Me.TextEditExperience.Name = "TextEditExperience"
        Me.TextEditExperience.TabIndex = 20
        '
        'TextEditAddress1
        '
        Me.LabelTextEditAddress1.Location = New System.Drawing.Point(482, 52)
        Me.LabelTextEditAddress1.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditAddress1.Text = "Permanent Address:"
        Me.LabelTextEditAddress1.Name = "LabelTextEditAddress1"
        Me.TextEditAddress1.Location = New System.Drawing.Point(632, 48)
        Me.TextEditAddress1.Size = New System.Drawing.Size(290, 24)
        Me.TextEditAddress1.Properties.MaxLength = 100
        Me.TextEditAddress1.Name = "TextEditAddress1"
        Me.TextEditAddress1.TabIndex = 21
        '
        'TextEditPin
        '
        Me.LabelTextEditPin.Location = New System.Drawing.Point(482, 84)
        Me.LabelTextEditPin.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditPin.Text = "PIN:"
        Me.LabelTextEditPin.Name = "LabelTextEditPin"
        Me.TextEditPin.Location = New System.Drawing.Point(632, 80)
        Me.TextEditPin.Size = New System.Drawing.Size(290, 24)
        Me.TextEditPin.Properties.MaxLength = 8
        Me.TextEditPin.Name = "TextEditPin"
        Me.TextEditPin.TabIndex = 22
        '
        'TextEditMobile
        '
        Me.LabelTextEditMobile.Location = New System.Drawing.Point(482, 116)
        Me.LabelTextEditMobile.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditMobile.Text = "Mobile:"
        Me.LabelTextEditMobile.Name = "LabelTextEditMobile"
        Me.TextEditMobile.Location = New System.Drawing.Point(632, 112)
        Me.TextEditMobile.Size = New System.Drawing.Size(290, 24)
        Me.TextEditMobile.Properties.MaxLength = 20
        Me.TextEditMobile.Name = "TextEditMobile"
        Me.TextEditMobile.TabIndex = 23
        '
        'TextEditEmail
        '
        Me.LabelTextEditEmail.Location = New System.Drawing.Point(482, 148)
        Me.LabelTextEditEmail.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditEmail.Text = "Email:"
        Me.LabelTextEditEmail.Name = "LabelTextEditEmail"
        Me.TextEditEmail.Location = New System.Drawing.Point(632, 144)
        Me.TextEditEmail.Size = New System.Drawing.Size(290, 24)
        Me.TextEditEmail.Properties.MaxLength = 50
        Me.TextEditEmail.Name = "TextEditEmail"
        Me.TextEditEmail.TabIndex = 24
        '
        'TextEditAddress2
        '
        Me.LabelTextEditAddress2.Location = New System.Drawing.Point(482, 180)
        Me.LabelTextEditAddress2.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditAddress2.Text = "Temp Address:"
        Me.LabelTextEditAddress2.Name = "LabelTextEditAddress2"
        Me.TextEditAddress2.Location = New System.Drawing.Point(632, 176)
        Me.TextEditAddress2.Size = New System.Drawing.Size(290, 24)
        Me.TextEditAddress2.Properties.MaxLength = 100
        Me.TextEditAddress2.Name = "TextEditAddress2"
        Me.TextEditAddress2.TabIndex = 25
        '
        'TextEditUID
        '
        Me.LabelTextEditUID.Location = New System.Drawing.Point(482, 212)
        Me.LabelTextEditUID.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditUID.Text = "UID:"
        Me.LabelTextEditUID.Name = "LabelTextEditUID"
        Me.TextEditUID.Location = New System.Drawing.Point(632, 208)
        Me.TextEditUID.Size = New System.Drawing.Size(290, 24)
        Me.TextEditUID.Properties.MaxLength = 20
        Me.TextEditUID.Name = "TextEditUID"
        Me.TextEditUID.TabIndex = 26
        '
        'TextEditPAN
        '
        Me.LabelTextEditPAN.Location = New System.Drawing.Point(482, 244)
        Me.LabelTextEditPAN.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditPAN.Text = "PAN:"
        Me.LabelTextEditPAN.Name = "LabelTextEditPAN"
        Me.TextEditPAN.Location = New System.Drawing.Point(632, 240)
        Me.TextEditPAN.Size = New System.Drawing.Size(290, 24)
        Me.TextEditPAN.Properties.MaxLength = 10
        Me.TextEditPAN.Name = "TextEditPAN"
        Me.TextEditPAN.TabIndex = 27
        '
        'LookUpEditBank
        '
        Me.LabelLookUpEditBank.Location = New System.Drawing.Point(482, 276)
        Me.LabelLookUpEditBank.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditBank.Text = "Bank:"
        Me.LabelLookUpEditBank.Name = "LabelLookUpEditBank"
        Me.LookUpEditBank.Location = New System.Drawing.Point(632, 272)
        Me.LookUpEditBank.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditBank.Name = "LookUpEditBank"
        Me.LookUpEditBank.TabIndex = 28
        '
        'TextEditBankAcc
        '
        Me.LabelTextEditBankAcc.Location = New System.Drawing.Point(482, 308)
        Me.LabelTextEditBankAcc.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditBankAcc.Text = "Bank Account:"
        Me.LabelTextEditBankAcc.Name = "LabelTextEditBankAcc"
        Me.TextEditBankAcc.Location = New System.Drawing.Point(632, 304)
        Me.TextEditBankAcc.Size = New System.Drawing.Size(290, 24)
        Me.TextEditBankAcc.Properties.MaxLength = 25
        Me.TextEditBankAcc.Name = "TextEditBankAcc"
        Me.TextEditBankAcc.TabIndex = 29
        '
        'TextEditPFNo
        '
        Me.LabelTextEditPFNo.Location = New System.Drawing.Point(482, 340)
        Me.LabelTextEditPFNo.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditPFNo.Text = "PF No:"
        Me.LabelTextEditPFNo.Name = "LabelTextEditPFNo"
        Me.TextEditPFNo.Location = New System.Drawing.Point(632, 336)
        Me.TextEditPFNo.Size = New System.Drawing.Size(290, 24)
        Me.TextEditPFNo.Properties.MaxLength = 12
        Me.TextEditPFNo.Name = "TextEditPFNo"
        Me.TextEditPFNo.TabIndex = 30
        '
        'TextEditESINo
        '
        Me.LabelTextEditESINo.Location = New System.Drawing.Point(482, 372)
        Me.LabelTextEditESINo.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditESINo.Text = "ESI No:"
        Me.LabelTextEditESINo.Name = "LabelTextEditESINo"
        Me.TextEditESINo.Location = New System.Drawing.Point(632, 368)
        Me.TextEditESINo.Size = New System.Drawing.Size(290, 24)
        Me.TextEditESINo.Properties.MaxLength = 12
        Me.TextEditESINo.Name = "TextEditESINo"
        Me.TextEditESINo.TabIndex = 31
        '
        'LookUpEditDisp
        '
        Me.LabelLookUpEditDisp.Location = New System.Drawing.Point(482, 404)
        Me.LabelLookUpEditDisp.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditDisp.Text = "Dispensary:"
        Me.LabelLookUpEditDisp.Name = "LabelLookUpEditDisp"
        Me.LookUpEditDisp.Location = New System.Drawing.Point(632, 400)
        Me.LookUpEditDisp.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditDisp.Name = "LookUpEditDisp"
        Me.LookUpEditDisp.TabIndex = 32
        '
        'DateEditValidFrom
        '
        Me.LabelDateEditValidFrom.Location = New System.Drawing.Point(482, 436)
        Me.LabelDateEditValidFrom.Size = New System.Drawing.Size(140, 18)
        Me.LabelDateEditValidFrom.Text = "Validity Start:"
        Me.LabelDateEditValidFrom.Name = "LabelDateEditValidFrom"
        Me.DateEditValidFrom.Location = New System.Drawing.Point(632, 432)
        Me.DateEditValidFrom.Size = New System.Drawing.Size(290, 24)
        Me.DateEditValidFrom.Name = "DateEditValidFrom"
        Me.DateEditValidFrom.TabIndex = 33
        '
        'DateEditValidTo
        '
        Me.LabelDateEditValidTo.Location = New System.Drawing.Point(482, 468)
        Me.LabelDateEditValidTo.Size = New System.Drawing.Size(140, 18)
        Me.LabelDateEditValidTo.Text = "Validity End:"
        Me.LabelDateEditValidTo.Name = "LabelDateEditValidTo"
        Me.DateEditValidTo.Location = New System.Drawing.Point(632, 464)
        Me.DateEditValidTo.Size = New System.Drawing.Size(290, 24)
        Me.DateEditValidTo.Name = "DateEditValidTo"
        Me.DateEditValidTo.TabIndex = 34
        '
        'DateEditLeaving
        '
        Me.LabelDateEditLeaving.Location = New System.Drawing.Point(482, 500)
        Me.LabelDateEditLeaving.Size = New System.Drawing.Size(140, 18)
        Me.LabelDateEditLeaving.Text = "Leaving Date:"
        Me.LabelDateEditLeaving.Name = "LabelDateEditLeaving"
        Me.DateEditLeaving.Location = New System.Drawing.Point(632, 496)
        Me.DateEditLeaving.Size = New System.Drawing.Size(290, 24)
        Me.DateEditLeaving.Name = "DateEditLeaving"
        Me.DateEditLeaving.TabIndex = 35
        '
        'TextEditLeavingReason
        '
        Me.LabelTextEditLeavingReason.Location = New System.Drawing.Point(482, 532)
        Me.LabelTextEditLeavingReason.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditLeavingReason.Text = "Leaving Reason:"
        Me.LabelTextEditLeavingReason.Name = "LabelTextEditLeavingReason"
        Me.TextEditLeavingReason.Location = New System.Drawing.Point(632, 528)
        Me.TextEditLeavingReason.Size = New System.Drawing.Size(290, 24)
        Me.TextEditLeavingReason.Properties.MaxLength = 35
        Me.TextEditLeavingReason.Name = "TextEditLeavingReason"
        Me.TextEditLeavingReason.TabIndex = 36
        '
        'SimpleButtonFinger
        '
        Me.SimpleButtonFinger.Location = New System.Drawing.Point(632, 560)
        Me.SimpleButtonFinger.Size = New System.Drawing.Size(290, 26)
        Me.SimpleButtonFinger.Text = "Copy Finger Template To Devices"
        Me.SimpleButtonFinger.Name = "SimpleButtonFinger"
        Me.SimpleButtonFinger.TabIndex = 37
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Location = New System.Drawing.Point(722, 636)
        Me.SimpleButtonSave.Size = New System.Drawing.Size(100, 30)
        Me.SimpleButtonSave.Text = "Save"
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.TabIndex = 38
        '
        'SimpleButtonClose
        '
        Me.SimpleButtonClose.Location = New System.Drawing.Point(832, 636)
        Me.SimpleButtonClose.Size = New System.Drawing.Size(100, 30)
        Me.SimpleButtonClose.Text = "Close"
        Me.SimpleButtonClose.Name = "SimpleButtonClose"
        Me.SimpleButtonClose.TabIndex = 39
        '
        'XtraEmployeeEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(952, 681)
        Me.Controls.Add(Me.LabelTextEditPaycode)
        Me.Controls.Add(Me.TextEditPaycode)
        Me.Controls.Add(Me.LabelTextEditCard)
        Me.Controls.Add(Me.TextEditCard)
        Me.Controls.Add(Me.LabelTextEditName)
        Me.Controls.Add(Me.TextEditName)
        Me.Controls.Add(Me.LabelTextEditGuardian)
        Me.Controls.Add(Me.TextEditGuardian)
        Me.Controls.Add(Me.LabelLookUpEditComp)
        Me.Controls.Add(Me.LookUpEditComp)
        Me.Controls.Add(Me.LabelLookUpEditLoc)
        Me.Controls.Add(Me.LookUpEditLoc)
        Me.Controls.Add(Me.LabelLookUpEditDept)
        Me.Controls.Add(Me.LookUpEditDept)
        Me.Controls.Add(Me.LabelLookUpEditCat)
        Me.Controls.Add(Me.LookUpEditCat)
        Me.Controls.Add(Me.LabelLookUpEditGrade)
        Me.Controls.Add(Me.LookUpEditGrade)
        Me.Controls.Add(Me.LabelLookUpEditGroup)
        Me.Controls.Add(Me.LookUpEditGroup)
        Me.Controls.Add(Me.LabelTextEditDesig)
        Me.Controls.Add(Me.TextEditDesig)
        Me.Controls.Add(Me.LabelDateEditJoin)
        Me.Controls.Add(Me.DateEditJoin)
        Me.Controls.Add(Me.LabelDateEditBirth)
        Me.Controls.Add(Me.DateEditBirth)
        Me.Controls.Add(Me.LabelComboBoxEditSex)
        Me.Controls.Add(Me.ComboBoxEditSex)
        Me.Controls.Add(Me.LabelTextEditMachineCard)
        Me.Controls.Add(Me.TextEditMachineCard)
        Me.Controls.Add(Me.CheckEditActive)
        Me.Controls.Add(Me.CheckEditMarried)
        Me.Controls.Add(Me.LabelTextEditBlood)
        Me.Controls.Add(Me.TextEditBlood)
        Me.Controls.Add(Me.LabelTextEditQualification)
        Me.Controls.Add(Me.TextEditQualification)
        Me.Controls.Add(Me.LabelTextEditExperience)
        Me.Controls.Add(Me.TextEditExperience)
        Me.Controls.Add(Me.LabelTextEditAddress1)
        Me.Controls.Add(Me.TextEditAddress1)
        Me.Controls.Add(Me.LabelTextEditPin)
        Me.Controls.Add(Me.TextEditPin)
        Me.Controls.Add(Me.LabelTextEditMobile)
        Me.Controls.Add(Me.TextEditMobile)
        Me.Controls.Add(Me.LabelTextEditEmail)
        Me.Controls.Add(Me.TextEditEmail)
        Me.Controls.Add(Me.LabelTextEditAddress2)
        Me.Controls.Add(Me.TextEditAddress2)
        Me.Controls.Add(Me.LabelTextEditUID)
        Me.Controls.Add(Me.TextEditUID)
        Me.Controls.Add(Me.LabelTextEditPAN)
        Me.Controls.Add(Me.TextEditPAN)
        Me.Controls.Add(Me.LabelLookUpEditBank)
        Me.Controls.Add(Me.LookUpEditBank)
        Me.Controls.Add(Me.LabelTextEditBankAcc)
        Me.Controls.Add(Me.TextEditBankAcc)
        Me.Controls.Add(Me.LabelTextEditPFNo)
        Me.Controls.Add(Me.TextEditPFNo)
        Me.Controls.Add(Me.LabelTextEditESINo)
        Me.Controls.Add(Me.TextEditESINo)
        Me.Controls.Add(Me.LabelLookUpEditDisp)
        Me.Controls.Add(Me.LookUpEditDisp)
        Me.Controls.Add(Me.LabelDateEditValidFrom)
        Me.Controls.Add(Me.DateEditValidFrom)
        Me.Controls.Add(Me.LabelDateEditValidTo)
        Me.Controls.Add(Me.DateEditValidTo)
        Me.Controls.Add(Me.LabelDateEditLeaving)
        Me.Controls.Add(Me.DateEditLeaving)
        Me.Controls.Add(Me.LabelTextEditLeavingReason)
        Me.Controls.Add(Me.TextEditLeavingReason)
        Me.Controls.Add(Me.SimpleButtonFinger)
        Me.Controls.Add(Me.SimpleButtonSave)
        Me.Controls.Add(Me.SimpleButtonClose)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraEmployeeEdit"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelTextEditPaycode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditPaycode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditCard As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditCard As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditGuardian As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditGuardian As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelLookUpEditComp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditComp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelLookUpEditLoc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditLoc As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelLookUpEditDept As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditDept As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelLookUpEditCat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditCat As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelLookUpEditGrade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditGrade As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelLookUpEditGroup As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditGroup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelTextEditDesig As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditDesig As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelDateEditJoin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditJoin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelDateEditBirth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditBirth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelComboBoxEditSex As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditSex As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelTextEditMachineCard As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditMachineCard As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckEditActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditMarried As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelTextEditBlood As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditBlood As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditQualification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditQualification As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditExperience As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditExperience As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditAddress1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditAddress1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditPin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditPin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditMobile As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditMobile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditAddress2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditAddress2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditUID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditUID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditPAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditPAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelLookUpEditBank As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditBank As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelTextEditBankAcc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditBankAcc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditPFNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditPFNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditESINo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditESINo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelLookUpEditDisp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditDisp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelDateEditValidFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditValidFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelDateEditValidTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditValidTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelDateEditLeaving As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditLeaving As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelTextEditLeavingReason As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditLeavingReason As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButtonFinger As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonClose As DevExpress.XtraEditors.SimpleButton
End Class
