<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraTimeZoneUltra
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.checkBoxEnableTime = New DevExpress.XtraEditors.CheckEdit()
        Me.TimeEditEnd = New DevExpress.XtraEditors.TimeEdit()
        Me.btnGetTZ = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TimeEditStart = New DevExpress.XtraEditors.TimeEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.SidePanel2 = New DevExpress.XtraEditors.SidePanel()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SidePanel1 = New DevExpress.XtraEditors.SidePanel()
        Me.LookUpEditDevice = New DevExpress.XtraEditors.LookUpEdit()
        Me.cbDate = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.checkBoxEnableWP = New DevExpress.XtraEditors.CheckEdit()
        Me.ComboTZ = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TblMachineBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CYNOTRADataSet = New dralaVia.CYNOTRADataSet()
        Me.TblMachineTableAdapter = New dralaVia.CYNOTRADataSetTableAdapters.tblMachineTableAdapter()
        Me.TblMachine1TableAdapter1 = New dralaVia.CYNOTRADataSetTableAdapters.tblMachine1TableAdapter()
        Me.TblEmployee1TableAdapter1 = New dralaVia.CYNOTRADataSetTableAdapters.TblEmployee1TableAdapter()
        Me.TblEmployeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblEmployeeTableAdapter = New dralaVia.CYNOTRADataSetTableAdapters.TblEmployeeTableAdapter()
        Me.btnSaveTZ = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.PopupContainerControlEmp = New DevExpress.XtraEditors.PopupContainerControl()
        Me.GridControlEmp = New DevExpress.XtraGrid.GridControl()
        Me.GridViewEmp = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colEMachineNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEnrollNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFingerNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrivilege = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPassword = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCardnumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTemplate_Face = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTimeEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PopupContainerEditEmp = New DevExpress.XtraEditors.PopupContainerEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckNoTZ = New DevExpress.XtraEditors.CheckEdit()
        Me.SidePanel3 = New DevExpress.XtraEditors.SidePanel()
        Me.ComboDeviceType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.checkBoxEnableTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeEditEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeEditStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SidePanel2.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SidePanel1.SuspendLayout()
        CType(Me.LookUpEditDevice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkBoxEnableWP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblMachineBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CYNOTRADataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblEmployeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerControlEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupContainerControlEmp.SuspendLayout()
        CType(Me.GridControlEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTimeEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerEditEmp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.CheckNoTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SidePanel3.SuspendLayout()
        CType(Me.ComboDeviceType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl4
        '
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.SimpleButton2)
        Me.GroupControl4.Controls.Add(Me.btnUpdate)
        Me.GroupControl4.Controls.Add(Me.checkBoxEnableTime)
        Me.GroupControl4.Controls.Add(Me.TimeEditEnd)
        Me.GroupControl4.Controls.Add(Me.btnGetTZ)
        Me.GroupControl4.Controls.Add(Me.LabelControl8)
        Me.GroupControl4.Controls.Add(Me.TimeEditStart)
        Me.GroupControl4.Controls.Add(Me.LabelControl7)
        Me.GroupControl4.Controls.Add(Me.SidePanel2)
        Me.GroupControl4.Controls.Add(Me.SidePanel1)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl4.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(1031, 505)
        Me.GroupControl4.TabIndex = 56
        Me.GroupControl4.Text = "Time Zones"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.Location = New System.Drawing.Point(142, 469)
        Me.SimpleButton2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(121, 28)
        Me.SimpleButton2.TabIndex = 6
        Me.SimpleButton2.Text = "Set TimeZone"
        '
        'btnUpdate
        '
        Me.btnUpdate.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnUpdate.Appearance.Options.UseFont = True
        Me.btnUpdate.Location = New System.Drawing.Point(782, 434)
        Me.btnUpdate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(99, 28)
        Me.btnUpdate.TabIndex = 4
        Me.btnUpdate.Text = "Update"
        '
        'checkBoxEnableTime
        '
        Me.checkBoxEnableTime.Location = New System.Drawing.Point(649, 438)
        Me.checkBoxEnableTime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.checkBoxEnableTime.Name = "checkBoxEnableTime"
        Me.checkBoxEnableTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.checkBoxEnableTime.Properties.Appearance.Options.UseFont = True
        Me.checkBoxEnableTime.Properties.Caption = "Enable"
        Me.checkBoxEnableTime.Properties.DisplayValueChecked = "Yes"
        Me.checkBoxEnableTime.Properties.DisplayValueUnchecked = "No"
        Me.checkBoxEnableTime.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.checkBoxEnableTime.Properties.ValueChecked = "Yes"
        Me.checkBoxEnableTime.Properties.ValueGrayed = "No"
        Me.checkBoxEnableTime.Properties.ValueUnchecked = "No"
        Me.checkBoxEnableTime.Size = New System.Drawing.Size(82, 22)
        Me.checkBoxEnableTime.TabIndex = 3
        '
        'TimeEditEnd
        '
        Me.TimeEditEnd.EditValue = New Date(2021, 3, 30, 0, 0, 0, 0)
        Me.TimeEditEnd.Location = New System.Drawing.Point(406, 437)
        Me.TimeEditEnd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TimeEditEnd.Name = "TimeEditEnd"
        Me.TimeEditEnd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TimeEditEnd.Properties.Appearance.Options.UseFont = True
        Me.TimeEditEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TimeEditEnd.Size = New System.Drawing.Size(117, 26)
        Me.TimeEditEnd.TabIndex = 2
        '
        'btnGetTZ
        '
        Me.btnGetTZ.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnGetTZ.Appearance.Options.UseFont = True
        Me.btnGetTZ.Location = New System.Drawing.Point(14, 469)
        Me.btnGetTZ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnGetTZ.Name = "btnGetTZ"
        Me.btnGetTZ.Size = New System.Drawing.Size(121, 28)
        Me.btnGetTZ.TabIndex = 5
        Me.btnGetTZ.Text = "Get TimeZone"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(307, 441)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(62, 18)
        Me.LabelControl8.TabIndex = 78
        Me.LabelControl8.Text = "End Time"
        '
        'TimeEditStart
        '
        Me.TimeEditStart.EditValue = New Date(2021, 3, 30, 0, 0, 0, 0)
        Me.TimeEditStart.Location = New System.Drawing.Point(113, 437)
        Me.TimeEditStart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TimeEditStart.Name = "TimeEditStart"
        Me.TimeEditStart.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TimeEditStart.Properties.Appearance.Options.UseFont = True
        Me.TimeEditStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TimeEditStart.Size = New System.Drawing.Size(117, 26)
        Me.TimeEditStart.TabIndex = 1
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(14, 441)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(69, 18)
        Me.LabelControl7.TabIndex = 76
        Me.LabelControl7.Text = "Start Time"
        '
        'SidePanel2
        '
        Me.SidePanel2.Controls.Add(Me.GridControl3)
        Me.SidePanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.SidePanel2.Location = New System.Drawing.Point(2, 122)
        Me.SidePanel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SidePanel2.Name = "SidePanel2"
        Me.SidePanel2.Size = New System.Drawing.Size(1027, 306)
        Me.SidePanel2.TabIndex = 2
        Me.SidePanel2.Text = "SidePanel2"
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.GridControl3.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl3.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl3.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl3.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl3.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl3.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GridLevelNode1.RelationName = "Level1"
        Me.GridControl3.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl3.Location = New System.Drawing.Point(0, 0)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(1027, 305)
        Me.GridControl3.TabIndex = 1
        Me.GridControl3.UseEmbeddedNavigator = True
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsBehavior.EditingMode = DevExpress.XtraGrid.Views.Grid.GridEditingMode.EditFormInplaceHideCurrentRow
        Me.GridView3.OptionsSelection.CheckBoxSelectorColumnWidth = 50
        Me.GridView3.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'SidePanel1
        '
        Me.SidePanel1.Controls.Add(Me.ComboDeviceType)
        Me.SidePanel1.Controls.Add(Me.LabelControl5)
        Me.SidePanel1.Controls.Add(Me.LookUpEditDevice)
        Me.SidePanel1.Controls.Add(Me.cbDate)
        Me.SidePanel1.Controls.Add(Me.LabelControl6)
        Me.SidePanel1.Controls.Add(Me.checkBoxEnableWP)
        Me.SidePanel1.Controls.Add(Me.ComboTZ)
        Me.SidePanel1.Controls.Add(Me.LabelControl3)
        Me.SidePanel1.Controls.Add(Me.LabelControl2)
        Me.SidePanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SidePanel1.Location = New System.Drawing.Point(2, 30)
        Me.SidePanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SidePanel1.Name = "SidePanel1"
        Me.SidePanel1.Size = New System.Drawing.Size(1027, 92)
        Me.SidePanel1.TabIndex = 1
        Me.SidePanel1.Text = "SidePanel1"
        '
        'LookUpEditDevice
        '
        Me.LookUpEditDevice.Location = New System.Drawing.Point(133, 15)
        Me.LookUpEditDevice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEditDevice.Name = "LookUpEditDevice"
        Me.LookUpEditDevice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LookUpEditDevice.Properties.Appearance.Options.UseFont = True
        Me.LookUpEditDevice.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LookUpEditDevice.Properties.AppearanceDropDown.Options.UseFont = True
        Me.LookUpEditDevice.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LookUpEditDevice.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.LookUpEditDevice.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LookUpEditDevice.Properties.AppearanceFocused.Options.UseFont = True
        Me.LookUpEditDevice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditDevice.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.LookUpEditDevice.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID_NO", "DeviceId", 30, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("branch", "Location")})
        Me.LookUpEditDevice.Properties.DisplayMember = "ID_NO"
        Me.LookUpEditDevice.Properties.MaxLength = 12
        Me.LookUpEditDevice.Properties.NullText = ""
        Me.LookUpEditDevice.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.LookUpEditDevice.Properties.ValueMember = "ID_NO"
        Me.LookUpEditDevice.Size = New System.Drawing.Size(132, 24)
        Me.LookUpEditDevice.TabIndex = 1
        '
        'cbDate
        '
        Me.cbDate.EditValue = "Monday"
        Me.cbDate.Location = New System.Drawing.Point(133, 53)
        Me.cbDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbDate.Name = "cbDate"
        Me.cbDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.cbDate.Properties.Appearance.Options.UseFont = True
        Me.cbDate.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.cbDate.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbDate.Properties.Items.AddRange(New Object() {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday"})
        Me.cbDate.Size = New System.Drawing.Size(132, 24)
        Me.cbDate.TabIndex = 4
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(14, 57)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(69, 18)
        Me.LabelControl6.TabIndex = 75
        Me.LabelControl6.Text = "Select Day"
        '
        'checkBoxEnableWP
        '
        Me.checkBoxEnableWP.Location = New System.Drawing.Point(779, 17)
        Me.checkBoxEnableWP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.checkBoxEnableWP.Name = "checkBoxEnableWP"
        Me.checkBoxEnableWP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.checkBoxEnableWP.Properties.Appearance.Options.UseFont = True
        Me.checkBoxEnableWP.Properties.Caption = "Enable"
        Me.checkBoxEnableWP.Size = New System.Drawing.Size(82, 22)
        Me.checkBoxEnableWP.TabIndex = 3
        '
        'ComboTZ
        '
        Me.ComboTZ.Location = New System.Drawing.Point(589, 12)
        Me.ComboTZ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboTZ.Name = "ComboTZ"
        Me.ComboTZ.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ComboTZ.Properties.Appearance.Options.UseFont = True
        Me.ComboTZ.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ComboTZ.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboTZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboTZ.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboTZ.Size = New System.Drawing.Size(87, 24)
        Me.ComboTZ.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(470, 18)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(82, 18)
        Me.LabelControl3.TabIndex = 71
        Me.LabelControl3.Text = "Select TZ ID"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(14, 20)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(86, 18)
        Me.LabelControl2.TabIndex = 70
        Me.LabelControl2.Text = "Select Device"
        '
        'TblMachineBindingSource
        '
        Me.TblMachineBindingSource.DataMember = "tblMachine"
        Me.TblMachineBindingSource.DataSource = Me.CYNOTRADataSet
        '
        'CYNOTRADataSet
        '
        Me.CYNOTRADataSet.DataSetName = "CYNOTRADataSet"
        Me.CYNOTRADataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TblMachineTableAdapter
        '
        Me.TblMachineTableAdapter.ClearBeforeFill = True
        '
        'TblMachine1TableAdapter1
        '
        Me.TblMachine1TableAdapter1.ClearBeforeFill = True
        '
        'TblEmployee1TableAdapter1
        '
        Me.TblEmployee1TableAdapter1.ClearBeforeFill = True
        '
        'TblEmployeeBindingSource
        '
        Me.TblEmployeeBindingSource.DataMember = "TblEmployee"
        Me.TblEmployeeBindingSource.DataSource = Me.CYNOTRADataSet
        '
        'TblEmployeeTableAdapter
        '
        Me.TblEmployeeTableAdapter.ClearBeforeFill = True
        '
        'btnSaveTZ
        '
        Me.btnSaveTZ.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnSaveTZ.Appearance.Options.UseFont = True
        Me.btnSaveTZ.Location = New System.Drawing.Point(664, 32)
        Me.btnSaveTZ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSaveTZ.Name = "btnSaveTZ"
        Me.btnSaveTZ.Size = New System.Drawing.Size(136, 28)
        Me.btnSaveTZ.TabIndex = 3
        Me.btnSaveTZ.Text = "Assign TimeZone"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Location = New System.Drawing.Point(922, 607)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(79, 28)
        Me.SimpleButton1.TabIndex = 5
        Me.SimpleButton1.Text = "Close"
        '
        'PopupContainerControlEmp
        '
        Me.PopupContainerControlEmp.Controls.Add(Me.GridControlEmp)
        Me.PopupContainerControlEmp.Location = New System.Drawing.Point(2, 607)
        Me.PopupContainerControlEmp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PopupContainerControlEmp.Name = "PopupContainerControlEmp"
        Me.PopupContainerControlEmp.Size = New System.Drawing.Size(350, 369)
        Me.PopupContainerControlEmp.TabIndex = 68
        '
        'GridControlEmp
        '
        Me.GridControlEmp.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.GridControlEmp.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlEmp.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GridControlEmp.Location = New System.Drawing.Point(0, 0)
        Me.GridControlEmp.MainView = Me.GridViewEmp
        Me.GridControlEmp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlEmp.Name = "GridControlEmp"
        Me.GridControlEmp.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTimeEdit1})
        Me.GridControlEmp.Size = New System.Drawing.Size(350, 369)
        Me.GridControlEmp.TabIndex = 6
        Me.GridControlEmp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewEmp})
        '
        'GridViewEmp
        '
        Me.GridViewEmp.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEMachineNumber, Me.colEnrollNumber, Me.colUserName, Me.colFingerNumber, Me.GridColumn1, Me.colPrivilege, Me.colPassword, Me.colCardnumber, Me.colTemplate_Face})
        Me.GridViewEmp.GridControl = Me.GridControlEmp
        Me.GridViewEmp.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridViewEmp.Name = "GridViewEmp"
        Me.GridViewEmp.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewEmp.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewEmp.OptionsBehavior.Editable = False
        Me.GridViewEmp.OptionsSelection.CheckBoxSelectorColumnWidth = 50
        Me.GridViewEmp.OptionsSelection.MultiSelect = True
        Me.GridViewEmp.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewEmp.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colEnrollNumber, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colEMachineNumber
        '
        Me.colEMachineNumber.Caption = "Controler Id"
        Me.colEMachineNumber.FieldName = "EMachineNumber"
        Me.colEMachineNumber.Name = "colEMachineNumber"
        '
        'colEnrollNumber
        '
        Me.colEnrollNumber.FieldName = "EnrollNumber"
        Me.colEnrollNumber.Name = "colEnrollNumber"
        Me.colEnrollNumber.Visible = True
        Me.colEnrollNumber.VisibleIndex = 1
        Me.colEnrollNumber.Width = 120
        '
        'colUserName
        '
        Me.colUserName.FieldName = "UserName"
        Me.colUserName.Name = "colUserName"
        Me.colUserName.Visible = True
        Me.colUserName.VisibleIndex = 2
        Me.colUserName.Width = 120
        '
        'colFingerNumber
        '
        Me.colFingerNumber.Caption = "Template Type"
        Me.colFingerNumber.FieldName = "FingerNumber"
        Me.colFingerNumber.Name = "colFingerNumber"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Device Type"
        Me.GridColumn1.FieldName = "GridColumn1"
        Me.GridColumn1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn1.OptionsFilter.FilterBySortField = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn1.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.GridColumn1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumn1.Width = 100
        '
        'colPrivilege
        '
        Me.colPrivilege.FieldName = "Privilege"
        Me.colPrivilege.Name = "colPrivilege"
        '
        'colPassword
        '
        Me.colPassword.FieldName = "Password"
        Me.colPassword.Name = "colPassword"
        '
        'colCardnumber
        '
        Me.colCardnumber.FieldName = "Cardnumber"
        Me.colCardnumber.Name = "colCardnumber"
        '
        'colTemplate_Face
        '
        Me.colTemplate_Face.FieldName = "Template_Face"
        Me.colTemplate_Face.Name = "colTemplate_Face"
        '
        'RepositoryItemTimeEdit1
        '
        Me.RepositoryItemTimeEdit1.AutoHeight = False
        Me.RepositoryItemTimeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemTimeEdit1.Mask.EditMask = "HH:mm"
        Me.RepositoryItemTimeEdit1.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTimeEdit1.Name = "RepositoryItemTimeEdit1"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(16, 38)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(73, 18)
        Me.LabelControl4.TabIndex = 69
        Me.LabelControl4.Text = "Select User"
        '
        'PopupContainerEditEmp
        '
        Me.PopupContainerEditEmp.Location = New System.Drawing.Point(129, 34)
        Me.PopupContainerEditEmp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PopupContainerEditEmp.Name = "PopupContainerEditEmp"
        Me.PopupContainerEditEmp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.PopupContainerEditEmp.Properties.Appearance.Options.UseFont = True
        Me.PopupContainerEditEmp.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.PopupContainerEditEmp.Properties.AppearanceDropDown.Options.UseFont = True
        Me.PopupContainerEditEmp.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.PopupContainerEditEmp.Properties.AppearanceFocused.Options.UseFont = True
        Me.PopupContainerEditEmp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PopupContainerEditEmp.Properties.PopupControl = Me.PopupContainerControlEmp
        Me.PopupContainerEditEmp.Size = New System.Drawing.Size(262, 24)
        Me.PopupContainerEditEmp.TabIndex = 1
        Me.PopupContainerEditEmp.ToolTip = "Leave blank if want for all Employees"
        '
        'GroupControl3
        '
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.LabelControl1)
        Me.GroupControl3.Controls.Add(Me.CheckNoTZ)
        Me.GroupControl3.Controls.Add(Me.PopupContainerEditEmp)
        Me.GroupControl3.Controls.Add(Me.LabelControl4)
        Me.GroupControl3.Controls.Add(Me.btnSaveTZ)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(1031, 94)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Text = "Assign TimeZone To Employee"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(16, 65)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(557, 18)
        Me.LabelControl1.TabIndex = 70
        Me.LabelControl1.Text = "Please download users from Device using Template Management to get the User List"
        '
        'CheckNoTZ
        '
        Me.CheckNoTZ.Location = New System.Drawing.Point(472, 36)
        Me.CheckNoTZ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckNoTZ.Name = "CheckNoTZ"
        Me.CheckNoTZ.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckNoTZ.Properties.Appearance.Options.UseFont = True
        Me.CheckNoTZ.Properties.Caption = "Assign NO TZ"
        Me.CheckNoTZ.Properties.DisplayValueChecked = "Yes"
        Me.CheckNoTZ.Properties.DisplayValueUnchecked = "No"
        Me.CheckNoTZ.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.CheckNoTZ.Properties.ValueChecked = "Yes"
        Me.CheckNoTZ.Properties.ValueGrayed = "No"
        Me.CheckNoTZ.Properties.ValueUnchecked = "No"
        Me.CheckNoTZ.Size = New System.Drawing.Size(135, 22)
        Me.CheckNoTZ.TabIndex = 2
        '
        'SidePanel3
        '
        Me.SidePanel3.Controls.Add(Me.GroupControl3)
        Me.SidePanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.SidePanel3.Location = New System.Drawing.Point(0, 505)
        Me.SidePanel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SidePanel3.Name = "SidePanel3"
        Me.SidePanel3.Size = New System.Drawing.Size(1031, 95)
        Me.SidePanel3.TabIndex = 73
        Me.SidePanel3.Text = "SidePanel3"
        '
        'ComboDeviceType
        '
        Me.ComboDeviceType.EditValue = "Face"
        Me.ComboDeviceType.Location = New System.Drawing.Point(589, 52)
        Me.ComboDeviceType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboDeviceType.Name = "ComboDeviceType"
        Me.ComboDeviceType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ComboDeviceType.Properties.Appearance.Options.UseFont = True
        Me.ComboDeviceType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ComboDeviceType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboDeviceType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboDeviceType.Properties.DropDownRows = 2
        Me.ComboDeviceType.Properties.Items.AddRange(New Object() {"Face", "Finger"})
        Me.ComboDeviceType.Size = New System.Drawing.Size(132, 24)
        Me.ComboDeviceType.TabIndex = 76
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(470, 56)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(82, 18)
        Me.LabelControl5.TabIndex = 77
        Me.LabelControl5.Text = "Device Type"
        '
        'XtraTimeZoneUltra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1031, 644)
        Me.Controls.Add(Me.SidePanel3)
        Me.Controls.Add(Me.PopupContainerControlEmp)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.SimpleButton1)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "XtraTimeZoneUltra"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.checkBoxEnableTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeEditEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeEditStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SidePanel2.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SidePanel1.ResumeLayout(False)
        Me.SidePanel1.PerformLayout()
        CType(Me.LookUpEditDevice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkBoxEnableWP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblMachineBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CYNOTRADataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblEmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupContainerControlEmp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupContainerControlEmp.ResumeLayout(False)
        CType(Me.GridControlEmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewEmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTimeEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupContainerEditEmp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.CheckNoTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SidePanel3.ResumeLayout(False)
        CType(Me.ComboDeviceType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CYNOTRADataSet As dralaVia.CYNOTRADataSet
    Friend WithEvents TblMachineBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblMachineTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.tblMachineTableAdapter
    Friend WithEvents TblMachine1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.tblMachine1TableAdapter
    Friend WithEvents TblEmployee1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.TblEmployee1TableAdapter
    Friend WithEvents TblEmployeeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblEmployeeTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.TblEmployeeTableAdapter
    Friend WithEvents btnSaveTZ As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGetTZ As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PopupContainerControlEmp As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents GridControlEmp As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewEmp As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemTimeEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PopupContainerEditEmp As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SidePanel1 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboTZ As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents checkBoxEnableWP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SidePanel2 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents cbDate As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimeEditEnd As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimeEditStart As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents btnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents checkBoxEnableTime As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SidePanel3 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LookUpEditDevice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents colEMachineNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEnrollNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFingerNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrivilege As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPassword As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCardnumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTemplate_Face As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CheckNoTZ As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboDeviceType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
End Class
