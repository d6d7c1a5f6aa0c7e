Partial Class XtraPayrollSetup
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim GridLevelNode7 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.CheckEditESIE2.Location = New System.Drawing.Point(623, 157)
        Me.CheckEditESIE2.Name = "CheckEditESIE2"
        Me.CheckEditESIE2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIE2.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIE2.Properties.Caption = "Earning-02"
        Me.CheckEditESIE2.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIE2.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIE2.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIE2.Properties.ValueChecked = "1"
        Me.CheckEditESIE2.Properties.ValueGrayed = "0"
        Me.CheckEditESIE2.Properties.ValueUnchecked = "0"
        Me.CheckEditESIE2.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIE2.TabIndex = 113
        '
        'CheckEditESIE9
        '
        Me.CheckEditESIE9.Location = New System.Drawing.Point(508, 257)
        Me.CheckEditESIE9.Name = "CheckEditESIE9"
        Me.CheckEditESIE9.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIE9.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIE9.Properties.Caption = "Earning-09"
        Me.CheckEditESIE9.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIE9.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIE9.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIE9.Properties.ValueChecked = "1"
        Me.CheckEditESIE9.Properties.ValueGrayed = "0"
        Me.CheckEditESIE9.Properties.ValueUnchecked = "0"
        Me.CheckEditESIE9.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIE9.TabIndex = 120
        '
        'CheckEditESIE7
        '
        Me.CheckEditESIE7.Location = New System.Drawing.Point(508, 232)
        Me.CheckEditESIE7.Name = "CheckEditESIE7"
        Me.CheckEditESIE7.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIE7.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIE7.Properties.Caption = "Earning-07"
        Me.CheckEditESIE7.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIE7.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIE7.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIE7.Properties.ValueChecked = "1"
        Me.CheckEditESIE7.Properties.ValueGrayed = "0"
        Me.CheckEditESIE7.Properties.ValueUnchecked = "0"
        Me.CheckEditESIE7.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIE7.TabIndex = 118
        '
        'CheckEditESIE5
        '
        Me.CheckEditESIE5.Location = New System.Drawing.Point(508, 207)
        Me.CheckEditESIE5.Name = "CheckEditESIE5"
        Me.CheckEditESIE5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIE5.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIE5.Properties.Caption = "Earning-05"
        Me.CheckEditESIE5.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIE5.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIE5.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIE5.Properties.ValueChecked = "1"
        Me.CheckEditESIE5.Properties.ValueGrayed = "0"
        Me.CheckEditESIE5.Properties.ValueUnchecked = "0"
        Me.CheckEditESIE5.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIE5.TabIndex = 116
        '
        'CheckEditESIE3
        '
        Me.CheckEditESIE3.Location = New System.Drawing.Point(508, 182)
        Me.CheckEditESIE3.Name = "CheckEditESIE3"
        Me.CheckEditESIE3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIE3.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIE3.Properties.Caption = "Earning-03"
        Me.CheckEditESIE3.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIE3.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIE3.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIE3.Properties.ValueChecked = "1"
        Me.CheckEditESIE3.Properties.ValueGrayed = "0"
        Me.CheckEditESIE3.Properties.ValueUnchecked = "0"
        Me.CheckEditESIE3.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIE3.TabIndex = 114
        '
        'CheckEditESIE1
        '
        Me.CheckEditESIE1.Location = New System.Drawing.Point(508, 157)
        Me.CheckEditESIE1.Name = "CheckEditESIE1"
        Me.CheckEditESIE1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIE1.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIE1.Properties.Caption = "Earning-01"
        Me.CheckEditESIE1.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIE1.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIE1.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIE1.Properties.ValueChecked = "1"
        Me.CheckEditESIE1.Properties.ValueGrayed = "0"
        Me.CheckEditESIE1.Properties.ValueUnchecked = "0"
        Me.CheckEditESIE1.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIE1.TabIndex = 112
        '
        'CheckEditESIMedical
        '
        Me.CheckEditESIMedical.Location = New System.Drawing.Point(508, 132)
        Me.CheckEditESIMedical.Name = "CheckEditESIMedical"
        Me.CheckEditESIMedical.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIMedical.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIMedical.Properties.Caption = "Medical"
        Me.CheckEditESIMedical.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIMedical.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIMedical.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIMedical.Properties.ValueChecked = "1"
        Me.CheckEditESIMedical.Properties.ValueGrayed = "0"
        Me.CheckEditESIMedical.Properties.ValueUnchecked = "0"
        Me.CheckEditESIMedical.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIMedical.TabIndex = 111
        '
        'CheckEditESIConv
        '
        Me.CheckEditESIConv.Location = New System.Drawing.Point(508, 107)
        Me.CheckEditESIConv.Name = "CheckEditESIConv"
        Me.CheckEditESIConv.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIConv.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIConv.Properties.Caption = "Conveyance"
        Me.CheckEditESIConv.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIConv.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIConv.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIConv.Properties.ValueChecked = "1"
        Me.CheckEditESIConv.Properties.ValueGrayed = "0"
        Me.CheckEditESIConv.Properties.ValueUnchecked = "0"
        Me.CheckEditESIConv.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIConv.TabIndex = 110
        '
        'CheckEditESIDA
        '
        Me.CheckEditESIDA.Location = New System.Drawing.Point(508, 82)
        Me.CheckEditESIDA.Name = "CheckEditESIDA"
        Me.CheckEditESIDA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIDA.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIDA.Properties.Caption = "DA"
        Me.CheckEditESIDA.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIDA.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIDA.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIDA.Properties.ValueChecked = "1"
        Me.CheckEditESIDA.Properties.ValueGrayed = "0"
        Me.CheckEditESIDA.Properties.ValueUnchecked = "0"
        Me.CheckEditESIDA.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIDA.TabIndex = 109
        '
        'CheckEditESIHRA
        '
        Me.CheckEditESIHRA.Location = New System.Drawing.Point(508, 57)
        Me.CheckEditESIHRA.Name = "CheckEditESIHRA"
        Me.CheckEditESIHRA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIHRA.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIHRA.Properties.Caption = "HRA"
        Me.CheckEditESIHRA.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIHRA.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIHRA.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIHRA.Properties.ValueChecked = "1"
        Me.CheckEditESIHRA.Properties.ValueGrayed = "0"
        Me.CheckEditESIHRA.Properties.ValueUnchecked = "0"
        Me.CheckEditESIHRA.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIHRA.TabIndex = 108
        '
        'CheckEditESIBasic
        '
        Me.CheckEditESIBasic.Location = New System.Drawing.Point(508, 32)
        Me.CheckEditESIBasic.Name = "CheckEditESIBasic"
        Me.CheckEditESIBasic.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIBasic.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIBasic.Properties.Caption = "Basic"
        Me.CheckEditESIBasic.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIBasic.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIBasic.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIBasic.Properties.ValueChecked = "1"
        Me.CheckEditESIBasic.Properties.ValueGrayed = "0"
        Me.CheckEditESIBasic.Properties.ValueUnchecked = "0"
        Me.CheckEditESIBasic.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIBasic.TabIndex = 107
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Underline)
        Me.LabelControl60.Appearance.Options.UseFont = True
        Me.LabelControl60.Location = New System.Drawing.Point(508, 12)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(210, 14)
        Me.LabelControl60.TabIndex = 106
        Me.LabelControl60.Text = "Amount on which PF will be deducted"
        '
        'TextEditESIRound
        '
        Me.TextEditESIRound.Location = New System.Drawing.Point(206, 109)
        Me.TextEditESIRound.Name = "TextEditESIRound"
        Me.TextEditESIRound.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditESIRound.Properties.Appearance.Options.UseFont = True
        Me.TextEditESIRound.Properties.Mask.EditMask = "##.##"
        Me.TextEditESIRound.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditESIRound.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditESIRound.Properties.MaxLength = 1
        Me.TextEditESIRound.Size = New System.Drawing.Size(109, 20)
        Me.TextEditESIRound.TabIndex = 105
        '
        'LabelControl61
        '
        Me.LabelControl61.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl61.Appearance.Options.UseFont = True
        Me.LabelControl61.Location = New System.Drawing.Point(17, 112)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(171, 14)
        Me.LabelControl61.TabIndex = 104
        Me.LabelControl61.Text = "Rounding with decimal place of"
        '
        'TextEditESIEpDec
        '
        Me.TextEditESIEpDec.Location = New System.Drawing.Point(206, 83)
        Me.TextEditESIEpDec.Name = "TextEditESIEpDec"
        Me.TextEditESIEpDec.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditESIEpDec.Properties.Appearance.Options.UseFont = True
        Me.TextEditESIEpDec.Properties.Mask.EditMask = "##.##"
        Me.TextEditESIEpDec.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditESIEpDec.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditESIEpDec.Properties.MaxLength = 5
        Me.TextEditESIEpDec.Size = New System.Drawing.Size(109, 20)
        Me.TextEditESIEpDec.TabIndex = 103
        '
        'LabelControl62
        '
        Me.LabelControl62.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl62.Appearance.Options.UseFont = True
        Me.LabelControl62.Location = New System.Drawing.Point(17, 86)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(143, 14)
        Me.LabelControl62.TabIndex = 102
        Me.LabelControl62.Text = "Employees ESI Decuction "
        '
        'TextEditESIErDec
        '
        Me.TextEditESIErDec.Location = New System.Drawing.Point(206, 57)
        Me.TextEditESIErDec.Name = "TextEditESIErDec"
        Me.TextEditESIErDec.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditESIErDec.Properties.Appearance.Options.UseFont = True
        Me.TextEditESIErDec.Properties.Mask.EditMask = "##.##"
        Me.TextEditESIErDec.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditESIErDec.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditESIErDec.Properties.MaxLength = 5
        Me.TextEditESIErDec.Size = New System.Drawing.Size(109, 20)
        Me.TextEditESIErDec.TabIndex = 101
        '
        'LabelControl63
        '
        Me.LabelControl63.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl63.Appearance.Options.UseFont = True
        Me.LabelControl63.Location = New System.Drawing.Point(17, 60)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(150, 14)
        Me.LabelControl63.TabIndex = 100
        Me.LabelControl63.Text = "Employeer's ESI Decuction "
        '
        'TextEditESILimite
        '
        Me.TextEditESILimite.Location = New System.Drawing.Point(206, 31)
        Me.TextEditESILimite.Name = "TextEditESILimite"
        Me.TextEditESILimite.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditESILimite.Properties.Appearance.Options.UseFont = True
        Me.TextEditESILimite.Properties.Mask.EditMask = "######.##"
        Me.TextEditESILimite.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditESILimite.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditESILimite.Properties.MaxLength = 9
        Me.TextEditESILimite.Size = New System.Drawing.Size(109, 20)
        Me.TextEditESILimite.TabIndex = 99
        '
        'LabelControl64
        '
        Me.LabelControl64.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl64.Appearance.Options.UseFont = True
        Me.LabelControl64.Location = New System.Drawing.Point(17, 34)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(128, 14)
        Me.LabelControl64.TabIndex = 98
        Me.LabelControl64.Text = "Limite of ESI deduction"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.LabelControl71)
        Me.XtraTabPage4.Controls.Add(Me.TextEditGratuityFormula)
        Me.XtraTabPage4.Controls.Add(Me.LabelControl70)
        Me.XtraTabPage4.Controls.Add(Me.TextEdit1)
        Me.XtraTabPage4.Controls.Add(Me.LabelControl69)
        Me.XtraTabPage4.Controls.Add(Me.TextEditBonusRate)
        Me.XtraTabPage4.Controls.Add(Me.LabelControl68)
        Me.XtraTabPage4.Controls.Add(Me.CheckEditBonusAllOnArr)
        Me.XtraTabPage4.Controls.Add(Me.TextEditBonusAmtLimit)
        Me.XtraTabPage4.Controls.Add(Me.LabelControl67)
        Me.XtraTabPage4.Controls.Add(Me.TextEditBonusWageLimit)
        Me.XtraTabPage4.Controls.Add(Me.LabelControl66)
        Me.XtraTabPage4.Controls.Add(Me.TextEditBonusMinWorking)
        Me.XtraTabPage4.Controls.Add(Me.LabelControl65)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.PageVisible = False
        Me.XtraTabPage4.Size = New System.Drawing.Size(1028, 504)
        Me.XtraTabPage4.Text = "Bonus/Gratuity Setup"
        '
        'LabelControl71
        '
        Me.LabelControl71.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl71.Appearance.Options.UseFont = True
        Me.LabelControl71.Location = New System.Drawing.Point(17, 190)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(89, 14)
        Me.LabelControl71.TabIndex = 130
        Me.LabelControl71.Text = "Gratuity Formula"
        '
        'TextEditGratuityFormula
        '
        Me.TextEditGratuityFormula.Location = New System.Drawing.Point(234, 187)
        Me.TextEditGratuityFormula.Name = "TextEditGratuityFormula"
        Me.TextEditGratuityFormula.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditGratuityFormula.Properties.Appearance.Options.UseFont = True
        Me.TextEditGratuityFormula.Size = New System.Drawing.Size(509, 20)
        Me.TextEditGratuityFormula.TabIndex = 129
        '
        'LabelControl70
        '
        Me.LabelControl70.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl70.Appearance.Options.UseFont = True
        Me.LabelControl70.Location = New System.Drawing.Point(17, 166)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New System.Drawing.Size(150, 14)
        Me.LabelControl70.TabIndex = 128
        Me.LabelControl70.Text = "Maximum Years of  Gratuity"
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(234, 160)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEdit1.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1.Properties.Mask.EditMask = "#.##"
        Me.TextEdit1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit1.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEdit1.Properties.MaxLength = 4
        Me.TextEdit1.Size = New System.Drawing.Size(109, 20)
        Me.TextEdit1.TabIndex = 127
        '
        'LabelControl69
        '
        Me.LabelControl69.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl69.Appearance.Options.UseFont = True
        Me.LabelControl69.Location = New System.Drawing.Point(17, 140)
        Me.LabelControl69.Name = "LabelControl69"
        Me.LabelControl69.Size = New System.Drawing.Size(62, 14)
        Me.LabelControl69.TabIndex = 126
        Me.LabelControl69.Text = "Bonus Rate"
        '
        'TextEditBonusRate
        '
        Me.TextEditBonusRate.Location = New System.Drawing.Point(234, 134)
        Me.TextEditBonusRate.Name = "TextEditBonusRate"
        Me.TextEditBonusRate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditBonusRate.Properties.Appearance.Options.UseFont = True
        Me.TextEditBonusRate.Properties.Mask.EditMask = "###.##"
        Me.TextEditBonusRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditBonusRate.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditBonusRate.Properties.MaxLength = 6
        Me.TextEditBonusRate.Size = New System.Drawing.Size(109, 20)
        Me.TextEditBonusRate.TabIndex = 125
        '
        'LabelControl68
        '
        Me.LabelControl68.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl68.Appearance.Options.UseFont = True
        Me.LabelControl68.Location = New System.Drawing.Point(17, 114)
        Me.LabelControl68.Name = "LabelControl68"
        Me.LabelControl68.Size = New System.Drawing.Size(161, 14)
        Me.LabelControl68.TabIndex = 124
        Me.LabelControl68.Text = "Bonus Allowed on Arrear Also"
        '
        'CheckEditBonusAllOnArr
        '
        Me.CheckEditBonusAllOnArr.EditValue = "N"
        Me.CheckEditBonusAllOnArr.Location = New System.Drawing.Point(234, 109)
        Me.CheckEditBonusAllOnArr.Name = "CheckEditBonusAllOnArr"
        Me.CheckEditBonusAllOnArr.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditBonusAllOnArr.Properties.Appearance.Options.UseFont = True
        Me.CheckEditBonusAllOnArr.Properties.Caption = ""
        Me.CheckEditBonusAllOnArr.Properties.DisplayValueChecked = "Y"
        Me.CheckEditBonusAllOnArr.Properties.DisplayValueGrayed = "N"
        Me.CheckEditBonusAllOnArr.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditBonusAllOnArr.Properties.ValueChecked = "Y"
        Me.CheckEditBonusAllOnArr.Properties.ValueGrayed = "N"
        Me.CheckEditBonusAllOnArr.Properties.ValueUnchecked = "N"
        Me.CheckEditBonusAllOnArr.Size = New System.Drawing.Size(18, 19)
        Me.CheckEditBonusAllOnArr.TabIndex = 123
        '
        'TextEditBonusAmtLimit
        '
        Me.TextEditBonusAmtLimit.Location = New System.Drawing.Point(234, 83)
        Me.TextEditBonusAmtLimit.Name = "TextEditBonusAmtLimit"
        Me.TextEditBonusAmtLimit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditBonusAmtLimit.Properties.Appearance.Options.UseFont = True
        Me.TextEditBonusAmtLimit.Properties.Mask.EditMask = "######.##"
        Me.TextEditBonusAmtLimit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditBonusAmtLimit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditBonusAmtLimit.Properties.MaxLength = 6
        Me.TextEditBonusAmtLimit.Size = New System.Drawing.Size(109, 20)
        Me.TextEditBonusAmtLimit.TabIndex = 105
        '
        'LabelControl67
        '
        Me.LabelControl67.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl67.Appearance.Options.UseFont = True
        Me.LabelControl67.Location = New System.Drawing.Point(17, 86)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(117, 14)
        Me.LabelControl67.TabIndex = 104
        Me.LabelControl67.Text = "Bonus Amount Limite"
        '
        'TextEditBonusWageLimit
        '
        Me.TextEditBonusWageLimit.Location = New System.Drawing.Point(234, 57)
        Me.TextEditBonusWageLimit.Name = "TextEditBonusWageLimit"
        Me.TextEditBonusWageLimit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditBonusWageLimit.Properties.Appearance.Options.UseFont = True
        Me.TextEditBonusWageLimit.Properties.Mask.EditMask = "######.##"
        Me.TextEditBonusWageLimit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditBonusWageLimit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditBonusWageLimit.Properties.MaxLength = 6
        Me.TextEditBonusWageLimit.Size = New System.Drawing.Size(109, 20)
        Me.TextEditBonusWageLimit.TabIndex = 103
        '
        'LabelControl66
        '
        Me.LabelControl66.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl66.Appearance.Options.UseFont = True
        Me.LabelControl66.Location = New System.Drawing.Point(17, 60)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(105, 14)
        Me.LabelControl66.TabIndex = 102
        Me.LabelControl66.Text = "Bonus Wage Limite"
        '
        'TextEditBonusMinWorking
        '
        Me.TextEditBonusMinWorking.Location = New System.Drawing.Point(234, 31)
        Me.TextEditBonusMinWorking.Name = "TextEditBonusMinWorking"
        Me.TextEditBonusMinWorking.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditBonusMinWorking.Properties.Appearance.Options.UseFont = True
        Me.TextEditBonusMinWorking.Properties.Mask.EditMask = "###.##"
        Me.TextEditBonusMinWorking.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditBonusMinWorking.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditBonusMinWorking.Properties.MaxLength = 6
        Me.TextEditBonusMinWorking.Size = New System.Drawing.Size(109, 20)
        Me.TextEditBonusMinWorking.TabIndex = 101
        '
        'LabelControl65
        '
        Me.LabelControl65.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl65.Appearance.Options.UseFont = True
        Me.LabelControl65.Location = New System.Drawing.Point(17, 34)
        Me.LabelControl65.Name = "LabelControl65"
        Me.LabelControl65.Size = New System.Drawing.Size(181, 14)
        Me.LabelControl65.TabIndex = 100
        Me.LabelControl65.Text = "Minimum Working Days for Bonus"
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Controls.Add(Me.GridControlLeave)
        Me.XtraTabPage5.Controls.Add(Me.GroupControl5)
        Me.XtraTabPage5.Controls.Add(Me.GroupControl4)
        Me.XtraTabPage5.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.PageVisible = False
        Me.XtraTabPage5.Size = New System.Drawing.Size(1028, 504)
        Me.XtraTabPage5.Text = "Allowed"
        '
        'GridControlLeave
        '
        Me.GridControlLeave.DataSource = Me.TblLeaveMasterBindingSource
        GridLevelNode7.RelationName = "Level1"
        Me.GridControlLeave.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode7})
        Me.GridControlLeave.Location = New System.Drawing.Point(618, 3)
        Me.GridControlLeave.MainView = Me.GridViewLeave
        Me.GridControlLeave.Name = "GridControlLeave"
        Me.GridControlLeave.Size = New System.Drawing.Size(340, 498)
        Me.GridControlLeave.TabIndex = 3
        Me.GridControlLeave.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLeave})
        '
        'TblLeaveMasterBindingSource
        '
        Me.TblLeaveMasterBindingSource.DataMember = "tblLeaveMaster"
        Me.TblLeaveMasterBindingSource.DataSource = Me.CYNOTRADataSet
        '
        'GridViewLeave
        '
        Me.GridViewLeave.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colLEAVEFIELD, Me.colLEAVECODE})
        Me.GridViewLeave.GridControl = Me.GridControlLeave
        Me.GridViewLeave.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridViewLeave.Name = "GridViewLeave"
        Me.GridViewLeave.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewLeave.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewLeave.OptionsBehavior.Editable = False
        Me.GridViewLeave.OptionsSelection.CheckBoxSelectorColumnWidth = 50
        Me.GridViewLeave.OptionsSelection.MultiSelect = True
        Me.GridViewLeave.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        '
        'colLEAVEFIELD
        '
        Me.colLEAVEFIELD.FieldName = "LEAVEFIELD"
        Me.colLEAVEFIELD.Name = "colLEAVEFIELD"
        Me.colLEAVEFIELD.Visible = True
        Me.colLEAVEFIELD.VisibleIndex = 1
        '
        'colLEAVECODE
        '
        Me.colLEAVECODE.FieldName = "LEAVECODE"
        Me.colLEAVECODE.Name = "colLEAVECODE"
        Me.colLEAVECODE.Visible = True
        Me.colLEAVECODE.VisibleIndex = 2
        '
        'GroupControl5
        '
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GroupControl5.AppearanceCaption.ForeColor = System.Drawing.Color.Blue
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl5.Controls.Add(Me.CheckEditchklvPF)
        Me.GroupControl5.Controls.Add(Me.CheckEditAllowLeaveMedical)
        Me.GroupControl5.Controls.Add(Me.CheckEditAllowLeaveConveyance)
        Me.GroupControl5.Controls.Add(Me.CheckEditAllowLeaveDA)
        Me.GroupControl5.Controls.Add(Me.CheckEditAllowLeaveHRA)
        Me.GroupControl5.Controls.Add(Me.CheckEditAllowLeaveE10)
        Me.GroupControl5.Controls.Add(Me.CheckEditAllowLeaveE8)
        Me.GroupControl5.Controls.Add(Me.CheckEditAllowLeaveE6)
        Me.GroupControl5.Controls.Add(Me.CheckEditAllowLeaveE4)
        Me.GroupControl5.Controls.Add(Me.CheckEditAllowLeaveE2)
        Me.GroupControl5.Controls.Add(Me.CheckEditAllowLeaveE9)
        Me.GroupControl5.Controls.Add(Me.CheckEditAllowLeaveE7)
        Me.GroupControl5.Controls.Add(Me.CheckEditAllowLeaveE5)
        Me.GroupControl5.Controls.Add(Me.CheckEditAllowLeaveE3)
        Me.GroupControl5.Controls.Add(Me.CheckEditAllowLeaveE1)
        Me.GroupControl5.Controls.Add(Me.CheckEditAllowLeaveBasic)
        Me.GroupControl5.Location = New System.Drawing.Point(386, 3)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(226, 498)
        Me.GroupControl5.TabIndex = 2
        Me.GroupControl5.Text = "Leave Encash On"
        '
        'CheckEditchklvPF
        '
        Me.CheckEditchklvPF.EditValue = "N"
        Me.CheckEditchklvPF.Location = New System.Drawing.Point(18, 412)
        Me.CheckEditchklvPF.Name = "CheckEditchklvPF"
        Me.CheckEditchklvPF.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditchklvPF.Properties.Appearance.Options.UseFont = True
        Me.CheckEditchklvPF.Properties.Caption = "PF Allowed on Leave Encash"
        Me.CheckEditchklvPF.Properties.DisplayValueChecked = "Y"
        Me.CheckEditchklvPF.Properties.DisplayValueGrayed = "N"
        Me.CheckEditchklvPF.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditchklvPF.Properties.ValueChecked = "Y"
        Me.CheckEditchklvPF.Properties.ValueGrayed = "N"
        Me.CheckEditchklvPF.Properties.ValueUnchecked = "N"
        Me.CheckEditchklvPF.Size = New System.Drawing.Size(190, 19)
        Me.CheckEditchklvPF.TabIndex = 112
        '
        'CheckEditAllowLeaveMedical
        '
        Me.CheckEditAllowLeaveMedical.Location = New System.Drawing.Point(18, 137)
        Me.CheckEditAllowLeaveMedical.Name = "CheckEditAllowLeaveMedical"
        Me.CheckEditAllowLeaveMedical.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowLeaveMedical.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowLeaveMedical.Properties.Caption = "Medical"
        Me.CheckEditAllowLeaveMedical.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowLeaveMedical.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowLeaveMedical.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowLeaveMedical.Properties.ValueChecked = "1"
        Me.CheckEditAllowLeaveMedical.Properties.ValueGrayed = "0"
        Me.CheckEditAllowLeaveMedical.Properties.ValueUnchecked = "0"
        Me.CheckEditAllowLeaveMedical.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowLeaveMedical.TabIndex = 111
        '
        'CheckEditAllowLeaveConveyance
        '
        Me.CheckEditAllowLeaveConveyance.Location = New System.Drawing.Point(18, 112)
        Me.CheckEditAllowLeaveConveyance.Name = "CheckEditAllowLeaveConveyance"
        Me.CheckEditAllowLeaveConveyance.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowLeaveConveyance.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowLeaveConveyance.Properties.Caption = "Conveyance"
        Me.CheckEditAllowLeaveConveyance.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowLeaveConveyance.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowLeaveConveyance.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowLeaveConveyance.Properties.ValueChecked = "1"
        Me.CheckEditAllowLeaveConveyance.Properties.ValueGrayed = "0"
        Me.CheckEditAllowLeaveConveyance.Properties.ValueUnchecked = "0"
        Me.CheckEditAllowLeaveConveyance.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowLeaveConveyance.TabIndex = 110
        '
        'CheckEditAllowLeaveDA
        '
        Me.CheckEditAllowLeaveDA.Location = New System.Drawing.Point(18, 87)
        Me.CheckEditAllowLeaveDA.Name = "CheckEditAllowLeaveDA"
        Me.CheckEditAllowLeaveDA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowLeaveDA.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowLeaveDA.Properties.Caption = "DA"
        Me.CheckEditAllowLeaveDA.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowLeaveDA.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowLeaveDA.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowLeaveDA.Properties.ValueChecked = "1"
        Me.CheckEditAllowLeaveDA.Properties.ValueGrayed = "0"
        Me.CheckEditAllowLeaveDA.Properties.ValueUnchecked = "0"
        Me.CheckEditAllowLeaveDA.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowLeaveDA.TabIndex = 109
        '
        'CheckEditAllowLeaveHRA
        '
        Me.CheckEditAllowLeaveHRA.Location = New System.Drawing.Point(18, 62)
        Me.CheckEditAllowLeaveHRA.Name = "CheckEditAllowLeaveHRA"
        Me.CheckEditAllowLeaveHRA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowLeaveHRA.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowLeaveHRA.Properties.Caption = "HRA"
        Me.CheckEditAllowLeaveHRA.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowLeaveHRA.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowLeaveHRA.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowLeaveHRA.Properties.ValueChecked = "1"
        Me.CheckEditAllowLeaveHRA.Properties.ValueGrayed = "0"
        Me.CheckEditAllowLeaveHRA.Properties.ValueUnchecked = "0"
        Me.CheckEditAllowLeaveHRA.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowLeaveHRA.TabIndex = 108
        '
        'CheckEditAllowLeaveE10
        '
        Me.CheckEditAllowLeaveE10.Location = New System.Drawing.Point(18, 387)
        Me.CheckEditAllowLeaveE10.Name = "CheckEditAllowLeaveE10"
        Me.CheckEditAllowLeaveE10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowLeaveE10.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowLeaveE10.Properties.Caption = "Earning-10"
        Me.CheckEditAllowLeaveE10.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowLeaveE10.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowLeaveE10.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowLeaveE10.Properties.ValueChecked = "1"
        Me.CheckEditAllowLeaveE10.Properties.ValueGrayed = "0"
        Me.CheckEditAllowLeaveE10.Properties.ValueUnchecked = "0"
        Me.CheckEditAllowLeaveE10.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowLeaveE10.TabIndex = 107
        '
        'CheckEditAllowLeaveE8
        '
        Me.CheckEditAllowLeaveE8.Location = New System.Drawing.Point(18, 337)
        Me.CheckEditAllowLeaveE8.Name = "CheckEditAllowLeaveE8"
        Me.CheckEditAllowLeaveE8.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowLeaveE8.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowLeaveE8.Properties.Caption = "Earning-08"
        Me.CheckEditAllowLeaveE8.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowLeaveE8.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowLeaveE8.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowLeaveE8.Properties.ValueChecked = "1"
        Me.CheckEditAllowLeaveE8.Properties.ValueGrayed = "0"
        Me.CheckEditAllowLeaveE8.Properties.ValueUnchecked = "0"
        Me.CheckEditAllowLeaveE8.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowLeaveE8.TabIndex = 105
        '
        'CheckEditAllowLeaveE6
        '
        Me.CheckEditAllowLeaveE6.Location = New System.Drawing.Point(18, 287)
        Me.CheckEditAllowLeaveE6.Name = "CheckEditAllowLeaveE6"
        Me.CheckEditAllowLeaveE6.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowLeaveE6.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowLeaveE6.Properties.Caption = "Earning-06"
        Me.CheckEditAllowLeaveE6.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowLeaveE6.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowLeaveE6.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowLeaveE6.Properties.ValueChecked = "1"
        Me.CheckEditAllowLeaveE6.Properties.ValueGrayed = "0"
        Me.CheckEditAllowLeaveE6.Properties.ValueUnchecked = "0"
        Me.CheckEditAllowLeaveE6.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowLeaveE6.TabIndex = 103
        '
        'CheckEditAllowLeaveE4
        '
        Me.CheckEditAllowLeaveE4.Location = New System.Drawing.Point(18, 237)
        Me.CheckEditAllowLeaveE4.Name = "CheckEditAllowLeaveE4"
        Me.CheckEditAllowLeaveE4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowLeaveE4.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowLeaveE4.Properties.Caption = "Earning-04"
        Me.CheckEditAllowLeaveE4.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowLeaveE4.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowLeaveE4.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowLeaveE4.Properties.ValueChecked = "1"
        Me.CheckEditAllowLeaveE4.Properties.ValueGrayed = "0"
        Me.CheckEditAllowLeaveE4.Properties.ValueUnchecked = "0"
        Me.CheckEditAllowLeaveE4.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowLeaveE4.TabIndex = 101
        '
        'CheckEditAllowLeaveE2
        '
        Me.CheckEditAllowLeaveE2.Location = New System.Drawing.Point(18, 187)
        Me.CheckEditAllowLeaveE2.Name = "CheckEditAllowLeaveE2"
        Me.CheckEditAllowLeaveE2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowLeaveE2.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowLeaveE2.Properties.Caption = "Earning-02"
        Me.CheckEditAllowLeaveE2.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowLeaveE2.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowLeaveE2.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowLeaveE2.Properties.ValueChecked = "1"
        Me.CheckEditAllowLeaveE2.Properties.ValueGrayed = "0"
        Me.CheckEditAllowLeaveE2.Properties.ValueUnchecked = "0"
        Me.CheckEditAllowLeaveE2.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowLeaveE2.TabIndex = 99
        '
        'CheckEditAllowLeaveE9
        '
        Me.CheckEditAllowLeaveE9.Location = New System.Drawing.Point(18, 362)
        Me.CheckEditAllowLeaveE9.Name = "CheckEditAllowLeaveE9"
        Me.CheckEditAllowLeaveE9.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowLeaveE9.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowLeaveE9.Properties.Caption = "Earning-09"
        Me.CheckEditAllowLeaveE9.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowLeaveE9.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowLeaveE9.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowLeaveE9.Properties.ValueChecked = "1"
        Me.CheckEditAllowLeaveE9.Properties.ValueGrayed = "0"
        Me.CheckEditAllowLeaveE9.Properties.ValueUnchecked = "0"
        Me.CheckEditAllowLeaveE9.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowLeaveE9.TabIndex = 106
        '
        'CheckEditAllowLeaveE7
        '
        Me.CheckEditAllowLeaveE7.Location = New System.Drawing.Point(18, 312)
        Me.CheckEditAllowLeaveE7.Name = "CheckEditAllowLeaveE7"
        Me.CheckEditAllowLeaveE7.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowLeaveE7.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowLeaveE7.Properties.Caption = "Earning-07"
        Me.CheckEditAllowLeaveE7.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowLeaveE7.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowLeaveE7.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowLeaveE7.Properties.ValueChecked = "1"
        Me.CheckEditAllowLeaveE7.Properties.ValueGrayed = "0"
        Me.CheckEditAllowLeaveE7.Properties.ValueUnchecked = "0"
        Me.CheckEditAllowLeaveE7.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowLeaveE7.TabIndex = 104
        '
        'CheckEditAllowLeaveE5
        '
        Me.CheckEditAllowLeaveE5.Location = New System.Drawing.Point(18, 262)
        Me.CheckEditAllowLeaveE5.Name = "CheckEditAllowLeaveE5"
        Me.CheckEditAllowLeaveE5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowLeaveE5.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowLeaveE5.Properties.Caption = "Earning-05"
        Me.CheckEditAllowLeaveE5.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowLeaveE5.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowLeaveE5.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowLeaveE5.Properties.ValueChecked = "1"
        Me.CheckEditAllowLeaveE5.Properties.ValueGrayed = "0"
        Me.CheckEditAllowLeaveE5.Properties.ValueUnchecked = "0"
        Me.CheckEditAllowLeaveE5.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowLeaveE5.TabIndex = 102
        '
        'CheckEditAllowLeaveE3
        '
        Me.CheckEditAllowLeaveE3.Location = New System.Drawing.Point(18, 212)
        Me.CheckEditAllowLeaveE3.Name = "CheckEditAllowLeaveE3"
        Me.CheckEditAllowLeaveE3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowLeaveE3.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowLeaveE3.Properties.Caption = "Earning-03"
        Me.CheckEditAllowLeaveE3.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowLeaveE3.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowLeaveE3.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowLeaveE3.Properties.ValueChecked = "1"
        Me.CheckEditAllowLeaveE3.Properties.ValueGrayed = "0"
        Me.CheckEditAllowLeaveE3.Properties.ValueUnchecked = "0"
        Me.CheckEditAllowLeaveE3.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowLeaveE3.TabIndex = 100
        '
        'CheckEditAllowLeaveE1
        '
        Me.CheckEditAllowLeaveE1.Location = New System.Drawing.Point(18, 162)
        Me.CheckEditAllowLeaveE1.Name = "CheckEditAllowLeaveE1"
        Me.CheckEditAllowLeaveE1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowLeaveE1.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowLeaveE1.Properties.Caption = "Earning-01"
        Me.CheckEditAllowLeaveE1.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowLeaveE1.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowLeaveE1.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowLeaveE1.Properties.ValueChecked = "1"
        Me.CheckEditAllowLeaveE1.Properties.ValueGrayed = "0"
        Me.CheckEditAllowLeaveE1.Properties.ValueUnchecked = "0"
        Me.CheckEditAllowLeaveE1.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowLeaveE1.TabIndex = 98
        '
        'CheckEditAllowLeaveBasic
        '
        Me.CheckEditAllowLeaveBasic.Location = New System.Drawing.Point(18, 37)
        Me.CheckEditAllowLeaveBasic.Name = "CheckEditAllowLeaveBasic"
        Me.CheckEditAllowLeaveBasic.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowLeaveBasic.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowLeaveBasic.Properties.Caption = "Basic"
        Me.CheckEditAllowLeaveBasic.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowLeaveBasic.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowLeaveBasic.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowLeaveBasic.Properties.ValueChecked = "1"
        Me.CheckEditAllowLeaveBasic.Properties.ValueGrayed = "0"
        Me.CheckEditAllowLeaveBasic.Properties.ValueUnchecked = "0"
        Me.CheckEditAllowLeaveBasic.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditAllowLeaveBasic.TabIndex = 85
        '
        'GroupControl4
        '
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GroupControl4.AppearanceCaption.ForeColor = System.Drawing.Color.Blue
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl4.Controls.Add(Me.CheckEditAllowReE10)
        Me.GroupControl4.Controls.Add(Me.CheckEditAllowReE8)
        Me.GroupControl4.Controls.Add(Me.CheckEditAllowReE6)
        Me.GroupControl4.Controls.Add(Me.CheckEditAllowReE4)
        Me.GroupControl4.Controls.Add(Me.CheckEditAllowReE2)
        Me.GroupControl4.Controls.Add(Me.CheckEditAllowReE9)
        Me.GroupControl4.Controls.Add(Me.CheckEditAllowReE7)
        Me.GroupControl4.Controls.Add(Me.CheckEditAllowReE5)
        Me.GroupControl4.Controls.Add(Me.CheckEditAllowReE3)
        Me.GroupControl4.Controls.Add(Me.CheckEditAllowReE1)
        Me.GroupControl4.Controls.Add(Me.CheckEditAllowReMedical)
        Me.GroupControl4.Controls.Add(Me.CheckEditAllowReConveyance)
        Me.GroupControl4.Location = New System.Drawing.Point(154, 3)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(226, 498)
        Me.GroupControl4.TabIndex = 1
        Me.GroupControl4.Text = "Reimbursement Allowed"
        '
        'CheckEditAllowReE10
        '
        Me.CheckEditAllowReE10.Location = New System.Drawing.Point(14, 312)
        Me.CheckEditAllowReE10.Name = "CheckEditAllowReE10"
        Me.CheckEditAllowReE10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditAllowReE10.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAllowReE10.Properties.Caption = "Earning-10"
        Me.CheckEditAllowReE10.Properties.DisplayValueChecked = "1"
        Me.CheckEditAllowReE10.Properties.DisplayValueGrayed = "0"
        Me.CheckEditAllowReE10.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditAllowReE10.Properties.ValueChecked = "1"
    End Sub

End Class
