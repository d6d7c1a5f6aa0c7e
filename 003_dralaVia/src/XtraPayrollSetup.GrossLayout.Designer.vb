Partial Class XtraPayrollSetup
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraPayrollSetup))
        Me.CheckEditAllowReE10.Properties.ValueGrayed = CType("0", Object)
        Me.CheckEditAllowReE10.Properties.ValueUnchecked = CType("0", Object)
        Me.CheckEditAllowReE10.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowReE10.TabIndex = 107
        '
        'CheckEditAllowReE8
        '
        Me.CheckEditAllowReE8.Location = New System.Drawing.Point(14, 262)
        Me.CheckEditAllowReE8.Name = "CheckEditAllowReE8"
        Me.CheckEditAllowReE8.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowReE8.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowReE8.Properties.Caption = "Earning-08"
        Me.CheckEditAllowReE8.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowReE8.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowReE8.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowReE8.Properties.ValueChecked = CType("1", Object)
        Me.CheckEditAllowReE8.Properties.ValueGrayed = CType("0", Object)
        Me.CheckEditAllowReE8.Properties.ValueUnchecked = CType("0", Object)
        Me.CheckEditAllowReE8.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowReE8.TabIndex = 105
        '
        'CheckEditAllowReE6
        '
        Me.CheckEditAllowReE6.Location = New System.Drawing.Point(14, 212)
        Me.CheckEditAllowReE6.Name = "CheckEditAllowReE6"
        Me.CheckEditAllowReE6.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowReE6.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowReE6.Properties.Caption = "Earning-06"
        Me.CheckEditAllowReE6.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowReE6.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowReE6.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowReE6.Properties.ValueChecked = CType("1", Object)
        Me.CheckEditAllowReE6.Properties.ValueGrayed = CType("0", Object)
        Me.CheckEditAllowReE6.Properties.ValueUnchecked = CType("0", Object)
        Me.CheckEditAllowReE6.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowReE6.TabIndex = 103
        '
        'CheckEditAllowReE4
        '
        Me.CheckEditAllowReE4.Location = New System.Drawing.Point(14, 162)
        Me.CheckEditAllowReE4.Name = "CheckEditAllowReE4"
        Me.CheckEditAllowReE4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowReE4.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowReE4.Properties.Caption = "Earning-04"
        Me.CheckEditAllowReE4.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowReE4.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowReE4.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowReE4.Properties.ValueChecked = CType("1", Object)
        Me.CheckEditAllowReE4.Properties.ValueGrayed = CType("0", Object)
        Me.CheckEditAllowReE4.Properties.ValueUnchecked = CType("0", Object)
        Me.CheckEditAllowReE4.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowReE4.TabIndex = 101
        '
        'CheckEditAllowReE2
        '
        Me.CheckEditAllowReE2.Location = New System.Drawing.Point(14, 112)
        Me.CheckEditAllowReE2.Name = "CheckEditAllowReE2"
        Me.CheckEditAllowReE2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowReE2.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowReE2.Properties.Caption = "Earning-02"
        Me.CheckEditAllowReE2.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowReE2.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowReE2.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowReE2.Properties.ValueChecked = CType("1", Object)
        Me.CheckEditAllowReE2.Properties.ValueGrayed = CType("0", Object)
        Me.CheckEditAllowReE2.Properties.ValueUnchecked = CType("0", Object)
        Me.CheckEditAllowReE2.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowReE2.TabIndex = 99
        '
        'CheckEditAllowReE9
        '
        Me.CheckEditAllowReE9.Location = New System.Drawing.Point(14, 287)
        Me.CheckEditAllowReE9.Name = "CheckEditAllowReE9"
        Me.CheckEditAllowReE9.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowReE9.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowReE9.Properties.Caption = "Earning-09"
        Me.CheckEditAllowReE9.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowReE9.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowReE9.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowReE9.Properties.ValueChecked = CType("1", Object)
        Me.CheckEditAllowReE9.Properties.ValueGrayed = CType("0", Object)
        Me.CheckEditAllowReE9.Properties.ValueUnchecked = CType("0", Object)
        Me.CheckEditAllowReE9.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowReE9.TabIndex = 106
        '
        'CheckEditAllowReE7
        '
        Me.CheckEditAllowReE7.Location = New System.Drawing.Point(14, 237)
        Me.CheckEditAllowReE7.Name = "CheckEditAllowReE7"
        Me.CheckEditAllowReE7.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowReE7.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowReE7.Properties.Caption = "Earning-07"
        Me.CheckEditAllowReE7.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowReE7.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowReE7.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowReE7.Properties.ValueChecked = CType("1", Object)
        Me.CheckEditAllowReE7.Properties.ValueGrayed = CType("0", Object)
        Me.CheckEditAllowReE7.Properties.ValueUnchecked = CType("0", Object)
        Me.CheckEditAllowReE7.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowReE7.TabIndex = 104
        '
        'CheckEditAllowReE5
        '
        Me.CheckEditAllowReE5.Location = New System.Drawing.Point(14, 187)
        Me.CheckEditAllowReE5.Name = "CheckEditAllowReE5"
        Me.CheckEditAllowReE5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowReE5.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowReE5.Properties.Caption = "Earning-05"
        Me.CheckEditAllowReE5.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowReE5.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowReE5.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowReE5.Properties.ValueChecked = CType("1", Object)
        Me.CheckEditAllowReE5.Properties.ValueGrayed = CType("0", Object)
        Me.CheckEditAllowReE5.Properties.ValueUnchecked = CType("0", Object)
        Me.CheckEditAllowReE5.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowReE5.TabIndex = 102
        '
        'CheckEditAllowReE3
        '
        Me.CheckEditAllowReE3.Location = New System.Drawing.Point(14, 137)
        Me.CheckEditAllowReE3.Name = "CheckEditAllowReE3"
        Me.CheckEditAllowReE3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowReE3.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowReE3.Properties.Caption = "Earning-03"
        Me.CheckEditAllowReE3.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowReE3.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowReE3.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowReE3.Properties.ValueChecked = CType("1", Object)
        Me.CheckEditAllowReE3.Properties.ValueGrayed = CType("0", Object)
        Me.CheckEditAllowReE3.Properties.ValueUnchecked = CType("0", Object)
        Me.CheckEditAllowReE3.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowReE3.TabIndex = 100
        '
        'CheckEditAllowReE1
        '
        Me.CheckEditAllowReE1.Location = New System.Drawing.Point(14, 87)
        Me.CheckEditAllowReE1.Name = "CheckEditAllowReE1"
        Me.CheckEditAllowReE1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowReE1.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowReE1.Properties.Caption = "Earning-01"
        Me.CheckEditAllowReE1.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowReE1.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowReE1.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowReE1.Properties.ValueChecked = CType("1", Object)
        Me.CheckEditAllowReE1.Properties.ValueGrayed = CType("0", Object)
        Me.CheckEditAllowReE1.Properties.ValueUnchecked = CType("0", Object)
        Me.CheckEditAllowReE1.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowReE1.TabIndex = 98
        '
        'CheckEditAllowReMedical
        '
        Me.CheckEditAllowReMedical.Location = New System.Drawing.Point(14, 62)
        Me.CheckEditAllowReMedical.Name = "CheckEditAllowReMedical"
        Me.CheckEditAllowReMedical.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowReMedical.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowReMedical.Properties.Caption = "Medical"
        Me.CheckEditAllowReMedical.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowReMedical.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowReMedical.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowReMedical.Properties.ValueChecked = CType("1", Object)
        Me.CheckEditAllowReMedical.Properties.ValueGrayed = CType("0", Object)
        Me.CheckEditAllowReMedical.Properties.ValueUnchecked = CType("0", Object)
        Me.CheckEditAllowReMedical.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowReMedical.TabIndex = 85
        '
        'CheckEditAllowReConveyance
        '
        Me.CheckEditAllowReConveyance.Location = New System.Drawing.Point(14, 37)
        Me.CheckEditAllowReConveyance.Name = "CheckEditAllowReConveyance"
        Me.CheckEditAllowReConveyance.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowReConveyance.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowReConveyance.Properties.Caption = "Conveyance"
        Me.CheckEditAllowReConveyance.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowReConveyance.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowReConveyance.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowReConveyance.Properties.ValueChecked = CType("1", Object)
        Me.CheckEditAllowReConveyance.Properties.ValueGrayed = CType("0", Object)
        Me.CheckEditAllowReConveyance.Properties.ValueUnchecked = CType("0", Object)
        Me.CheckEditAllowReConveyance.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowReConveyance.TabIndex = 84
        '
        'GroupControl3
        '
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GroupControl3.AppearanceCaption.ForeColor = System.Drawing.Color.Blue
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl3.Controls.Add(Me.CheckEditAllowGratuity)
        Me.GroupControl3.Controls.Add(Me.CheckEditAllowBonus)
        Me.GroupControl3.Controls.Add(Me.CheckEditAllowVPF)
        Me.GroupControl3.Controls.Add(Me.CheckEditAllowESI)
        Me.GroupControl3.Controls.Add(Me.CheckEditAllowPF)
        Me.GroupControl3.Controls.Add(Me.CheckEditAllowProfTax)
        Me.GroupControl3.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(145, 498)
        Me.GroupControl3.TabIndex = 0
        Me.GroupControl3.Text = "General"
        '
        'CheckEditAllowGratuity
        '
        Me.CheckEditAllowGratuity.EditValue = "N"
        Me.CheckEditAllowGratuity.Location = New System.Drawing.Point(14, 162)
        Me.CheckEditAllowGratuity.Name = "CheckEditAllowGratuity"
        Me.CheckEditAllowGratuity.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowGratuity.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowGratuity.Properties.Caption = "Gratuity"
        Me.CheckEditAllowGratuity.Properties.DisplayValueChecked = "Y"
        Me.CheckEditAllowGratuity.Properties.DisplayValueGrayed = "N"
        Me.CheckEditAllowGratuity.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditAllowGratuity.Properties.ValueChecked = CType("Y", Object)
        Me.CheckEditAllowGratuity.Properties.ValueGrayed = CType("N", Object)
        Me.CheckEditAllowGratuity.Properties.ValueUnchecked = CType("N", Object)
        Me.CheckEditAllowGratuity.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowGratuity.TabIndex = 89
        '
        'CheckEditAllowBonus
        '
        Me.CheckEditAllowBonus.EditValue = "N"
        Me.CheckEditAllowBonus.Location = New System.Drawing.Point(14, 137)
        Me.CheckEditAllowBonus.Name = "CheckEditAllowBonus"
        Me.CheckEditAllowBonus.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowBonus.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowBonus.Properties.Caption = "Bonus"
        Me.CheckEditAllowBonus.Properties.DisplayValueChecked = "Y"
        Me.CheckEditAllowBonus.Properties.DisplayValueGrayed = "N"
        Me.CheckEditAllowBonus.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditAllowBonus.Properties.ValueChecked = CType("Y", Object)
        Me.CheckEditAllowBonus.Properties.ValueGrayed = CType("N", Object)
        Me.CheckEditAllowBonus.Properties.ValueUnchecked = CType("N", Object)
        Me.CheckEditAllowBonus.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowBonus.TabIndex = 88
        '
        'CheckEditAllowVPF
        '
        Me.CheckEditAllowVPF.EditValue = "N"
        Me.CheckEditAllowVPF.Location = New System.Drawing.Point(14, 112)
        Me.CheckEditAllowVPF.Name = "CheckEditAllowVPF"
        Me.CheckEditAllowVPF.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowVPF.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowVPF.Properties.Caption = "VPF"
        Me.CheckEditAllowVPF.Properties.DisplayValueChecked = "Y"
        Me.CheckEditAllowVPF.Properties.DisplayValueGrayed = "N"
        Me.CheckEditAllowVPF.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditAllowVPF.Properties.ValueChecked = CType("Y", Object)
        Me.CheckEditAllowVPF.Properties.ValueGrayed = CType("N", Object)
        Me.CheckEditAllowVPF.Properties.ValueUnchecked = CType("N", Object)
        Me.CheckEditAllowVPF.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowVPF.TabIndex = 87
        '
        'CheckEditAllowESI
        '
        Me.CheckEditAllowESI.EditValue = "N"
        Me.CheckEditAllowESI.Location = New System.Drawing.Point(14, 87)
        Me.CheckEditAllowESI.Name = "CheckEditAllowESI"
        Me.CheckEditAllowESI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowESI.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowESI.Properties.Caption = "ESI"
        Me.CheckEditAllowESI.Properties.DisplayValueChecked = "Y"
        Me.CheckEditAllowESI.Properties.DisplayValueGrayed = "N"
        Me.CheckEditAllowESI.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditAllowESI.Properties.ValueChecked = CType("Y", Object)
        Me.CheckEditAllowESI.Properties.ValueGrayed = CType("N", Object)
        Me.CheckEditAllowESI.Properties.ValueUnchecked = CType("N", Object)
        Me.CheckEditAllowESI.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowESI.TabIndex = 86
        '
        'CheckEditAllowPF
        '
        Me.CheckEditAllowPF.EditValue = "N"
        Me.CheckEditAllowPF.Location = New System.Drawing.Point(14, 62)
        Me.CheckEditAllowPF.Name = "CheckEditAllowPF"
        Me.CheckEditAllowPF.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowPF.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowPF.Properties.Caption = "PF"
        Me.CheckEditAllowPF.Properties.DisplayValueChecked = "Y"
        Me.CheckEditAllowPF.Properties.DisplayValueGrayed = "N"
        Me.CheckEditAllowPF.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditAllowPF.Properties.ValueChecked = CType("Y", Object)
        Me.CheckEditAllowPF.Properties.ValueGrayed = CType("N", Object)
        Me.CheckEditAllowPF.Properties.ValueUnchecked = CType("N", Object)
        Me.CheckEditAllowPF.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowPF.TabIndex = 85
        '
        'CheckEditAllowProfTax
        '
        Me.CheckEditAllowProfTax.EditValue = "N"
        Me.CheckEditAllowProfTax.Location = New System.Drawing.Point(14, 37)
        Me.CheckEditAllowProfTax.Name = "CheckEditAllowProfTax"
        Me.CheckEditAllowProfTax.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowProfTax.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowProfTax.Properties.Caption = "Prof. Tax"
        Me.CheckEditAllowProfTax.Properties.DisplayValueChecked = "Y"
        Me.CheckEditAllowProfTax.Properties.DisplayValueGrayed = "N"
        Me.CheckEditAllowProfTax.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditAllowProfTax.Properties.ValueChecked = CType("Y", Object)
        Me.CheckEditAllowProfTax.Properties.ValueGrayed = CType("N", Object)
        Me.CheckEditAllowProfTax.Properties.ValueUnchecked = CType("N", Object)
        Me.CheckEditAllowProfTax.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowProfTax.TabIndex = 84
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.Controls.Add(Me.TextEditGrossEar10)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl34)
        Me.XtraTabPage6.Controls.Add(Me.TextEditGrossEar09)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl35)
        Me.XtraTabPage6.Controls.Add(Me.TextEditGrossEar08)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl32)
        Me.XtraTabPage6.Controls.Add(Me.TextEditGrossEar07)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl33)
        Me.XtraTabPage6.Controls.Add(Me.TextEditGrossEar06)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl31)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl24)
        Me.XtraTabPage6.Controls.Add(Me.TextEditGrossEar05)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl25)
        Me.XtraTabPage6.Controls.Add(Me.TextEditGrossEar04)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl26)
        Me.XtraTabPage6.Controls.Add(Me.TextEditGrossEar03)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl27)
        Me.XtraTabPage6.Controls.Add(Me.TextEditGrossEar02)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl28)
        Me.XtraTabPage6.Controls.Add(Me.TextEditGrossEar01)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl29)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl30)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl23)
        Me.XtraTabPage6.Controls.Add(Me.TextEditGrossMed)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl22)
        Me.XtraTabPage6.Controls.Add(Me.TextEditGrossConv)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl21)
        Me.XtraTabPage6.Controls.Add(Me.TextEditGrossHRA)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl20)
        Me.XtraTabPage6.Controls.Add(Me.TextEditGrossDA)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl19)
        Me.XtraTabPage6.Controls.Add(Me.TextEditGrossBasic)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl18)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl17)
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.Size = New System.Drawing.Size(1028, 504)
        Me.XtraTabPage6.Text = "Gross Setup"
        '
        'TextEditGrossEar10
        '
        Me.TextEditGrossEar10.Location = New System.Drawing.Point(414, 394)
        Me.TextEditGrossEar10.Name = "TextEditGrossEar10"
        Me.TextEditGrossEar10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGrossEar10.Properties.Appearance.Options.UseFont = True
        Me.TextEditGrossEar10.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditGrossEar10.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditGrossEar10.Properties.MaxLength = 3
        Me.TextEditGrossEar10.Size = New System.Drawing.Size(72, 20)
        Me.TextEditGrossEar10.TabIndex = 33
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.Location = New System.Drawing.Point(322, 397)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(58, 14)
        Me.LabelControl34.TabIndex = 32
        Me.LabelControl34.Text = "Earning-10"
        '
        'TextEditGrossEar09
        '
        Me.TextEditGrossEar09.Location = New System.Drawing.Point(414, 368)
        Me.TextEditGrossEar09.Name = "TextEditGrossEar09"
        Me.TextEditGrossEar09.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGrossEar09.Properties.Appearance.Options.UseFont = True
        Me.TextEditGrossEar09.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditGrossEar09.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditGrossEar09.Properties.MaxLength = 3
        Me.TextEditGrossEar09.Size = New System.Drawing.Size(72, 20)
        Me.TextEditGrossEar09.TabIndex = 31
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.Location = New System.Drawing.Point(322, 371)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(58, 14)
        Me.LabelControl35.TabIndex = 30
        Me.LabelControl35.Text = "Earning-09"
        '
        'TextEditGrossEar08
        '
        Me.TextEditGrossEar08.Location = New System.Drawing.Point(414, 309)
        Me.TextEditGrossEar08.Name = "TextEditGrossEar08"
        Me.TextEditGrossEar08.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGrossEar08.Properties.Appearance.Options.UseFont = True
        Me.TextEditGrossEar08.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditGrossEar08.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditGrossEar08.Properties.MaxLength = 3
        Me.TextEditGrossEar08.Size = New System.Drawing.Size(72, 20)
        Me.TextEditGrossEar08.TabIndex = 29
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Location = New System.Drawing.Point(322, 312)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(58, 14)
        Me.LabelControl32.TabIndex = 28
        Me.LabelControl32.Text = "Earning-08"
        '
        'TextEditGrossEar07
        '
        Me.TextEditGrossEar07.Location = New System.Drawing.Point(414, 283)
        Me.TextEditGrossEar07.Name = "TextEditGrossEar07"
        Me.TextEditGrossEar07.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGrossEar07.Properties.Appearance.Options.UseFont = True
        Me.TextEditGrossEar07.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditGrossEar07.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditGrossEar07.Properties.MaxLength = 3
        Me.TextEditGrossEar07.Size = New System.Drawing.Size(72, 20)
        Me.TextEditGrossEar07.TabIndex = 27
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.Location = New System.Drawing.Point(322, 286)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(58, 14)
        Me.LabelControl33.TabIndex = 26
        Me.LabelControl33.Text = "Earning-07"
        '
        'TextEditGrossEar06
        '
        Me.TextEditGrossEar06.Location = New System.Drawing.Point(414, 231)
        Me.TextEditGrossEar06.Name = "TextEditGrossEar06"
        Me.TextEditGrossEar06.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGrossEar06.Properties.Appearance.Options.UseFont = True
        Me.TextEditGrossEar06.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditGrossEar06.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditGrossEar06.Properties.MaxLength = 3
        Me.TextEditGrossEar06.Size = New System.Drawing.Size(72, 20)
        Me.TextEditGrossEar06.TabIndex = 25
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.Location = New System.Drawing.Point(322, 234)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(58, 14)
        Me.LabelControl31.TabIndex = 24
        Me.LabelControl31.Text = "Earning-06"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(414, 22)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(69, 14)
        Me.LabelControl24.TabIndex = 23
        Me.LabelControl24.Text = "Percentage"
        '
        'TextEditGrossEar05
        '
        Me.TextEditGrossEar05.Location = New System.Drawing.Point(414, 205)
        Me.TextEditGrossEar05.Name = "TextEditGrossEar05"
        Me.TextEditGrossEar05.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGrossEar05.Properties.Appearance.Options.UseFont = True
        Me.TextEditGrossEar05.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditGrossEar05.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditGrossEar05.Properties.MaxLength = 3
        Me.TextEditGrossEar05.Size = New System.Drawing.Size(72, 20)
        Me.TextEditGrossEar05.TabIndex = 22
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(322, 208)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(58, 14)
        Me.LabelControl25.TabIndex = 21
        Me.LabelControl25.Text = "Earning-05"
        '
        'TextEditGrossEar04
        '
        Me.TextEditGrossEar04.Location = New System.Drawing.Point(414, 156)
        Me.TextEditGrossEar04.Name = "TextEditGrossEar04"
        Me.TextEditGrossEar04.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGrossEar04.Properties.Appearance.Options.UseFont = True
        Me.TextEditGrossEar04.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditGrossEar04.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditGrossEar04.Properties.MaxLength = 3
        Me.TextEditGrossEar04.Size = New System.Drawing.Size(72, 20)
        Me.TextEditGrossEar04.TabIndex = 20
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Location = New System.Drawing.Point(322, 159)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(58, 14)
        Me.LabelControl26.TabIndex = 19
        Me.LabelControl26.Text = "Earning-04"
        '
        'TextEditGrossEar03
        '
        Me.TextEditGrossEar03.Location = New System.Drawing.Point(414, 130)
        Me.TextEditGrossEar03.Name = "TextEditGrossEar03"
        Me.TextEditGrossEar03.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGrossEar03.Properties.Appearance.Options.UseFont = True
        Me.TextEditGrossEar03.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditGrossEar03.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditGrossEar03.Properties.MaxLength = 3
        Me.TextEditGrossEar03.Size = New System.Drawing.Size(72, 20)
        Me.TextEditGrossEar03.TabIndex = 18
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Location = New System.Drawing.Point(322, 133)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(58, 14)
        Me.LabelControl27.TabIndex = 17
        Me.LabelControl27.Text = "Earning-03"
        '
        'TextEditGrossEar02
        '
        Me.TextEditGrossEar02.Location = New System.Drawing.Point(414, 78)
        Me.TextEditGrossEar02.Name = "TextEditGrossEar02"
        Me.TextEditGrossEar02.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGrossEar02.Properties.Appearance.Options.UseFont = True
        Me.TextEditGrossEar02.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditGrossEar02.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditGrossEar02.Properties.MaxLength = 3
        Me.TextEditGrossEar02.Size = New System.Drawing.Size(72, 20)
        Me.TextEditGrossEar02.TabIndex = 16
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Location = New System.Drawing.Point(322, 81)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(58, 14)
        Me.LabelControl28.TabIndex = 15
        Me.LabelControl28.Text = "Earning-02"
        '
        'TextEditGrossEar01
        '
        Me.TextEditGrossEar01.Location = New System.Drawing.Point(414, 52)
        Me.TextEditGrossEar01.Name = "TextEditGrossEar01"
        Me.TextEditGrossEar01.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGrossEar01.Properties.Appearance.Options.UseFont = True
        Me.TextEditGrossEar01.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditGrossEar01.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditGrossEar01.Properties.MaxLength = 3
        Me.TextEditGrossEar01.Size = New System.Drawing.Size(72, 20)
        Me.TextEditGrossEar01.TabIndex = 14
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Location = New System.Drawing.Point(322, 55)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(58, 14)
        Me.LabelControl29.TabIndex = 13
        Me.LabelControl29.Text = "Earning-01"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Location = New System.Drawing.Point(332, 22)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(31, 14)
        Me.LabelControl30.TabIndex = 12
        Me.LabelControl30.Text = "Head"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(115, 22)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(69, 14)
        Me.LabelControl23.TabIndex = 11
        Me.LabelControl23.Text = "Percentage"
        '
        'TextEditGrossMed
        '
        Me.TextEditGrossMed.Location = New System.Drawing.Point(115, 156)
        Me.TextEditGrossMed.Name = "TextEditGrossMed"
        Me.TextEditGrossMed.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGrossMed.Properties.Appearance.Options.UseFont = True
        Me.TextEditGrossMed.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditGrossMed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditGrossMed.Properties.MaxLength = 3
        Me.TextEditGrossMed.Size = New System.Drawing.Size(72, 20)
        Me.TextEditGrossMed.TabIndex = 10
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(23, 159)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(39, 14)
        Me.LabelControl22.TabIndex = 9
        Me.LabelControl22.Text = "Medical"
        '
        'TextEditGrossConv
        '
        Me.TextEditGrossConv.Location = New System.Drawing.Point(115, 130)
        Me.TextEditGrossConv.Name = "TextEditGrossConv"
        Me.TextEditGrossConv.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGrossConv.Properties.Appearance.Options.UseFont = True
        Me.TextEditGrossConv.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditGrossConv.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditGrossConv.Properties.MaxLength = 3
        Me.TextEditGrossConv.Size = New System.Drawing.Size(72, 20)
        Me.TextEditGrossConv.TabIndex = 8
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(23, 133)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(66, 14)
        Me.LabelControl21.TabIndex = 7
        Me.LabelControl21.Text = "Conveyance"
        '
        'TextEditGrossHRA
        '
        Me.TextEditGrossHRA.Location = New System.Drawing.Point(115, 104)
        Me.TextEditGrossHRA.Name = "TextEditGrossHRA"
        Me.TextEditGrossHRA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGrossHRA.Properties.Appearance.Options.UseFont = True
        Me.TextEditGrossHRA.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditGrossHRA.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditGrossHRA.Properties.MaxLength = 3
        Me.TextEditGrossHRA.Size = New System.Drawing.Size(72, 20)
        Me.TextEditGrossHRA.TabIndex = 6
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(23, 107)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(23, 14)
        Me.LabelControl20.TabIndex = 5
        Me.LabelControl20.Text = "HRA"
        '
        'TextEditGrossDA
        '
        Me.TextEditGrossDA.Location = New System.Drawing.Point(115, 78)
        Me.TextEditGrossDA.Name = "TextEditGrossDA"
        Me.TextEditGrossDA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGrossDA.Properties.Appearance.Options.UseFont = True
        Me.TextEditGrossDA.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditGrossDA.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditGrossDA.Properties.MaxLength = 3
        Me.TextEditGrossDA.Size = New System.Drawing.Size(72, 20)
        Me.TextEditGrossDA.TabIndex = 4
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(23, 81)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(16, 14)
        Me.LabelControl19.TabIndex = 3
        Me.LabelControl19.Text = "DA"
        '
        'TextEditGrossBasic
        '
        Me.TextEditGrossBasic.Location = New System.Drawing.Point(115, 52)
        Me.TextEditGrossBasic.Name = "TextEditGrossBasic"
        Me.TextEditGrossBasic.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGrossBasic.Properties.Appearance.Options.UseFont = True
        Me.TextEditGrossBasic.Properties.Mask.EditMask = "[0-9]*"
        Me.TextEditGrossBasic.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditGrossBasic.Properties.MaxLength = 3
        Me.TextEditGrossBasic.Size = New System.Drawing.Size(72, 20)
        Me.TextEditGrossBasic.TabIndex = 2
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(23, 55)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(26, 14)
        Me.LabelControl18.TabIndex = 1
        Me.LabelControl18.Text = "Basic"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(23, 22)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(31, 14)
        Me.LabelControl17.TabIndex = 0
        Me.LabelControl17.Text = "Head"
        '
        'SidePanel1
        '
        Me.SidePanel1.Controls.Add(Me.SimpleButtonSave)
        Me.SidePanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SidePanel1.Location = New System.Drawing.Point(0, 534)
        Me.SidePanel1.Name = "SidePanel1"
        Me.SidePanel1.Size = New System.Drawing.Size(1036, 34)
        Me.SidePanel1.TabIndex = 1
        Me.SidePanel1.Text = "SidePanel1"
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.SimpleButtonSave.Appearance.Options.UseFont = True
        Me.SimpleButtonSave.Location = New System.Drawing.Point(6, 6)
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButtonSave.TabIndex = 0
        Me.SimpleButtonSave.Text = "Save"
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEdit1.EditValue = resources.GetString("MemoEdit1.EditValue")
        Me.MemoEdit1.Location = New System.Drawing.Point(0, 0)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit1.Properties.MaxLength = 100000
        Me.MemoEdit1.Properties.ReadOnly = True
        Me.MemoEdit1.Size = New System.Drawing.Size(101, 568)
        Me.MemoEdit1.TabIndex = 1
        '
        'PAY_FORMULATableAdapter
        '
        Me.PAY_FORMULATableAdapter.ClearBeforeFill = True
        '
        'PaY_FORMULA1TableAdapter1
        '
        Me.PaY_FORMULA1TableAdapter1.ClearBeforeFill = True
        '
        'TblLeaveMasterTableAdapter
        '
        Me.TblLeaveMasterTableAdapter.ClearBeforeFill = True
        '
        'TblLeaveMaster1TableAdapter1
        '
        Me.TblLeaveMaster1TableAdapter1.ClearBeforeFill = True
        '
        'XtraPayrollSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraPayrollSetup"
        Me.Size = New System.Drawing.Size(1145, 568)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.PictureEdit21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRndD11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRndD10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRndD9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRndD8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRndD7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRndD6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRndD5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRndD4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRndD3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRndD2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRndD1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditTDSE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEditFormulaD11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PAYFORMULABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CYNOTRADataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRate10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDescp10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRate9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDescp9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRate8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDescp8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRate7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDescp7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRate6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDescp6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRate5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDescp5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRate4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDescp4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRate3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDescp3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDescp2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDescp1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEditFormulaD10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEditFormulaD9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEditFormulaD8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEditFormulaD7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEditFormulaD6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEditFormulaD5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEditFormulaD4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEditFormulaD3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
