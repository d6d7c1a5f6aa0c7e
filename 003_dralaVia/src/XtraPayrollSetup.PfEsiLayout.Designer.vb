Partial Class XtraPayrollSetup
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.TextEditDescpE7.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescpE7.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescpE7.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescpE7.TabIndex = 25
        '
        'LabelControl50
        '
        Me.LabelControl50.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl50.Appearance.Options.UseFont = True
        Me.LabelControl50.Location = New System.Drawing.Point(8, 183)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(7, 14)
        Me.LabelControl50.TabIndex = 86
        Me.LabelControl50.Text = "6"
        '
        'TextEditRateE6
        '
        Me.TextEditRateE6.Location = New System.Drawing.Point(134, 180)
        Me.TextEditRateE6.Name = "TextEditRateE6"
        Me.TextEditRateE6.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRateE6.Properties.Appearance.Options.UseFont = True
        Me.TextEditRateE6.Properties.Mask.EditMask = "######.##"
        Me.TextEditRateE6.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRateE6.Properties.MaxLength = 9
        Me.TextEditRateE6.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRateE6.TabIndex = 22
        '
        'TextEditDescpE6
        '
        Me.TextEditDescpE6.Location = New System.Drawing.Point(28, 180)
        Me.TextEditDescpE6.Name = "TextEditDescpE6"
        Me.TextEditDescpE6.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescpE6.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescpE6.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescpE6.TabIndex = 21
        '
        'TextEditRateE5
        '
        Me.TextEditRateE5.Location = New System.Drawing.Point(134, 154)
        Me.TextEditRateE5.Name = "TextEditRateE5"
        Me.TextEditRateE5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRateE5.Properties.Appearance.Options.UseFont = True
        Me.TextEditRateE5.Properties.Mask.EditMask = "######.##"
        Me.TextEditRateE5.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRateE5.Properties.MaxLength = 9
        Me.TextEditRateE5.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRateE5.TabIndex = 18
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Location = New System.Drawing.Point(8, 157)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(7, 14)
        Me.LabelControl38.TabIndex = 78
        Me.LabelControl38.Text = "5"
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl45.Appearance.Options.UseFont = True
        Me.LabelControl45.Location = New System.Drawing.Point(47, 30)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(60, 14)
        Me.LabelControl45.TabIndex = 61
        Me.LabelControl45.Text = "Description"
        '
        'TextEditDescpE1
        '
        Me.TextEditDescpE1.Location = New System.Drawing.Point(28, 50)
        Me.TextEditDescpE1.Name = "TextEditDescpE1"
        Me.TextEditDescpE1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescpE1.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescpE1.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescpE1.TabIndex = 1
        '
        'TextEditDescpE5
        '
        Me.TextEditDescpE5.Location = New System.Drawing.Point(28, 154)
        Me.TextEditDescpE5.Name = "TextEditDescpE5"
        Me.TextEditDescpE5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescpE5.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescpE5.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescpE5.TabIndex = 17
        '
        'TextEditRateE1
        '
        Me.TextEditRateE1.Location = New System.Drawing.Point(134, 50)
        Me.TextEditRateE1.Name = "TextEditRateE1"
        Me.TextEditRateE1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRateE1.Properties.Appearance.Options.UseFont = True
        Me.TextEditRateE1.Properties.Mask.EditMask = "######.##"
        Me.TextEditRateE1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRateE1.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditRateE1.Properties.MaxLength = 9
        Me.TextEditRateE1.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRateE1.TabIndex = 2
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.Location = New System.Drawing.Point(8, 131)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(7, 14)
        Me.LabelControl39.TabIndex = 75
        Me.LabelControl39.Text = "4"
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.Location = New System.Drawing.Point(150, 30)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(61, 14)
        Me.LabelControl44.TabIndex = 64
        Me.LabelControl44.Text = "Rate / Amt"
        '
        'TextEditRateE4
        '
        Me.TextEditRateE4.Location = New System.Drawing.Point(134, 128)
        Me.TextEditRateE4.Name = "TextEditRateE4"
        Me.TextEditRateE4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRateE4.Properties.Appearance.Options.UseFont = True
        Me.TextEditRateE4.Properties.Mask.EditMask = "######.##"
        Me.TextEditRateE4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRateE4.Properties.MaxLength = 9
        Me.TextEditRateE4.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRateE4.TabIndex = 14
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.Location = New System.Drawing.Point(256, 30)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(42, 14)
        Me.LabelControl43.TabIndex = 65
        Me.LabelControl43.Text = "Formula"
        '
        'TextEditDescpE4
        '
        Me.TextEditDescpE4.Location = New System.Drawing.Point(28, 128)
        Me.TextEditDescpE4.Name = "TextEditDescpE4"
        Me.TextEditDescpE4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescpE4.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescpE4.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescpE4.TabIndex = 13
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.Location = New System.Drawing.Point(8, 53)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(7, 14)
        Me.LabelControl42.TabIndex = 66
        Me.LabelControl42.Text = "1"
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.Location = New System.Drawing.Point(8, 105)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(7, 14)
        Me.LabelControl40.TabIndex = 72
        Me.LabelControl40.Text = "3"
        '
        'TextEditDescpE2
        '
        Me.TextEditDescpE2.Location = New System.Drawing.Point(28, 76)
        Me.TextEditDescpE2.Name = "TextEditDescpE2"
        Me.TextEditDescpE2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescpE2.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescpE2.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescpE2.TabIndex = 5
        '
        'TextEditRateE3
        '
        Me.TextEditRateE3.Location = New System.Drawing.Point(134, 102)
        Me.TextEditRateE3.Name = "TextEditRateE3"
        Me.TextEditRateE3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRateE3.Properties.Appearance.Options.UseFont = True
        Me.TextEditRateE3.Properties.Mask.EditMask = "######.##"
        Me.TextEditRateE3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRateE3.Properties.MaxLength = 9
        Me.TextEditRateE3.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRateE3.TabIndex = 10
        '
        'TextEditRateE2
        '
        Me.TextEditRateE2.Location = New System.Drawing.Point(134, 76)
        Me.TextEditRateE2.Name = "TextEditRateE2"
        Me.TextEditRateE2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRateE2.Properties.Appearance.Options.UseFont = True
        Me.TextEditRateE2.Properties.Mask.EditMask = "######.##"
        Me.TextEditRateE2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRateE2.Properties.MaxLength = 9
        Me.TextEditRateE2.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRateE2.TabIndex = 6
        '
        'TextEditDescpE3
        '
        Me.TextEditDescpE3.Location = New System.Drawing.Point(28, 102)
        Me.TextEditDescpE3.Name = "TextEditDescpE3"
        Me.TextEditDescpE3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescpE3.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescpE3.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescpE3.TabIndex = 9
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.Location = New System.Drawing.Point(8, 79)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(7, 14)
        Me.LabelControl41.TabIndex = 69
        Me.LabelControl41.Text = "2"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.CheckEditPFE10)
        Me.XtraTabPage2.Controls.Add(Me.CheckEditPFE8)
        Me.XtraTabPage2.Controls.Add(Me.CheckEditPFE6)
        Me.XtraTabPage2.Controls.Add(Me.CheckEditPFE4)
        Me.XtraTabPage2.Controls.Add(Me.CheckEditPFE2)
        Me.XtraTabPage2.Controls.Add(Me.CheckEditPFE9)
        Me.XtraTabPage2.Controls.Add(Me.CheckEditPFE7)
        Me.XtraTabPage2.Controls.Add(Me.CheckEditPFE5)
        Me.XtraTabPage2.Controls.Add(Me.CheckEditPFE3)
        Me.XtraTabPage2.Controls.Add(Me.CheckEditPFE1)
        Me.XtraTabPage2.Controls.Add(Me.CheckEditPFMedical)
        Me.XtraTabPage2.Controls.Add(Me.CheckEditPFConv)
        Me.XtraTabPage2.Controls.Add(Me.CheckEditPFDA)
        Me.XtraTabPage2.Controls.Add(Me.CheckEditPFHRA)
        Me.XtraTabPage2.Controls.Add(Me.CheckEditPFBasic)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl59)
        Me.XtraTabPage2.Controls.Add(Me.TextEditPF22)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl58)
        Me.XtraTabPage2.Controls.Add(Me.TextEditPF21)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl57)
        Me.XtraTabPage2.Controls.Add(Me.TextEditPF02)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl56)
        Me.XtraTabPage2.Controls.Add(Me.TextEditPFRound)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl55)
        Me.XtraTabPage2.Controls.Add(Me.TextEditPFVPFDec)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl54)
        Me.XtraTabPage2.Controls.Add(Me.TextEditPFPFDec)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl53)
        Me.XtraTabPage2.Controls.Add(Me.TextEditPFFPRDec)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl52)
        Me.XtraTabPage2.Controls.Add(Me.TextEditPFEPRDec)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl51)
        Me.XtraTabPage2.Controls.Add(Me.TextEditPFPRErDec)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl37)
        Me.XtraTabPage2.Controls.Add(Me.TextEditPFLimite)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl36)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.PageVisible = False
        Me.XtraTabPage2.Size = New System.Drawing.Size(1028, 504)
        Me.XtraTabPage2.Text = "PF Setup"
        '
        'CheckEditPFE10
        '
        Me.CheckEditPFE10.Location = New System.Drawing.Point(623, 257)
        Me.CheckEditPFE10.Name = "CheckEditPFE10"
        Me.CheckEditPFE10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditPFE10.Properties.Appearance.Options.UseFont = True
        Me.CheckEditPFE10.Properties.Caption = "Earning-10"
        Me.CheckEditPFE10.Properties.DisplayValueChecked = "1"
        Me.CheckEditPFE10.Properties.DisplayValueGrayed = "0"
        Me.CheckEditPFE10.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditPFE10.Properties.ValueChecked = "1"
        Me.CheckEditPFE10.Properties.ValueGrayed = "0"
        Me.CheckEditPFE10.Properties.ValueUnchecked = "0"
        Me.CheckEditPFE10.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditPFE10.TabIndex = 97
        '
        'CheckEditPFE8
        '
        Me.CheckEditPFE8.Location = New System.Drawing.Point(623, 232)
        Me.CheckEditPFE8.Name = "CheckEditPFE8"
        Me.CheckEditPFE8.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditPFE8.Properties.Appearance.Options.UseFont = True
        Me.CheckEditPFE8.Properties.Caption = "Earning-08"
        Me.CheckEditPFE8.Properties.DisplayValueChecked = "1"
        Me.CheckEditPFE8.Properties.DisplayValueGrayed = "0"
        Me.CheckEditPFE8.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditPFE8.Properties.ValueChecked = "1"
        Me.CheckEditPFE8.Properties.ValueGrayed = "0"
        Me.CheckEditPFE8.Properties.ValueUnchecked = "0"
        Me.CheckEditPFE8.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditPFE8.TabIndex = 95
        '
        'CheckEditPFE6
        '
        Me.CheckEditPFE6.Location = New System.Drawing.Point(623, 207)
        Me.CheckEditPFE6.Name = "CheckEditPFE6"
        Me.CheckEditPFE6.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditPFE6.Properties.Appearance.Options.UseFont = True
        Me.CheckEditPFE6.Properties.Caption = "Earning-06"
        Me.CheckEditPFE6.Properties.DisplayValueChecked = "1"
        Me.CheckEditPFE6.Properties.DisplayValueGrayed = "0"
        Me.CheckEditPFE6.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditPFE6.Properties.ValueChecked = "1"
        Me.CheckEditPFE6.Properties.ValueGrayed = "0"
        Me.CheckEditPFE6.Properties.ValueUnchecked = "0"
        Me.CheckEditPFE6.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditPFE6.TabIndex = 93
        '
        'CheckEditPFE4
        '
        Me.CheckEditPFE4.Location = New System.Drawing.Point(623, 182)
        Me.CheckEditPFE4.Name = "CheckEditPFE4"
        Me.CheckEditPFE4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditPFE4.Properties.Appearance.Options.UseFont = True
        Me.CheckEditPFE4.Properties.Caption = "Earning-04"
        Me.CheckEditPFE4.Properties.DisplayValueChecked = "1"
        Me.CheckEditPFE4.Properties.DisplayValueGrayed = "0"
        Me.CheckEditPFE4.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditPFE4.Properties.ValueChecked = "1"
        Me.CheckEditPFE4.Properties.ValueGrayed = "0"
        Me.CheckEditPFE4.Properties.ValueUnchecked = "0"
        Me.CheckEditPFE4.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditPFE4.TabIndex = 91
        '
        'CheckEditPFE2
        '
        Me.CheckEditPFE2.Location = New System.Drawing.Point(623, 157)
        Me.CheckEditPFE2.Name = "CheckEditPFE2"
        Me.CheckEditPFE2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditPFE2.Properties.Appearance.Options.UseFont = True
        Me.CheckEditPFE2.Properties.Caption = "Earning-02"
        Me.CheckEditPFE2.Properties.DisplayValueChecked = "1"
        Me.CheckEditPFE2.Properties.DisplayValueGrayed = "0"
        Me.CheckEditPFE2.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditPFE2.Properties.ValueChecked = "1"
        Me.CheckEditPFE2.Properties.ValueGrayed = "0"
        Me.CheckEditPFE2.Properties.ValueUnchecked = "0"
        Me.CheckEditPFE2.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditPFE2.TabIndex = 89
        '
        'CheckEditPFE9
        '
        Me.CheckEditPFE9.Location = New System.Drawing.Point(508, 257)
        Me.CheckEditPFE9.Name = "CheckEditPFE9"
        Me.CheckEditPFE9.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditPFE9.Properties.Appearance.Options.UseFont = True
        Me.CheckEditPFE9.Properties.Caption = "Earning-09"
        Me.CheckEditPFE9.Properties.DisplayValueChecked = "1"
        Me.CheckEditPFE9.Properties.DisplayValueGrayed = "0"
        Me.CheckEditPFE9.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditPFE9.Properties.ValueChecked = "1"
        Me.CheckEditPFE9.Properties.ValueGrayed = "0"
        Me.CheckEditPFE9.Properties.ValueUnchecked = "0"
        Me.CheckEditPFE9.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditPFE9.TabIndex = 96
        '
        'CheckEditPFE7
        '
        Me.CheckEditPFE7.Location = New System.Drawing.Point(508, 232)
        Me.CheckEditPFE7.Name = "CheckEditPFE7"
        Me.CheckEditPFE7.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditPFE7.Properties.Appearance.Options.UseFont = True
        Me.CheckEditPFE7.Properties.Caption = "Earning-07"
        Me.CheckEditPFE7.Properties.DisplayValueChecked = "1"
        Me.CheckEditPFE7.Properties.DisplayValueGrayed = "0"
        Me.CheckEditPFE7.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditPFE7.Properties.ValueChecked = "1"
        Me.CheckEditPFE7.Properties.ValueGrayed = "0"
        Me.CheckEditPFE7.Properties.ValueUnchecked = "0"
        Me.CheckEditPFE7.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditPFE7.TabIndex = 94
        '
        'CheckEditPFE5
        '
        Me.CheckEditPFE5.Location = New System.Drawing.Point(508, 207)
        Me.CheckEditPFE5.Name = "CheckEditPFE5"
        Me.CheckEditPFE5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditPFE5.Properties.Appearance.Options.UseFont = True
        Me.CheckEditPFE5.Properties.Caption = "Earning-05"
        Me.CheckEditPFE5.Properties.DisplayValueChecked = "1"
        Me.CheckEditPFE5.Properties.DisplayValueGrayed = "0"
        Me.CheckEditPFE5.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditPFE5.Properties.ValueChecked = "1"
        Me.CheckEditPFE5.Properties.ValueGrayed = "0"
        Me.CheckEditPFE5.Properties.ValueUnchecked = "0"
        Me.CheckEditPFE5.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditPFE5.TabIndex = 92
        '
        'CheckEditPFE3
        '
        Me.CheckEditPFE3.Location = New System.Drawing.Point(508, 182)
        Me.CheckEditPFE3.Name = "CheckEditPFE3"
        Me.CheckEditPFE3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditPFE3.Properties.Appearance.Options.UseFont = True
        Me.CheckEditPFE3.Properties.Caption = "Earning-03"
        Me.CheckEditPFE3.Properties.DisplayValueChecked = "1"
        Me.CheckEditPFE3.Properties.DisplayValueGrayed = "0"
        Me.CheckEditPFE3.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditPFE3.Properties.ValueChecked = "1"
        Me.CheckEditPFE3.Properties.ValueGrayed = "0"
        Me.CheckEditPFE3.Properties.ValueUnchecked = "0"
        Me.CheckEditPFE3.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditPFE3.TabIndex = 90
        '
        'CheckEditPFE1
        '
        Me.CheckEditPFE1.Location = New System.Drawing.Point(508, 157)
        Me.CheckEditPFE1.Name = "CheckEditPFE1"
        Me.CheckEditPFE1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditPFE1.Properties.Appearance.Options.UseFont = True
        Me.CheckEditPFE1.Properties.Caption = "Earning-01"
        Me.CheckEditPFE1.Properties.DisplayValueChecked = "1"
        Me.CheckEditPFE1.Properties.DisplayValueGrayed = "0"
        Me.CheckEditPFE1.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditPFE1.Properties.ValueChecked = "1"
        Me.CheckEditPFE1.Properties.ValueGrayed = "0"
        Me.CheckEditPFE1.Properties.ValueUnchecked = "0"
        Me.CheckEditPFE1.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditPFE1.TabIndex = 88
        '
        'CheckEditPFMedical
        '
        Me.CheckEditPFMedical.Location = New System.Drawing.Point(508, 132)
        Me.CheckEditPFMedical.Name = "CheckEditPFMedical"
        Me.CheckEditPFMedical.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditPFMedical.Properties.Appearance.Options.UseFont = True
        Me.CheckEditPFMedical.Properties.Caption = "Medical"
        Me.CheckEditPFMedical.Properties.DisplayValueChecked = "1"
        Me.CheckEditPFMedical.Properties.DisplayValueGrayed = "0"
        Me.CheckEditPFMedical.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditPFMedical.Properties.ValueChecked = "1"
        Me.CheckEditPFMedical.Properties.ValueGrayed = "0"
        Me.CheckEditPFMedical.Properties.ValueUnchecked = "0"
        Me.CheckEditPFMedical.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditPFMedical.TabIndex = 87
        '
        'CheckEditPFConv
        '
        Me.CheckEditPFConv.Location = New System.Drawing.Point(508, 107)
        Me.CheckEditPFConv.Name = "CheckEditPFConv"
        Me.CheckEditPFConv.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditPFConv.Properties.Appearance.Options.UseFont = True
        Me.CheckEditPFConv.Properties.Caption = "Conveyance"
        Me.CheckEditPFConv.Properties.DisplayValueChecked = "1"
        Me.CheckEditPFConv.Properties.DisplayValueGrayed = "0"
        Me.CheckEditPFConv.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditPFConv.Properties.ValueChecked = "1"
        Me.CheckEditPFConv.Properties.ValueGrayed = "0"
        Me.CheckEditPFConv.Properties.ValueUnchecked = "0"
        Me.CheckEditPFConv.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditPFConv.TabIndex = 86
        '
        'CheckEditPFDA
        '
        Me.CheckEditPFDA.Location = New System.Drawing.Point(508, 82)
        Me.CheckEditPFDA.Name = "CheckEditPFDA"
        Me.CheckEditPFDA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditPFDA.Properties.Appearance.Options.UseFont = True
        Me.CheckEditPFDA.Properties.Caption = "DA"
        Me.CheckEditPFDA.Properties.DisplayValueChecked = "1"
        Me.CheckEditPFDA.Properties.DisplayValueGrayed = "0"
        Me.CheckEditPFDA.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditPFDA.Properties.ValueChecked = "1"
        Me.CheckEditPFDA.Properties.ValueGrayed = "0"
        Me.CheckEditPFDA.Properties.ValueUnchecked = "0"
        Me.CheckEditPFDA.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditPFDA.TabIndex = 85
        '
        'CheckEditPFHRA
        '
        Me.CheckEditPFHRA.Location = New System.Drawing.Point(508, 57)
        Me.CheckEditPFHRA.Name = "CheckEditPFHRA"
        Me.CheckEditPFHRA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditPFHRA.Properties.Appearance.Options.UseFont = True
        Me.CheckEditPFHRA.Properties.Caption = "HRA"
        Me.CheckEditPFHRA.Properties.DisplayValueChecked = "1"
        Me.CheckEditPFHRA.Properties.DisplayValueGrayed = "0"
        Me.CheckEditPFHRA.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditPFHRA.Properties.ValueChecked = "1"
        Me.CheckEditPFHRA.Properties.ValueGrayed = "0"
        Me.CheckEditPFHRA.Properties.ValueUnchecked = "0"
        Me.CheckEditPFHRA.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditPFHRA.TabIndex = 84
        '
        'CheckEditPFBasic
        '
        Me.CheckEditPFBasic.Location = New System.Drawing.Point(508, 32)
        Me.CheckEditPFBasic.Name = "CheckEditPFBasic"
        Me.CheckEditPFBasic.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditPFBasic.Properties.Appearance.Options.UseFont = True
        Me.CheckEditPFBasic.Properties.Caption = "Basic"
        Me.CheckEditPFBasic.Properties.DisplayValueChecked = "1"
        Me.CheckEditPFBasic.Properties.DisplayValueGrayed = "0"
        Me.CheckEditPFBasic.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditPFBasic.Properties.ValueChecked = "1"
        Me.CheckEditPFBasic.Properties.ValueGrayed = "0"
        Me.CheckEditPFBasic.Properties.ValueUnchecked = "0"
        Me.CheckEditPFBasic.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditPFBasic.TabIndex = 83
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Underline)
        Me.LabelControl59.Appearance.Options.UseFont = True
        Me.LabelControl59.Location = New System.Drawing.Point(508, 12)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(210, 14)
        Me.LabelControl59.TabIndex = 82
        Me.LabelControl59.Text = "Amount on which PF will be deducted"
        '
        'TextEditPF22
        '
        Me.TextEditPF22.Location = New System.Drawing.Point(206, 265)
        Me.TextEditPF22.Name = "TextEditPF22"
        Me.TextEditPF22.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditPF22.Properties.Appearance.Options.UseFont = True
        Me.TextEditPF22.Properties.Mask.EditMask = "##.##"
        Me.TextEditPF22.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditPF22.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditPF22.Properties.MaxLength = 5
        Me.TextEditPF22.Size = New System.Drawing.Size(109, 20)
        Me.TextEditPF22.TabIndex = 81
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl58.Appearance.Options.UseFont = True
        Me.LabelControl58.Location = New System.Drawing.Point(17, 268)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(55, 14)
        Me.LabelControl58.TabIndex = 80
        Me.LabelControl58.Text = "PF A/C 22"
        '
        'TextEditPF21
        '
        Me.TextEditPF21.Location = New System.Drawing.Point(206, 239)
        Me.TextEditPF21.Name = "TextEditPF21"
        Me.TextEditPF21.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditPF21.Properties.Appearance.Options.UseFont = True
        Me.TextEditPF21.Properties.Mask.EditMask = "##.##"
        Me.TextEditPF21.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditPF21.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditPF21.Properties.MaxLength = 5
        Me.TextEditPF21.Size = New System.Drawing.Size(109, 20)
        Me.TextEditPF21.TabIndex = 79
        '
        'LabelControl57
        '
        Me.LabelControl57.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl57.Appearance.Options.UseFont = True
        Me.LabelControl57.Location = New System.Drawing.Point(17, 242)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(55, 14)
        Me.LabelControl57.TabIndex = 78
        Me.LabelControl57.Text = "PF A/C 21"
        '
        'TextEditPF02
        '
        Me.TextEditPF02.Location = New System.Drawing.Point(206, 213)
        Me.TextEditPF02.Name = "TextEditPF02"
        Me.TextEditPF02.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditPF02.Properties.Appearance.Options.UseFont = True
        Me.TextEditPF02.Properties.Mask.EditMask = "##.##"
        Me.TextEditPF02.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditPF02.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditPF02.Properties.MaxLength = 5
        Me.TextEditPF02.Size = New System.Drawing.Size(109, 20)
        Me.TextEditPF02.TabIndex = 77
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.Location = New System.Drawing.Point(17, 216)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(55, 14)
        Me.LabelControl56.TabIndex = 76
        Me.LabelControl56.Text = "PF A/C 02"
        '
        'TextEditPFRound
        '
        Me.TextEditPFRound.Location = New System.Drawing.Point(206, 187)
        Me.TextEditPFRound.Name = "TextEditPFRound"
        Me.TextEditPFRound.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditPFRound.Properties.Appearance.Options.UseFont = True
        Me.TextEditPFRound.Properties.Mask.EditMask = "##.##"
        Me.TextEditPFRound.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditPFRound.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditPFRound.Properties.MaxLength = 1
        Me.TextEditPFRound.Size = New System.Drawing.Size(109, 20)
        Me.TextEditPFRound.TabIndex = 75
        '
        'LabelControl55
        '
        Me.LabelControl55.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl55.Appearance.Options.UseFont = True
        Me.LabelControl55.Location = New System.Drawing.Point(17, 190)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(171, 14)
        Me.LabelControl55.TabIndex = 74
        Me.LabelControl55.Text = "Rounding with decimal place of"
        '
        'TextEditPFVPFDec
        '
        Me.TextEditPFVPFDec.Location = New System.Drawing.Point(206, 161)
        Me.TextEditPFVPFDec.Name = "TextEditPFVPFDec"
        Me.TextEditPFVPFDec.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditPFVPFDec.Properties.Appearance.Options.UseFont = True
        Me.TextEditPFVPFDec.Properties.Mask.EditMask = "##.##"
        Me.TextEditPFVPFDec.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditPFVPFDec.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditPFVPFDec.Properties.MaxLength = 5
        Me.TextEditPFVPFDec.Size = New System.Drawing.Size(109, 20)
        Me.TextEditPFVPFDec.TabIndex = 73
        '
        'LabelControl54
        '
        Me.LabelControl54.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl54.Appearance.Options.UseFont = True
        Me.LabelControl54.Location = New System.Drawing.Point(17, 164)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(146, 14)
        Me.LabelControl54.TabIndex = 72
        Me.LabelControl54.Text = "Employees VPF Decuction "
        '
        'TextEditPFPFDec
        '
        Me.TextEditPFPFDec.Location = New System.Drawing.Point(206, 135)
        Me.TextEditPFPFDec.Name = "TextEditPFPFDec"
        Me.TextEditPFPFDec.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditPFPFDec.Properties.Appearance.Options.UseFont = True
        Me.TextEditPFPFDec.Properties.Mask.EditMask = "##.##"
        Me.TextEditPFPFDec.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditPFPFDec.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditPFPFDec.Properties.MaxLength = 5
        Me.TextEditPFPFDec.Size = New System.Drawing.Size(109, 20)
        Me.TextEditPFPFDec.TabIndex = 71
        '
        'LabelControl53
        '
        Me.LabelControl53.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl53.Appearance.Options.UseFont = True
        Me.LabelControl53.Location = New System.Drawing.Point(17, 138)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(138, 14)
        Me.LabelControl53.TabIndex = 70
        Me.LabelControl53.Text = "Employees PF Decuction "
        '
        'TextEditPFFPRDec
        '
        Me.TextEditPFFPRDec.Location = New System.Drawing.Point(206, 109)
        Me.TextEditPFFPRDec.Name = "TextEditPFFPRDec"
        Me.TextEditPFFPRDec.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditPFFPRDec.Properties.Appearance.Options.UseFont = True
        Me.TextEditPFFPRDec.Properties.Mask.EditMask = "##.##"
        Me.TextEditPFFPRDec.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditPFFPRDec.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditPFFPRDec.Properties.MaxLength = 5
        Me.TextEditPFFPRDec.Size = New System.Drawing.Size(109, 20)
        Me.TextEditPFFPRDec.TabIndex = 69
        '
        'LabelControl52
        '
        Me.LabelControl52.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl52.Appearance.Options.UseFont = True
        Me.LabelControl52.Location = New System.Drawing.Point(17, 112)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(151, 14)
        Me.LabelControl52.TabIndex = 68
        Me.LabelControl52.Text = "Employeer's FPF Decuction "
        '
        'TextEditPFEPRDec
        '
        Me.TextEditPFEPRDec.Location = New System.Drawing.Point(206, 83)
        Me.TextEditPFEPRDec.Name = "TextEditPFEPRDec"
        Me.TextEditPFEPRDec.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditPFEPRDec.Properties.Appearance.Options.UseFont = True
        Me.TextEditPFEPRDec.Properties.Mask.EditMask = "##.##"
        Me.TextEditPFEPRDec.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditPFEPRDec.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditPFEPRDec.Properties.MaxLength = 5
        Me.TextEditPFEPRDec.Size = New System.Drawing.Size(109, 20)
        Me.TextEditPFEPRDec.TabIndex = 67
        '
        'LabelControl51
        '
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl51.Appearance.Options.UseFont = True
        Me.LabelControl51.Location = New System.Drawing.Point(17, 86)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(152, 14)
        Me.LabelControl51.TabIndex = 66
        Me.LabelControl51.Text = "Employeer's EPF Decuction "
        '
        'TextEditPFPRErDec
        '
        Me.TextEditPFPRErDec.Location = New System.Drawing.Point(206, 57)
        Me.TextEditPFPRErDec.Name = "TextEditPFPRErDec"
        Me.TextEditPFPRErDec.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditPFPRErDec.Properties.Appearance.Options.UseFont = True
        Me.TextEditPFPRErDec.Properties.Mask.EditMask = "##.##"
        Me.TextEditPFPRErDec.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditPFPRErDec.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditPFPRErDec.Properties.MaxLength = 5
        Me.TextEditPFPRErDec.Size = New System.Drawing.Size(109, 20)
        Me.TextEditPFPRErDec.TabIndex = 65
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl37.Appearance.Options.UseFont = True
        Me.LabelControl37.Location = New System.Drawing.Point(17, 60)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(145, 14)
        Me.LabelControl37.TabIndex = 64
        Me.LabelControl37.Text = "Employeer's PF Decuction "
        '
        'TextEditPFLimite
        '
        Me.TextEditPFLimite.Location = New System.Drawing.Point(206, 31)
        Me.TextEditPFLimite.Name = "TextEditPFLimite"
        Me.TextEditPFLimite.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditPFLimite.Properties.Appearance.Options.UseFont = True
        Me.TextEditPFLimite.Properties.Mask.EditMask = "######.##"
        Me.TextEditPFLimite.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditPFLimite.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextEditPFLimite.Properties.MaxLength = 9
        Me.TextEditPFLimite.Size = New System.Drawing.Size(109, 20)
        Me.TextEditPFLimite.TabIndex = 63
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.Location = New System.Drawing.Point(17, 34)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(123, 14)
        Me.LabelControl36.TabIndex = 62
        Me.LabelControl36.Text = "Limite of PF deduction"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIEOT)
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIE10)
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIE8)
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIE6)
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIE4)
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIE2)
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIE9)
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIE7)
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIE5)
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIE3)
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIE1)
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIMedical)
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIConv)
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIDA)
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIHRA)
        Me.XtraTabPage3.Controls.Add(Me.CheckEditESIBasic)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl60)
        Me.XtraTabPage3.Controls.Add(Me.TextEditESIRound)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl61)
        Me.XtraTabPage3.Controls.Add(Me.TextEditESIEpDec)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl62)
        Me.XtraTabPage3.Controls.Add(Me.TextEditESIErDec)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl63)
        Me.XtraTabPage3.Controls.Add(Me.TextEditESILimite)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl64)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.PageVisible = False
        Me.XtraTabPage3.Size = New System.Drawing.Size(1028, 504)
        Me.XtraTabPage3.Text = "ESI Setup"
        '
        'CheckEditESIEOT
        '
        Me.CheckEditESIEOT.Location = New System.Drawing.Point(508, 282)
        Me.CheckEditESIEOT.Name = "CheckEditESIEOT"
        Me.CheckEditESIEOT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIEOT.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIEOT.Properties.Caption = "OT"
        Me.CheckEditESIEOT.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIEOT.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIEOT.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIEOT.Properties.ValueChecked = "1"
        Me.CheckEditESIEOT.Properties.ValueGrayed = "0"
        Me.CheckEditESIEOT.Properties.ValueUnchecked = "0"
        Me.CheckEditESIEOT.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIEOT.TabIndex = 122
        '
        'CheckEditESIE10
        '
        Me.CheckEditESIE10.Location = New System.Drawing.Point(623, 257)
        Me.CheckEditESIE10.Name = "CheckEditESIE10"
        Me.CheckEditESIE10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIE10.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIE10.Properties.Caption = "Earning-10"
        Me.CheckEditESIE10.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIE10.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIE10.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIE10.Properties.ValueChecked = "1"
        Me.CheckEditESIE10.Properties.ValueGrayed = "0"
        Me.CheckEditESIE10.Properties.ValueUnchecked = "0"
        Me.CheckEditESIE10.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIE10.TabIndex = 121
        '
        'CheckEditESIE8
        '
        Me.CheckEditESIE8.Location = New System.Drawing.Point(623, 232)
        Me.CheckEditESIE8.Name = "CheckEditESIE8"
        Me.CheckEditESIE8.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIE8.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIE8.Properties.Caption = "Earning-08"
        Me.CheckEditESIE8.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIE8.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIE8.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIE8.Properties.ValueChecked = "1"
        Me.CheckEditESIE8.Properties.ValueGrayed = "0"
        Me.CheckEditESIE8.Properties.ValueUnchecked = "0"
        Me.CheckEditESIE8.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIE8.TabIndex = 119
        '
        'CheckEditESIE6
        '
        Me.CheckEditESIE6.Location = New System.Drawing.Point(623, 207)
        Me.CheckEditESIE6.Name = "CheckEditESIE6"
        Me.CheckEditESIE6.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIE6.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIE6.Properties.Caption = "Earning-06"
        Me.CheckEditESIE6.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIE6.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIE6.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIE6.Properties.ValueChecked = "1"
        Me.CheckEditESIE6.Properties.ValueGrayed = "0"
        Me.CheckEditESIE6.Properties.ValueUnchecked = "0"
        Me.CheckEditESIE6.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIE6.TabIndex = 117
        '
        'CheckEditESIE4
        '
        Me.CheckEditESIE4.Location = New System.Drawing.Point(623, 182)
        Me.CheckEditESIE4.Name = "CheckEditESIE4"
        Me.CheckEditESIE4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditESIE4.Properties.Appearance.Options.UseFont = True
        Me.CheckEditESIE4.Properties.Caption = "Earning-04"
        Me.CheckEditESIE4.Properties.DisplayValueChecked = "1"
        Me.CheckEditESIE4.Properties.DisplayValueGrayed = "0"
        Me.CheckEditESIE4.Properties.DisplayValueUnchecked = "0"
        Me.CheckEditESIE4.Properties.ValueChecked = "1"
        Me.CheckEditESIE4.Properties.ValueGrayed = "0"
        Me.CheckEditESIE4.Properties.ValueUnchecked = "0"
        Me.CheckEditESIE4.Size = New System.Drawing.Size(109, 19)
        Me.CheckEditESIE4.TabIndex = 115
    End Sub
End Class
