Imports System.ComponentModel

Partial Class XtraPayrollSetup
  Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Dim resources As System.ComponentModel.ComponentResourceManager = New ComponentResourceManager(GetType(XtraPayrollSetup))
        Me.GroupControl2.Controls.Add(Me.GridLookUpEditFormulaD2)
        Me.GroupControl2.Controls.Add(Me.GridLookUpEditFormulaD1)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.LabelControl9)
        Me.GroupControl2.Controls.Add(Me.LabelControl10)
        Me.GroupControl2.Controls.Add(Me.LabelControl11)
        Me.GroupControl2.Controls.Add(Me.LabelControl12)
        Me.GroupControl2.Controls.Add(Me.LabelControl13)
        Me.GroupControl2.Location = New System.Drawing.Point(428, 4)
        Me.GroupControl2.LookAndFeel.SkinName = "iMaginary"
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(418, 472)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "Deductions"
        '
        'PictureEdit21
        '
        Me.PictureEdit21.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit21.EditValue = resources.GetObject("PictureEdit21.EditValue")
        Me.PictureEdit21.Location = New System.Drawing.Point(323, 310)
        Me.PictureEdit21.Name = "PictureEdit21"
        Me.PictureEdit21.Properties.AllowFocused = False
        Me.PictureEdit21.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit21.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit21.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit21.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit21.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit21.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit21.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit21.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit21.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit21.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit21.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit21.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit21.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit21.TabIndex = 121
        '
        'PictureEdit20
        '
        Me.PictureEdit20.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit20.EditValue = resources.GetObject("PictureEdit20.EditValue")
        Me.PictureEdit20.Location = New System.Drawing.Point(323, 285)
        Me.PictureEdit20.Name = "PictureEdit20"
        Me.PictureEdit20.Properties.AllowFocused = False
        Me.PictureEdit20.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit20.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit20.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit20.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit20.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit20.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit20.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit20.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit20.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit20.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit20.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit20.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit20.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit20.TabIndex = 120
        '
        'PictureEdit19
        '
        Me.PictureEdit19.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit19.EditValue = resources.GetObject("PictureEdit19.EditValue")
        Me.PictureEdit19.Location = New System.Drawing.Point(323, 259)
        Me.PictureEdit19.Name = "PictureEdit19"
        Me.PictureEdit19.Properties.AllowFocused = False
        Me.PictureEdit19.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit19.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit19.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit19.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit19.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit19.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit19.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit19.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit19.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit19.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit19.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit19.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit19.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit19.TabIndex = 119
        '
        'PictureEdit18
        '
        Me.PictureEdit18.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit18.EditValue = resources.GetObject("PictureEdit18.EditValue")
        Me.PictureEdit18.Location = New System.Drawing.Point(323, 233)
        Me.PictureEdit18.Name = "PictureEdit18"
        Me.PictureEdit18.Properties.AllowFocused = False
        Me.PictureEdit18.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit18.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit18.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit18.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit18.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit18.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit18.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit18.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit18.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit18.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit18.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit18.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit18.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit18.TabIndex = 118
        '
        'PictureEdit17
        '
        Me.PictureEdit17.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit17.EditValue = resources.GetObject("PictureEdit17.EditValue")
        Me.PictureEdit17.Location = New System.Drawing.Point(323, 207)
        Me.PictureEdit17.Name = "PictureEdit17"
        Me.PictureEdit17.Properties.AllowFocused = False
        Me.PictureEdit17.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit17.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit17.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit17.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit17.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit17.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit17.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit17.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit17.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit17.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit17.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit17.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit17.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit17.TabIndex = 117
        '
        'PictureEdit16
        '
        Me.PictureEdit16.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit16.EditValue = resources.GetObject("PictureEdit16.EditValue")
        Me.PictureEdit16.Location = New System.Drawing.Point(323, 181)
        Me.PictureEdit16.Name = "PictureEdit16"
        Me.PictureEdit16.Properties.AllowFocused = False
        Me.PictureEdit16.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit16.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit16.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit16.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit16.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit16.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit16.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit16.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit16.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit16.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit16.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit16.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit16.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit16.TabIndex = 116
        '
        'PictureEdit15
        '
        Me.PictureEdit15.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit15.EditValue = resources.GetObject("PictureEdit15.EditValue")
        Me.PictureEdit15.Location = New System.Drawing.Point(323, 154)
        Me.PictureEdit15.Name = "PictureEdit15"
        Me.PictureEdit15.Properties.AllowFocused = False
        Me.PictureEdit15.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit15.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit15.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit15.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit15.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit15.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit15.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit15.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit15.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit15.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit15.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit15.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit15.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit15.TabIndex = 115
        '
        'CheckEditRndD11
        '
        Me.CheckEditRndD11.Location = New System.Drawing.Point(355, 311)
        Me.CheckEditRndD11.Name = "CheckEditRndD11"
        Me.CheckEditRndD11.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditRndD11.Properties.Appearance.Options.UseFont = True
        Me.CheckEditRndD11.Properties.Caption = ""
        Me.CheckEditRndD11.Properties.DisplayValueChecked = "Y"
        Me.CheckEditRndD11.Properties.DisplayValueGrayed = "N"
        Me.CheckEditRndD11.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditRndD11.Properties.ValueChecked = "Y"
        Me.CheckEditRndD11.Properties.ValueGrayed = "N"
        Me.CheckEditRndD11.Properties.ValueUnchecked = "N"
        Me.CheckEditRndD11.Size = New System.Drawing.Size(18, 19)
        Me.CheckEditRndD11.TabIndex = 43
        '
        'PictureEdit14
        '
        Me.PictureEdit14.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit14.EditValue = resources.GetObject("PictureEdit14.EditValue")
        Me.PictureEdit14.Location = New System.Drawing.Point(323, 128)
        Me.PictureEdit14.Name = "PictureEdit14"
        Me.PictureEdit14.Properties.AllowFocused = False
        Me.PictureEdit14.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit14.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit14.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit14.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit14.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit14.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit14.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit14.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit14.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit14.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit14.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit14.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit14.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit14.TabIndex = 114
        '
        'CheckEditRndD10
        '
        Me.CheckEditRndD10.Location = New System.Drawing.Point(355, 285)
        Me.CheckEditRndD10.Name = "CheckEditRndD10"
        Me.CheckEditRndD10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditRndD10.Properties.Appearance.Options.UseFont = True
        Me.CheckEditRndD10.Properties.Caption = ""
        Me.CheckEditRndD10.Properties.DisplayValueChecked = "Y"
        Me.CheckEditRndD10.Properties.DisplayValueGrayed = "N"
        Me.CheckEditRndD10.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditRndD10.Properties.ValueChecked = "Y"
        Me.CheckEditRndD10.Properties.ValueGrayed = "N"
        Me.CheckEditRndD10.Properties.ValueUnchecked = "N"
        Me.CheckEditRndD10.Size = New System.Drawing.Size(18, 19)
        Me.CheckEditRndD10.TabIndex = 40
        '
        'PictureEdit13
        '
        Me.PictureEdit13.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit13.EditValue = resources.GetObject("PictureEdit13.EditValue")
        Me.PictureEdit13.Location = New System.Drawing.Point(323, 102)
        Me.PictureEdit13.Name = "PictureEdit13"
        Me.PictureEdit13.Properties.AllowFocused = False
        Me.PictureEdit13.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit13.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit13.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit13.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit13.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit13.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit13.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit13.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit13.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit13.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit13.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit13.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit13.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit13.TabIndex = 113
        '
        'CheckEditRndD9
        '
        Me.CheckEditRndD9.Location = New System.Drawing.Point(355, 259)
        Me.CheckEditRndD9.Name = "CheckEditRndD9"
        Me.CheckEditRndD9.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditRndD9.Properties.Appearance.Options.UseFont = True
        Me.CheckEditRndD9.Properties.Caption = ""
        Me.CheckEditRndD9.Properties.DisplayValueChecked = "Y"
        Me.CheckEditRndD9.Properties.DisplayValueGrayed = "N"
        Me.CheckEditRndD9.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditRndD9.Properties.ValueChecked = "Y"
        Me.CheckEditRndD9.Properties.ValueGrayed = "N"
        Me.CheckEditRndD9.Properties.ValueUnchecked = "N"
        Me.CheckEditRndD9.Size = New System.Drawing.Size(18, 19)
        Me.CheckEditRndD9.TabIndex = 36
        '
        'PictureEdit12
        '
        Me.PictureEdit12.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit12.EditValue = resources.GetObject("PictureEdit12.EditValue")
        Me.PictureEdit12.Location = New System.Drawing.Point(323, 76)
        Me.PictureEdit12.Name = "PictureEdit12"
        Me.PictureEdit12.Properties.AllowFocused = False
        Me.PictureEdit12.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit12.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit12.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit12.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit12.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit12.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit12.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit12.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit12.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit12.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit12.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit12.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit12.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit12.TabIndex = 112
        '
        'CheckEditRndD8
        '
        Me.CheckEditRndD8.Location = New System.Drawing.Point(355, 233)
        Me.CheckEditRndD8.Name = "CheckEditRndD8"
        Me.CheckEditRndD8.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditRndD8.Properties.Appearance.Options.UseFont = True
        Me.CheckEditRndD8.Properties.Caption = ""
        Me.CheckEditRndD8.Properties.DisplayValueChecked = "Y"
        Me.CheckEditRndD8.Properties.DisplayValueGrayed = "N"
        Me.CheckEditRndD8.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditRndD8.Properties.ValueChecked = "Y"
        Me.CheckEditRndD8.Properties.ValueGrayed = "N"
        Me.CheckEditRndD8.Properties.ValueUnchecked = "N"
        Me.CheckEditRndD8.Size = New System.Drawing.Size(18, 19)
        Me.CheckEditRndD8.TabIndex = 32
        '
        'PictureEdit11
        '
        Me.PictureEdit11.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit11.EditValue = resources.GetObject("PictureEdit11.EditValue")
        Me.PictureEdit11.Location = New System.Drawing.Point(323, 50)
        Me.PictureEdit11.Name = "PictureEdit11"
        Me.PictureEdit11.Properties.AllowFocused = False
        Me.PictureEdit11.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit11.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit11.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit11.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit11.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit11.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit11.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit11.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit11.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit11.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit11.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit11.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit11.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit11.TabIndex = 111
        '
        'CheckEditRndD7
        '
        Me.CheckEditRndD7.Location = New System.Drawing.Point(355, 207)
        Me.CheckEditRndD7.Name = "CheckEditRndD7"
        Me.CheckEditRndD7.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditRndD7.Properties.Appearance.Options.UseFont = True
        Me.CheckEditRndD7.Properties.Caption = ""
        Me.CheckEditRndD7.Properties.DisplayValueChecked = "Y"
        Me.CheckEditRndD7.Properties.DisplayValueGrayed = "N"
        Me.CheckEditRndD7.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditRndD7.Properties.ValueChecked = "Y"
        Me.CheckEditRndD7.Properties.ValueGrayed = "N"
        Me.CheckEditRndD7.Properties.ValueUnchecked = "N"
        Me.CheckEditRndD7.Size = New System.Drawing.Size(18, 19)
        Me.CheckEditRndD7.TabIndex = 28
        '
        'CheckEditRndD6
        '
        Me.CheckEditRndD6.Location = New System.Drawing.Point(355, 181)
        Me.CheckEditRndD6.Name = "CheckEditRndD6"
        Me.CheckEditRndD6.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditRndD6.Properties.Appearance.Options.UseFont = True
        Me.CheckEditRndD6.Properties.Caption = ""
        Me.CheckEditRndD6.Properties.DisplayValueChecked = "Y"
        Me.CheckEditRndD6.Properties.DisplayValueGrayed = "N"
        Me.CheckEditRndD6.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditRndD6.Properties.ValueChecked = "Y"
        Me.CheckEditRndD6.Properties.ValueGrayed = "N"
        Me.CheckEditRndD6.Properties.ValueUnchecked = "N"
        Me.CheckEditRndD6.Size = New System.Drawing.Size(18, 19)
        Me.CheckEditRndD6.TabIndex = 24
        '
        'CheckEditRndD5
        '
        Me.CheckEditRndD5.Location = New System.Drawing.Point(355, 155)
        Me.CheckEditRndD5.Name = "CheckEditRndD5"
        Me.CheckEditRndD5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditRndD5.Properties.Appearance.Options.UseFont = True
        Me.CheckEditRndD5.Properties.Caption = ""
        Me.CheckEditRndD5.Properties.DisplayValueChecked = "Y"
        Me.CheckEditRndD5.Properties.DisplayValueGrayed = "N"
        Me.CheckEditRndD5.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditRndD5.Properties.ValueChecked = "Y"
        Me.CheckEditRndD5.Properties.ValueGrayed = "N"
        Me.CheckEditRndD5.Properties.ValueUnchecked = "N"
        Me.CheckEditRndD5.Size = New System.Drawing.Size(18, 19)
        Me.CheckEditRndD5.TabIndex = 20
        '
        'CheckEditRndD4
        '
        Me.CheckEditRndD4.Location = New System.Drawing.Point(355, 129)
        Me.CheckEditRndD4.Name = "CheckEditRndD4"
        Me.CheckEditRndD4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditRndD4.Properties.Appearance.Options.UseFont = True
        Me.CheckEditRndD4.Properties.Caption = ""
        Me.CheckEditRndD4.Properties.DisplayValueChecked = "Y"
        Me.CheckEditRndD4.Properties.DisplayValueGrayed = "N"
        Me.CheckEditRndD4.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditRndD4.Properties.ValueChecked = "Y"
        Me.CheckEditRndD4.Properties.ValueGrayed = "N"
        Me.CheckEditRndD4.Properties.ValueUnchecked = "N"
        Me.CheckEditRndD4.Size = New System.Drawing.Size(18, 19)
        Me.CheckEditRndD4.TabIndex = 16
        '
        'CheckEditRndD3
        '
        Me.CheckEditRndD3.Location = New System.Drawing.Point(355, 103)
        Me.CheckEditRndD3.Name = "CheckEditRndD3"
        Me.CheckEditRndD3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditRndD3.Properties.Appearance.Options.UseFont = True
        Me.CheckEditRndD3.Properties.Caption = ""
        Me.CheckEditRndD3.Properties.DisplayValueChecked = "Y"
        Me.CheckEditRndD3.Properties.DisplayValueGrayed = "N"
        Me.CheckEditRndD3.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditRndD3.Properties.ValueChecked = "Y"
        Me.CheckEditRndD3.Properties.ValueGrayed = "N"
        Me.CheckEditRndD3.Properties.ValueUnchecked = "N"
        Me.CheckEditRndD3.Size = New System.Drawing.Size(18, 19)
        Me.CheckEditRndD3.TabIndex = 12
        '
        'CheckEditRndD2
        '
        Me.CheckEditRndD2.Location = New System.Drawing.Point(355, 75)
        Me.CheckEditRndD2.Name = "CheckEditRndD2"
        Me.CheckEditRndD2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditRndD2.Properties.Appearance.Options.UseFont = True
        Me.CheckEditRndD2.Properties.Caption = ""
        Me.CheckEditRndD2.Properties.DisplayValueChecked = "Y"
        Me.CheckEditRndD2.Properties.DisplayValueGrayed = "N"
        Me.CheckEditRndD2.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditRndD2.Properties.ValueChecked = "Y"
        Me.CheckEditRndD2.Properties.ValueGrayed = "N"
        Me.CheckEditRndD2.Properties.ValueUnchecked = "N"
        Me.CheckEditRndD2.Size = New System.Drawing.Size(18, 19)
        Me.CheckEditRndD2.TabIndex = 8
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(348, 30)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(35, 14)
        Me.LabelControl16.TabIndex = 111
        Me.LabelControl16.Text = "Round"
        '
        'CheckEditRndD1
        '
        Me.CheckEditRndD1.Location = New System.Drawing.Point(355, 48)
        Me.CheckEditRndD1.Name = "CheckEditRndD1"
        Me.CheckEditRndD1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckEditRndD1.Properties.Appearance.Options.UseFont = True
        Me.CheckEditRndD1.Properties.Caption = ""
        Me.CheckEditRndD1.Properties.DisplayValueChecked = "Y"
        Me.CheckEditRndD1.Properties.DisplayValueGrayed = "N"
        Me.CheckEditRndD1.Properties.DisplayValueUnchecked = "N"
        Me.CheckEditRndD1.Properties.ValueChecked = "Y"
        Me.CheckEditRndD1.Properties.ValueGrayed = "N"
        Me.CheckEditRndD1.Properties.ValueUnchecked = "N"
        Me.CheckEditRndD1.Size = New System.Drawing.Size(18, 19)
        Me.CheckEditRndD1.TabIndex = 4
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(103, 313)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(23, 14)
        Me.LabelControl14.TabIndex = 99
        Me.LabelControl14.Text = "TDS"
        '
        'TextEditTDSE
        '
        Me.TextEditTDSE.Location = New System.Drawing.Point(134, 310)
        Me.TextEditTDSE.Name = "TextEditTDSE"
        Me.TextEditTDSE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditTDSE.Properties.Appearance.Options.UseFont = True
        Me.TextEditTDSE.Properties.Mask.EditMask = "######.##"
        Me.TextEditTDSE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditTDSE.Properties.MaxLength = 9
        Me.TextEditTDSE.Size = New System.Drawing.Size(100, 20)
        Me.TextEditTDSE.TabIndex = 41
        '
        'GridLookUpEditFormulaD11
        '
        Me.GridLookUpEditFormulaD11.Location = New System.Drawing.Point(240, 310)
        Me.GridLookUpEditFormulaD11.Name = "GridLookUpEditFormulaD11"
        Me.GridLookUpEditFormulaD11.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridLookUpEditFormulaD11.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GridLookUpEditFormulaD11.Properties.Appearance.Options.UseFont = True
        Me.GridLookUpEditFormulaD11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpEditFormulaD11.Properties.DataSource = Me.PAYFORMULABindingSource
        Me.GridLookUpEditFormulaD11.Properties.DisplayMember = "CODE"
        Me.GridLookUpEditFormulaD11.Properties.NullText = ""
        Me.GridLookUpEditFormulaD11.Properties.ValueMember = "CODE"
        Me.GridLookUpEditFormulaD11.Properties.View = Me.GridView21
        Me.GridLookUpEditFormulaD11.Size = New System.Drawing.Size(77, 20)
        Me.GridLookUpEditFormulaD11.TabIndex = 42
        '
        'PAYFORMULABindingSource
        '
        Me.PAYFORMULABindingSource.DataMember = "PAY_FORMULA"
        Me.PAYFORMULABindingSource.DataSource = Me.CYNOTRADataSet
        '
        'CYNOTRADataSet
        '
        Me.CYNOTRADataSet.DataSetName = "CYNOTRADataSet"
        Me.CYNOTRADataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView21
        '
        Me.GridView21.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn41, Me.GridColumn42})
        Me.GridView21.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView21.Name = "GridView21"
        Me.GridView21.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView21.OptionsView.ShowGroupPanel = False
        '
        'GridColumn41
        '
        Me.GridColumn41.Caption = "Code"
        Me.GridColumn41.FieldName = "CODE"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 0
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "Formula"
        Me.GridColumn42.FieldName = "FORM"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 1
        '
        'TextEditRate10
        '
        Me.TextEditRate10.Location = New System.Drawing.Point(134, 284)
        Me.TextEditRate10.Name = "TextEditRate10"
        Me.TextEditRate10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRate10.Properties.Appearance.Options.UseFont = True
        Me.TextEditRate10.Properties.Mask.EditMask = "######.##"
        Me.TextEditRate10.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRate10.Properties.MaxLength = 9
        Me.TextEditRate10.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRate10.TabIndex = 38
        '
        'TextEditDescp10
        '
        Me.TextEditDescp10.Location = New System.Drawing.Point(28, 284)
        Me.TextEditDescp10.Name = "TextEditDescp10"
        Me.TextEditDescp10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescp10.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescp10.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescp10.TabIndex = 37
        '
        'TextEditRate9
        '
        Me.TextEditRate9.Location = New System.Drawing.Point(134, 258)
        Me.TextEditRate9.Name = "TextEditRate9"
        Me.TextEditRate9.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRate9.Properties.Appearance.Options.UseFont = True
        Me.TextEditRate9.Properties.Mask.EditMask = "######.##"
        Me.TextEditRate9.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRate9.Properties.MaxLength = 9
        Me.TextEditRate9.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRate9.TabIndex = 34
        '
        'TextEditDescp9
        '
        Me.TextEditDescp9.Location = New System.Drawing.Point(28, 258)
        Me.TextEditDescp9.Name = "TextEditDescp9"
        Me.TextEditDescp9.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescp9.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescp9.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescp9.TabIndex = 33
        '
        'TextEditRate8
        '
        Me.TextEditRate8.Location = New System.Drawing.Point(134, 232)
        Me.TextEditRate8.Name = "TextEditRate8"
        Me.TextEditRate8.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRate8.Properties.Appearance.Options.UseFont = True
        Me.TextEditRate8.Properties.Mask.EditMask = "######.##"
        Me.TextEditRate8.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRate8.Properties.MaxLength = 9
        Me.TextEditRate8.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRate8.TabIndex = 30
        '
        'TextEditDescp8
        '
        Me.TextEditDescp8.Location = New System.Drawing.Point(28, 232)
        Me.TextEditDescp8.Name = "TextEditDescp8"
        Me.TextEditDescp8.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescp8.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescp8.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescp8.TabIndex = 29
        '
        'TextEditRate7
        '
        Me.TextEditRate7.Location = New System.Drawing.Point(134, 206)
        Me.TextEditRate7.Name = "TextEditRate7"
        Me.TextEditRate7.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRate7.Properties.Appearance.Options.UseFont = True
        Me.TextEditRate7.Properties.Mask.EditMask = "######.##"
        Me.TextEditRate7.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRate7.Properties.MaxLength = 9
        Me.TextEditRate7.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRate7.TabIndex = 26
        '
        'TextEditDescp7
        '
        Me.TextEditDescp7.Location = New System.Drawing.Point(28, 206)
        Me.TextEditDescp7.Name = "TextEditDescp7"
        Me.TextEditDescp7.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescp7.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescp7.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescp7.TabIndex = 25
        '
        'TextEditRate6
        '
        Me.TextEditRate6.Location = New System.Drawing.Point(134, 180)
        Me.TextEditRate6.Name = "TextEditRate6"
        Me.TextEditRate6.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRate6.Properties.Appearance.Options.UseFont = True
        Me.TextEditRate6.Properties.Mask.EditMask = "######.##"
        Me.TextEditRate6.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRate6.Properties.MaxLength = 9
        Me.TextEditRate6.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRate6.TabIndex = 22
        '
        'TextEditDescp6
        '
        Me.TextEditDescp6.Location = New System.Drawing.Point(28, 180)
        Me.TextEditDescp6.Name = "TextEditDescp6"
        Me.TextEditDescp6.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescp6.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescp6.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescp6.TabIndex = 21
        '
        'TextEditRate5
        '
        Me.TextEditRate5.Location = New System.Drawing.Point(134, 154)
        Me.TextEditRate5.Name = "TextEditRate5"
        Me.TextEditRate5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRate5.Properties.Appearance.Options.UseFont = True
        Me.TextEditRate5.Properties.Mask.EditMask = "######.##"
        Me.TextEditRate5.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRate5.Properties.MaxLength = 9
        Me.TextEditRate5.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRate5.TabIndex = 18
        '
        'TextEditDescp5
        '
        Me.TextEditDescp5.Location = New System.Drawing.Point(28, 154)
        Me.TextEditDescp5.Name = "TextEditDescp5"
        Me.TextEditDescp5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescp5.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescp5.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescp5.TabIndex = 17
        '
        'TextEditRate4
        '
        Me.TextEditRate4.Location = New System.Drawing.Point(134, 128)
        Me.TextEditRate4.Name = "TextEditRate4"
        Me.TextEditRate4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRate4.Properties.Appearance.Options.UseFont = True
        Me.TextEditRate4.Properties.Mask.EditMask = "######.##"
        Me.TextEditRate4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRate4.Properties.MaxLength = 9
        Me.TextEditRate4.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRate4.TabIndex = 14
        '
        'TextEditDescp4
        '
        Me.TextEditDescp4.Location = New System.Drawing.Point(28, 128)
        Me.TextEditDescp4.Name = "TextEditDescp4"
        Me.TextEditDescp4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescp4.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescp4.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescp4.TabIndex = 13
        '
        'TextEditRate3
        '
        Me.TextEditRate3.Location = New System.Drawing.Point(134, 102)
        Me.TextEditRate3.Name = "TextEditRate3"
        Me.TextEditRate3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRate3.Properties.Appearance.Options.UseFont = True
        Me.TextEditRate3.Properties.Mask.EditMask = "######.##"
        Me.TextEditRate3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRate3.Properties.MaxLength = 9
        Me.TextEditRate3.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRate3.TabIndex = 10
        '
        'TextEditDescp3
        '
        Me.TextEditDescp3.Location = New System.Drawing.Point(28, 102)
        Me.TextEditDescp3.Name = "TextEditDescp3"
        Me.TextEditDescp3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescp3.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescp3.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescp3.TabIndex = 9
        '
        'TextEditRate2
        '
        Me.TextEditRate2.Location = New System.Drawing.Point(134, 76)
        Me.TextEditRate2.Name = "TextEditRate2"
        Me.TextEditRate2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRate2.Properties.Appearance.Options.UseFont = True
        Me.TextEditRate2.Properties.Mask.EditMask = "######.##"
        Me.TextEditRate2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRate2.Properties.MaxLength = 9
        Me.TextEditRate2.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRate2.TabIndex = 6
        '
        'TextEditDescp2
        '
        Me.TextEditDescp2.Location = New System.Drawing.Point(28, 76)
        Me.TextEditDescp2.Name = "TextEditDescp2"
        Me.TextEditDescp2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescp2.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescp2.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescp2.TabIndex = 5
        '
        'TextEditRate1
        '
        Me.TextEditRate1.Location = New System.Drawing.Point(134, 50)
        Me.TextEditRate1.Name = "TextEditRate1"
        Me.TextEditRate1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditRate1.Properties.Appearance.Options.UseFont = True
        Me.TextEditRate1.Properties.Mask.EditMask = "######.##"
        Me.TextEditRate1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditRate1.Properties.MaxLength = 9
        Me.TextEditRate1.Size = New System.Drawing.Size(100, 20)
        Me.TextEditRate1.TabIndex = 2
        '
        'TextEditDescp1
        '
        Me.TextEditDescp1.Location = New System.Drawing.Point(28, 50)
        Me.TextEditDescp1.Name = "TextEditDescp1"
        Me.TextEditDescp1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TextEditDescp1.Properties.Appearance.Options.UseFont = True
        Me.TextEditDescp1.Size = New System.Drawing.Size(100, 20)
        Me.TextEditDescp1.TabIndex = 1
        '
        'GridLookUpEditFormulaD10
        '
        Me.GridLookUpEditFormulaD10.Location = New System.Drawing.Point(240, 284)
        Me.GridLookUpEditFormulaD10.Name = "GridLookUpEditFormulaD10"
    End Sub
End Class
