Partial Class XtraPayrollSetup
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraPayrollSetup))
        Me.GridLookUpEditFormulaD10.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridLookUpEditFormulaD10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GridLookUpEditFormulaD10.Properties.Appearance.Options.UseFont = True
        Me.GridLookUpEditFormulaD10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpEditFormulaD10.Properties.DataSource = Me.PAYFORMULABindingSource
        Me.GridLookUpEditFormulaD10.Properties.DisplayMember = "CODE"
        Me.GridLookUpEditFormulaD10.Properties.NullText = ""
        Me.GridLookUpEditFormulaD10.Properties.ValueMember = "CODE"
        Me.GridLookUpEditFormulaD10.Properties.View = Me.GridView11
        Me.GridLookUpEditFormulaD10.Size = New System.Drawing.Size(77, 20)
        Me.GridLookUpEditFormulaD10.TabIndex = 39
        '
        'GridView11
        '
        Me.GridView11.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn21, Me.GridColumn22})
        Me.GridView11.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView11.Name = "GridView11"
        Me.GridView11.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView11.OptionsView.ShowGroupPanel = False
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Code"
        Me.GridColumn21.FieldName = "CODE"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 0
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Formula"
        Me.GridColumn22.FieldName = "FORM"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 1
        '
        'GridLookUpEditFormulaD9
        '
        Me.GridLookUpEditFormulaD9.Location = New System.Drawing.Point(240, 258)
        Me.GridLookUpEditFormulaD9.Name = "GridLookUpEditFormulaD9"
        Me.GridLookUpEditFormulaD9.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridLookUpEditFormulaD9.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GridLookUpEditFormulaD9.Properties.Appearance.Options.UseFont = True
        Me.GridLookUpEditFormulaD9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpEditFormulaD9.Properties.DataSource = Me.PAYFORMULABindingSource
        Me.GridLookUpEditFormulaD9.Properties.DisplayMember = "CODE"
        Me.GridLookUpEditFormulaD9.Properties.NullText = ""
        Me.GridLookUpEditFormulaD9.Properties.ValueMember = "CODE"
        Me.GridLookUpEditFormulaD9.Properties.View = Me.GridView12
        Me.GridLookUpEditFormulaD9.Size = New System.Drawing.Size(77, 20)
        Me.GridLookUpEditFormulaD9.TabIndex = 35
        '
        'GridView12
        '
        Me.GridView12.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn23, Me.GridColumn24})
        Me.GridView12.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView12.Name = "GridView12"
        Me.GridView12.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView12.OptionsView.ShowGroupPanel = False
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Code"
        Me.GridColumn23.FieldName = "CODE"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 0
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Formula"
        Me.GridColumn24.FieldName = "FORM"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 1
        '
        'GridLookUpEditFormulaD8
        '
        Me.GridLookUpEditFormulaD8.Location = New System.Drawing.Point(240, 232)
        Me.GridLookUpEditFormulaD8.Name = "GridLookUpEditFormulaD8"
        Me.GridLookUpEditFormulaD8.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridLookUpEditFormulaD8.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GridLookUpEditFormulaD8.Properties.Appearance.Options.UseFont = True
        Me.GridLookUpEditFormulaD8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpEditFormulaD8.Properties.DataSource = Me.PAYFORMULABindingSource
        Me.GridLookUpEditFormulaD8.Properties.DisplayMember = "CODE"
        Me.GridLookUpEditFormulaD8.Properties.NullText = ""
        Me.GridLookUpEditFormulaD8.Properties.ValueMember = "CODE"
        Me.GridLookUpEditFormulaD8.Properties.View = Me.GridView13
        Me.GridLookUpEditFormulaD8.Size = New System.Drawing.Size(77, 20)
        Me.GridLookUpEditFormulaD8.TabIndex = 31
        '
        'GridView13
        '
        Me.GridView13.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn25, Me.GridColumn26})
        Me.GridView13.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView13.Name = "GridView13"
        Me.GridView13.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView13.OptionsView.ShowGroupPanel = False
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Code"
        Me.GridColumn25.FieldName = "CODE"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 0
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Formula"
        Me.GridColumn26.FieldName = "FORM"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 1
        '
        'GridLookUpEditFormulaD7
        '
        Me.GridLookUpEditFormulaD7.Location = New System.Drawing.Point(240, 206)
        Me.GridLookUpEditFormulaD7.Name = "GridLookUpEditFormulaD7"
        Me.GridLookUpEditFormulaD7.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridLookUpEditFormulaD7.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GridLookUpEditFormulaD7.Properties.Appearance.Options.UseFont = True
        Me.GridLookUpEditFormulaD7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpEditFormulaD7.Properties.DataSource = Me.PAYFORMULABindingSource
        Me.GridLookUpEditFormulaD7.Properties.DisplayMember = "CODE"
        Me.GridLookUpEditFormulaD7.Properties.NullText = ""
        Me.GridLookUpEditFormulaD7.Properties.ValueMember = "CODE"
        Me.GridLookUpEditFormulaD7.Properties.View = Me.GridView14
        Me.GridLookUpEditFormulaD7.Size = New System.Drawing.Size(77, 20)
        Me.GridLookUpEditFormulaD7.TabIndex = 27
        '
        'GridView14
        '
        Me.GridView14.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn27, Me.GridColumn28})
        Me.GridView14.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView14.Name = "GridView14"
        Me.GridView14.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView14.OptionsView.ShowGroupPanel = False
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Code"
        Me.GridColumn27.FieldName = "CODE"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 0
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Formula"
        Me.GridColumn28.FieldName = "FORM"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 1
        '
        'GridLookUpEditFormulaD6
        '
        Me.GridLookUpEditFormulaD6.Location = New System.Drawing.Point(240, 180)
        Me.GridLookUpEditFormulaD6.Name = "GridLookUpEditFormulaD6"
        Me.GridLookUpEditFormulaD6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridLookUpEditFormulaD6.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GridLookUpEditFormulaD6.Properties.Appearance.Options.UseFont = True
        Me.GridLookUpEditFormulaD6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpEditFormulaD6.Properties.DataSource = Me.PAYFORMULABindingSource
        Me.GridLookUpEditFormulaD6.Properties.DisplayMember = "CODE"
        Me.GridLookUpEditFormulaD6.Properties.NullText = ""
        Me.GridLookUpEditFormulaD6.Properties.ValueMember = "CODE"
        Me.GridLookUpEditFormulaD6.Properties.View = Me.GridView15
        Me.GridLookUpEditFormulaD6.Size = New System.Drawing.Size(77, 20)
        Me.GridLookUpEditFormulaD6.TabIndex = 23
        '
        'GridView15
        '
        Me.GridView15.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn29, Me.GridColumn30})
        Me.GridView15.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView15.Name = "GridView15"
        Me.GridView15.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView15.OptionsView.ShowGroupPanel = False
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Code"
        Me.GridColumn29.FieldName = "CODE"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 0
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Formula"
        Me.GridColumn30.FieldName = "FORM"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 1
        '
        'GridLookUpEditFormulaD5
        '
        Me.GridLookUpEditFormulaD5.Location = New System.Drawing.Point(240, 154)
        Me.GridLookUpEditFormulaD5.Name = "GridLookUpEditFormulaD5"
        Me.GridLookUpEditFormulaD5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridLookUpEditFormulaD5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GridLookUpEditFormulaD5.Properties.Appearance.Options.UseFont = True
        Me.GridLookUpEditFormulaD5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpEditFormulaD5.Properties.DataSource = Me.PAYFORMULABindingSource
        Me.GridLookUpEditFormulaD5.Properties.DisplayMember = "CODE"
        Me.GridLookUpEditFormulaD5.Properties.NullText = ""
        Me.GridLookUpEditFormulaD5.Properties.ValueMember = "CODE"
        Me.GridLookUpEditFormulaD5.Properties.View = Me.GridView16
        Me.GridLookUpEditFormulaD5.Size = New System.Drawing.Size(77, 20)
        Me.GridLookUpEditFormulaD5.TabIndex = 19
        '
        'GridView16
        '
        Me.GridView16.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn31, Me.GridColumn32})
        Me.GridView16.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView16.Name = "GridView16"
        Me.GridView16.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView16.OptionsView.ShowGroupPanel = False
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Code"
        Me.GridColumn31.FieldName = "CODE"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 0
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Formula"
        Me.GridColumn32.FieldName = "FORM"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 1
        '
        'GridLookUpEditFormulaD4
        '
        Me.GridLookUpEditFormulaD4.Location = New System.Drawing.Point(240, 128)
        Me.GridLookUpEditFormulaD4.Name = "GridLookUpEditFormulaD4"
        Me.GridLookUpEditFormulaD4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridLookUpEditFormulaD4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GridLookUpEditFormulaD4.Properties.Appearance.Options.UseFont = True
        Me.GridLookUpEditFormulaD4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpEditFormulaD4.Properties.DataSource = Me.PAYFORMULABindingSource
        Me.GridLookUpEditFormulaD4.Properties.DisplayMember = "CODE"
        Me.GridLookUpEditFormulaD4.Properties.NullText = ""
        Me.GridLookUpEditFormulaD4.Properties.ValueMember = "CODE"
        Me.GridLookUpEditFormulaD4.Properties.View = Me.GridView17
        Me.GridLookUpEditFormulaD4.Size = New System.Drawing.Size(77, 20)
        Me.GridLookUpEditFormulaD4.TabIndex = 15
        '
        'GridView17
        '
        Me.GridView17.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn33, Me.GridColumn34})
        Me.GridView17.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView17.Name = "GridView17"
        Me.GridView17.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView17.OptionsView.ShowGroupPanel = False
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Code"
        Me.GridColumn33.FieldName = "CODE"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 0
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Formula"
        Me.GridColumn34.FieldName = "FORM"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 1
        '
        'GridLookUpEditFormulaD3
        '
        Me.GridLookUpEditFormulaD3.Location = New System.Drawing.Point(240, 102)
        Me.GridLookUpEditFormulaD3.Name = "GridLookUpEditFormulaD3"
        Me.GridLookUpEditFormulaD3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridLookUpEditFormulaD3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GridLookUpEditFormulaD3.Properties.Appearance.Options.UseFont = True
        Me.GridLookUpEditFormulaD3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpEditFormulaD3.Properties.DataSource = Me.PAYFORMULABindingSource
        Me.GridLookUpEditFormulaD3.Properties.DisplayMember = "CODE"
        Me.GridLookUpEditFormulaD3.Properties.NullText = ""
        Me.GridLookUpEditFormulaD3.Properties.ValueMember = "CODE"
        Me.GridLookUpEditFormulaD3.Properties.View = Me.GridView18
        Me.GridLookUpEditFormulaD3.Size = New System.Drawing.Size(77, 20)
        Me.GridLookUpEditFormulaD3.TabIndex = 11
        '
        'GridView18
        '
        Me.GridView18.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn35, Me.GridColumn36})
        Me.GridView18.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView18.Name = "GridView18"
        Me.GridView18.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView18.OptionsView.ShowGroupPanel = False
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Code"
        Me.GridColumn35.FieldName = "CODE"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 0
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Formula"
        Me.GridColumn36.FieldName = "FORM"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 1
        '
        'GridLookUpEditFormulaD2
        '
        Me.GridLookUpEditFormulaD2.Location = New System.Drawing.Point(240, 76)
        Me.GridLookUpEditFormulaD2.Name = "GridLookUpEditFormulaD2"
        Me.GridLookUpEditFormulaD2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridLookUpEditFormulaD2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GridLookUpEditFormulaD2.Properties.Appearance.Options.UseFont = True
        Me.GridLookUpEditFormulaD2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpEditFormulaD2.Properties.DataSource = Me.PAYFORMULABindingSource
        Me.GridLookUpEditFormulaD2.Properties.DisplayMember = "CODE"
        Me.GridLookUpEditFormulaD2.Properties.NullText = ""
        Me.GridLookUpEditFormulaD2.Properties.ValueMember = "CODE"
        Me.GridLookUpEditFormulaD2.Properties.View = Me.GridView19
        Me.GridLookUpEditFormulaD2.Size = New System.Drawing.Size(77, 20)
        Me.GridLookUpEditFormulaD2.TabIndex = 7
        '
        'GridView19
        '
        Me.GridView19.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn37, Me.GridColumn38})
        Me.GridView19.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView19.Name = "GridView19"
        Me.GridView19.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView19.OptionsView.ShowGroupPanel = False
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Code"
        Me.GridColumn37.FieldName = "CODE"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 0
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "Formula"
        Me.GridColumn38.FieldName = "FORM"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 1
        '
        'GridLookUpEditFormulaD1
        '
        Me.GridLookUpEditFormulaD1.Location = New System.Drawing.Point(240, 50)
        Me.GridLookUpEditFormulaD1.Name = "GridLookUpEditFormulaD1"
        Me.GridLookUpEditFormulaD1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridLookUpEditFormulaD1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GridLookUpEditFormulaD1.Properties.Appearance.Options.UseFont = True
        Me.GridLookUpEditFormulaD1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpEditFormulaD1.Properties.DataSource = Me.PAYFORMULABindingSource
        Me.GridLookUpEditFormulaD1.Properties.DisplayMember = "CODE"
        Me.GridLookUpEditFormulaD1.Properties.NullText = ""
        Me.GridLookUpEditFormulaD1.Properties.ValueMember = "CODE"
        Me.GridLookUpEditFormulaD1.Properties.View = Me.GridView20
        Me.GridLookUpEditFormulaD1.Size = New System.Drawing.Size(77, 20)
        Me.GridLookUpEditFormulaD1.TabIndex = 3
        '
        'GridView20
        '
        Me.GridView20.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn39, Me.GridColumn40})
        Me.GridView20.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView20.Name = "GridView20"
        Me.GridView20.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView20.OptionsView.ShowGroupPanel = False
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "Code"
        Me.GridColumn39.FieldName = "CODE"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 0
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "Formula"
        Me.GridColumn40.FieldName = "FORM"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(8, 287)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(14, 14)
        Me.LabelControl1.TabIndex = 98
        Me.LabelControl1.Text = "10"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(8, 261)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(7, 14)
        Me.LabelControl2.TabIndex = 95
        Me.LabelControl2.Text = "9"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(8, 235)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(7, 14)
        Me.LabelControl3.TabIndex = 92
        Me.LabelControl3.Text = "8"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(8, 209)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(7, 14)
        Me.LabelControl4.TabIndex = 89
        Me.LabelControl4.Text = "7"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(8, 183)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(7, 14)
        Me.LabelControl5.TabIndex = 86
        Me.LabelControl5.Text = "6"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(8, 157)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(7, 14)
        Me.LabelControl6.TabIndex = 78
        Me.LabelControl6.Text = "5"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(47, 30)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(60, 14)
        Me.LabelControl7.TabIndex = 61
        Me.LabelControl7.Text = "Description"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(8, 131)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(7, 14)
        Me.LabelControl8.TabIndex = 75
        Me.LabelControl8.Text = "4"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(150, 30)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(61, 14)
        Me.LabelControl9.TabIndex = 64
        Me.LabelControl9.Text = "Rate / Amt"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(256, 30)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(42, 14)
        Me.LabelControl10.TabIndex = 65
        Me.LabelControl10.Text = "Formula"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(8, 53)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(7, 14)
        Me.LabelControl11.TabIndex = 66
        Me.LabelControl11.Text = "1"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(8, 105)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(7, 14)
        Me.LabelControl12.TabIndex = 72
        Me.LabelControl12.Text = "3"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(8, 79)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(7, 14)
        Me.LabelControl13.TabIndex = 69
        Me.LabelControl13.Text = "2"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GroupControl1.AppearanceCaption.ForeColor = System.Drawing.Color.Blue
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl1.Controls.Add(Me.PictureEdit10)
        Me.GroupControl1.Controls.Add(Me.PictureEdit9)
        Me.GroupControl1.Controls.Add(Me.PictureEdit8)
        Me.GroupControl1.Controls.Add(Me.PictureEdit7)
        Me.GroupControl1.Controls.Add(Me.PictureEdit6)
        Me.GroupControl1.Controls.Add(Me.PictureEdit5)
        Me.GroupControl1.Controls.Add(Me.PictureEdit4)
        Me.GroupControl1.Controls.Add(Me.PictureEdit3)
        Me.GroupControl1.Controls.Add(Me.PictureEdit2)
        Me.GroupControl1.Controls.Add(Me.PictureEdit1)
        Me.GroupControl1.Controls.Add(Me.CheckEditOT)
        Me.GroupControl1.Controls.Add(Me.CheckEditMR)
        Me.GroupControl1.Controls.Add(Me.CheckEditCR)
        Me.GroupControl1.Controls.Add(Me.CheckEditDA)
        Me.GroupControl1.Controls.Add(Me.CheckEditHRA)
        Me.GroupControl1.Controls.Add(Me.CheckEditBR)
        Me.GroupControl1.Controls.Add(Me.CheckEditRndE10)
        Me.GroupControl1.Controls.Add(Me.CheckEditRndE9)
        Me.GroupControl1.Controls.Add(Me.CheckEditRndE8)
        Me.GroupControl1.Controls.Add(Me.CheckEditRndE7)
        Me.GroupControl1.Controls.Add(Me.CheckEditRndE6)
        Me.GroupControl1.Controls.Add(Me.CheckEditRndE5)
        Me.GroupControl1.Controls.Add(Me.CheckEditRndE4)
        Me.GroupControl1.Controls.Add(Me.CheckEditRndE3)
        Me.GroupControl1.Controls.Add(Me.CheckEditRndE2)
        Me.GroupControl1.Controls.Add(Me.LabelControl15)
        Me.GroupControl1.Controls.Add(Me.CheckEditRndE1)
        Me.GroupControl1.Controls.Add(Me.GridLookUpEditFormulaE10)
        Me.GroupControl1.Controls.Add(Me.GridLookUpEditFormulaE9)
        Me.GroupControl1.Controls.Add(Me.GridLookUpEditFormulaE8)
        Me.GroupControl1.Controls.Add(Me.GridLookUpEditFormulaE7)
        Me.GroupControl1.Controls.Add(Me.GridLookUpEditFormulaE6)
        Me.GroupControl1.Controls.Add(Me.GridLookUpEditFormulaE5)
        Me.GroupControl1.Controls.Add(Me.GridLookUpEditFormulaE4)
        Me.GroupControl1.Controls.Add(Me.GridLookUpEditFormulaE3)
        Me.GroupControl1.Controls.Add(Me.GridLookUpEditFormulaE2)
        Me.GroupControl1.Controls.Add(Me.GridLookUpEditFormulaE1)
        Me.GroupControl1.Controls.Add(Me.LabelControl46)
        Me.GroupControl1.Controls.Add(Me.TextEditRateE10)
        Me.GroupControl1.Controls.Add(Me.TextEditDescpE10)
        Me.GroupControl1.Controls.Add(Me.LabelControl47)
        Me.GroupControl1.Controls.Add(Me.TextEditRateE9)
        Me.GroupControl1.Controls.Add(Me.TextEditDescpE9)
        Me.GroupControl1.Controls.Add(Me.LabelControl48)
        Me.GroupControl1.Controls.Add(Me.TextEditRateE8)
        Me.GroupControl1.Controls.Add(Me.TextEditDescpE8)
        Me.GroupControl1.Controls.Add(Me.LabelControl49)
        Me.GroupControl1.Controls.Add(Me.TextEditRateE7)
        Me.GroupControl1.Controls.Add(Me.TextEditDescpE7)
        Me.GroupControl1.Controls.Add(Me.LabelControl50)
        Me.GroupControl1.Controls.Add(Me.TextEditRateE6)
        Me.GroupControl1.Controls.Add(Me.TextEditDescpE6)
        Me.GroupControl1.Controls.Add(Me.TextEditRateE5)
        Me.GroupControl1.Controls.Add(Me.LabelControl38)
        Me.GroupControl1.Controls.Add(Me.LabelControl45)
        Me.GroupControl1.Controls.Add(Me.TextEditDescpE1)
        Me.GroupControl1.Controls.Add(Me.TextEditDescpE5)
        Me.GroupControl1.Controls.Add(Me.TextEditRateE1)
        Me.GroupControl1.Controls.Add(Me.LabelControl39)
        Me.GroupControl1.Controls.Add(Me.LabelControl44)
        Me.GroupControl1.Controls.Add(Me.TextEditRateE4)
        Me.GroupControl1.Controls.Add(Me.LabelControl43)
        Me.GroupControl1.Controls.Add(Me.TextEditDescpE4)
        Me.GroupControl1.Controls.Add(Me.LabelControl42)
        Me.GroupControl1.Controls.Add(Me.LabelControl40)
        Me.GroupControl1.Controls.Add(Me.TextEditDescpE2)
        Me.GroupControl1.Controls.Add(Me.TextEditRateE3)
        Me.GroupControl1.Controls.Add(Me.TextEditRateE2)
        Me.GroupControl1.Controls.Add(Me.TextEditDescpE3)
        Me.GroupControl1.Controls.Add(Me.LabelControl41)
        Me.GroupControl1.Location = New System.Drawing.Point(4, 4)
        Me.GroupControl1.LookAndFeel.SkinName = "iMaginary"
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(418, 472)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Earnings"
        '
        'PictureEdit10
        '
        Me.PictureEdit10.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit10.EditValue = resources.GetObject("PictureEdit10.EditValue")
        Me.PictureEdit10.Location = New System.Drawing.Point(323, 285)
        Me.PictureEdit10.Name = "PictureEdit10"
        Me.PictureEdit10.Properties.AllowFocused = False
        Me.PictureEdit10.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit10.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit10.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit10.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit10.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit10.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit10.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit10.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit10.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit10.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit10.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit10.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit10.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit10.TabIndex = 110
        '
        'PictureEdit9
        '
        Me.PictureEdit9.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit9.EditValue = resources.GetObject("PictureEdit9.EditValue")
        Me.PictureEdit9.Location = New System.Drawing.Point(323, 259)
        Me.PictureEdit9.Name = "PictureEdit9"
        Me.PictureEdit9.Properties.AllowFocused = False
        Me.PictureEdit9.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit9.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit9.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit9.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit9.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit9.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit9.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit9.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit9.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit9.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit9.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit9.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit9.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit9.TabIndex = 109
        '
        'PictureEdit8
        '
        Me.PictureEdit8.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit8.EditValue = resources.GetObject("PictureEdit8.EditValue")
        Me.PictureEdit8.Location = New System.Drawing.Point(323, 233)
        Me.PictureEdit8.Name = "PictureEdit8"
        Me.PictureEdit8.Properties.AllowFocused = False
        Me.PictureEdit8.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit8.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit8.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit8.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit8.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit8.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit8.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit8.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit8.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit8.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit8.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit8.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit8.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit8.TabIndex = 108
        '
        'PictureEdit7
        '
        Me.PictureEdit7.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit7.EditValue = resources.GetObject("PictureEdit7.EditValue")
        Me.PictureEdit7.Location = New System.Drawing.Point(323, 207)
        Me.PictureEdit7.Name = "PictureEdit7"
        Me.PictureEdit7.Properties.AllowFocused = False
        Me.PictureEdit7.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit7.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit7.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit7.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit7.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit7.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit7.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit7.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit7.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit7.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit7.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit7.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit7.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit7.TabIndex = 107
        '
        'PictureEdit6
        '
        Me.PictureEdit6.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit6.EditValue = resources.GetObject("PictureEdit6.EditValue")
        Me.PictureEdit6.Location = New System.Drawing.Point(323, 181)
        Me.PictureEdit6.Name = "PictureEdit6"
        Me.PictureEdit6.Properties.AllowFocused = False
        Me.PictureEdit6.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit6.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit6.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit6.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit6.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit6.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit6.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit6.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit6.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit6.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit6.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit6.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit6.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit6.TabIndex = 106
        '
        'PictureEdit5
        '
        Me.PictureEdit5.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit5.EditValue = resources.GetObject("PictureEdit5.EditValue")
        Me.PictureEdit5.Location = New System.Drawing.Point(323, 154)
        Me.PictureEdit5.Name = "PictureEdit5"
        Me.PictureEdit5.Properties.AllowFocused = False
        Me.PictureEdit5.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit5.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit5.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit5.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit5.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit5.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit5.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit5.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit5.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit5.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.PictureEdit5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit5.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit5.Size = New System.Drawing.Size(23, 19)
        Me.PictureEdit5.TabIndex = 105
        '
        'PictureEdit4
        '
        Me.PictureEdit4.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit4.EditValue = resources.GetObject("PictureEdit4.EditValue")
        Me.PictureEdit4.Location = New System.Drawing.Point(323, 128)
        Me.PictureEdit4.Name = "PictureEdit4"
        Me.PictureEdit4.Properties.AllowFocused = False
        Me.PictureEdit4.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit4.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit4.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit4.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit4.Properties.Appearance.Options.UseBorderColor = True
        Me.PictureEdit4.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit4.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit4.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.PictureEdit4.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PictureEdit4.Properties.AppearanceFocused.Options.UseBorderColor = True
    End Sub
End Class
