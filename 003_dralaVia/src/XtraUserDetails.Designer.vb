<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XtraUserDetails
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraUserDetails))
        Me.CYNOTRADataSet = New dralaVia.CYNOTRADataSet()
        Me.TblMachineBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblMachineTableAdapter = New dralaVia.CYNOTRADataSetTableAdapters.tblMachineTableAdapter()
        Me.TblMachine1TableAdapter1 = New dralaVia.CYNOTRADataSetTableAdapters.tblMachine1TableAdapter()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pictureBox_face = New DevExpress.XtraEditors.PictureEdit()
        Me.SidePanel4 = New DevExpress.XtraEditors.SidePanel()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCard = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPass = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblValidFrom = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.lblValidTo = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblUserID = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TblEmployeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblEmployeeTableAdapter = New dralaVia.CYNOTRADataSetTableAdapters.TblEmployeeTableAdapter()
        Me.TblEmployee1TableAdapter1 = New dralaVia.CYNOTRADataSetTableAdapters.TblEmployee1TableAdapter()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SidePanel1 = New DevExpress.XtraEditors.SidePanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SidePanel2 = New DevExpress.XtraEditors.SidePanel()
        Me.btnUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.SidePanel3 = New DevExpress.XtraEditors.SidePanel()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.lblFPCount = New DevExpress.XtraEditors.LabelControl()
        CType(Me.CYNOTRADataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblMachineBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.pictureBox_face.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SidePanel4.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblEmployeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SidePanel1.SuspendLayout()
        Me.SidePanel2.SuspendLayout()
        Me.SidePanel3.SuspendLayout()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CYNOTRADataSet
        '
        Me.CYNOTRADataSet.DataSetName = "CYNOTRADataSet"
        Me.CYNOTRADataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TblMachineBindingSource
        '
        Me.TblMachineBindingSource.DataMember = "tblMachine"
        Me.TblMachineBindingSource.DataSource = Me.CYNOTRADataSet
        '
        'TblMachineTableAdapter
        '
        Me.TblMachineTableAdapter.ClearBeforeFill = True
        '
        'TblMachine1TableAdapter1
        '
        Me.TblMachine1TableAdapter1.ClearBeforeFill = True
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.Panel1)
        Me.GroupControl2.Controls.Add(Me.SidePanel4)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1009, 586)
        Me.GroupControl2.TabIndex = 19
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(401, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(606, 554)
        Me.Panel1.TabIndex = 41
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pictureBox_face)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(606, 554)
        Me.Panel2.TabIndex = 0
        '
        'pictureBox_face
        '
        Me.pictureBox_face.Cursor = System.Windows.Forms.Cursors.Default
        Me.pictureBox_face.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pictureBox_face.EditValue = "<Null>"
        Me.pictureBox_face.Location = New System.Drawing.Point(0, 0)
        Me.pictureBox_face.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pictureBox_face.Name = "pictureBox_face"
        Me.pictureBox_face.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.pictureBox_face.Properties.Appearance.Options.UseFont = True
        Me.pictureBox_face.Properties.LookAndFeel.SkinName = "iMaginary"
        Me.pictureBox_face.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pictureBox_face.Properties.PictureStoreMode = DevExpress.XtraEditors.Controls.PictureStoreMode.Image
        Me.pictureBox_face.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.[Auto]
        Me.pictureBox_face.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.pictureBox_face.Size = New System.Drawing.Size(606, 554)
        Me.pictureBox_face.TabIndex = 39
        '
        'SidePanel4
        '
        Me.SidePanel4.Controls.Add(Me.lblFPCount)
        Me.SidePanel4.Controls.Add(Me.PictureEdit2)
        Me.SidePanel4.Controls.Add(Me.PictureEdit1)
        Me.SidePanel4.Controls.Add(Me.LabelControl3)
        Me.SidePanel4.Controls.Add(Me.lblCard)
        Me.SidePanel4.Controls.Add(Me.LabelControl6)
        Me.SidePanel4.Controls.Add(Me.lblPass)
        Me.SidePanel4.Controls.Add(Me.LabelControl4)
        Me.SidePanel4.Controls.Add(Me.lblValidFrom)
        Me.SidePanel4.Controls.Add(Me.LabelControl9)
        Me.SidePanel4.Controls.Add(Me.lblValidTo)
        Me.SidePanel4.Controls.Add(Me.LabelControl7)
        Me.SidePanel4.Controls.Add(Me.lblName)
        Me.SidePanel4.Controls.Add(Me.LabelControl5)
        Me.SidePanel4.Controls.Add(Me.lblUserID)
        Me.SidePanel4.Controls.Add(Me.LabelControl2)
        Me.SidePanel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.SidePanel4.Location = New System.Drawing.Point(2, 30)
        Me.SidePanel4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SidePanel4.Name = "SidePanel4"
        Me.SidePanel4.Size = New System.Drawing.Size(404, 554)
        Me.SidePanel4.TabIndex = 40
        Me.SidePanel4.Text = "SidePanel4"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(178, 293)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Never
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit1.Size = New System.Drawing.Size(55, 52)
        Me.PictureEdit1.TabIndex = 13
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(10, 307)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(102, 24)
        Me.LabelControl3.TabIndex = 12
        Me.LabelControl3.Text = "Finger Print"
        '
        'lblCard
        '
        Me.lblCard.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblCard.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblCard.Appearance.Options.UseFont = True
        Me.lblCard.Appearance.Options.UseForeColor = True
        Me.lblCard.Location = New System.Drawing.Point(177, 131)
        Me.lblCard.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCard.Name = "lblCard"
        Me.lblCard.Size = New System.Drawing.Size(41, 24)
        Me.lblCard.TabIndex = 11
        Me.lblCard.Text = "Card"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Location = New System.Drawing.Point(13, 131)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(41, 24)
        Me.LabelControl6.TabIndex = 10
        Me.LabelControl6.Text = "Card"
        '
        'lblPass
        '
        Me.lblPass.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblPass.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblPass.Appearance.Options.UseFont = True
        Me.lblPass.Appearance.Options.UseForeColor = True
        Me.lblPass.Location = New System.Drawing.Point(257, 377)
        Me.lblPass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPass.Name = "lblPass"
        Me.lblPass.Size = New System.Drawing.Size(11, 24)
        Me.lblPass.TabIndex = 9
        Me.lblPass.Text = "0"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(10, 377)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(84, 24)
        Me.LabelControl4.TabIndex = 8
        Me.LabelControl4.Text = "Password"
        '
        'lblValidFrom
        '
        Me.lblValidFrom.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblValidFrom.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblValidFrom.Appearance.Options.UseFont = True
        Me.lblValidFrom.Appearance.Options.UseForeColor = True
        Me.lblValidFrom.Location = New System.Drawing.Point(177, 185)
        Me.lblValidFrom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblValidFrom.Name = "lblValidFrom"
        Me.lblValidFrom.Size = New System.Drawing.Size(95, 24)
        Me.lblValidFrom.TabIndex = 7
        Me.lblValidFrom.Text = "Valid From"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.Location = New System.Drawing.Point(13, 185)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(95, 24)
        Me.LabelControl9.TabIndex = 6
        Me.LabelControl9.Text = "Valid From"
        '
        'lblValidTo
        '
        Me.lblValidTo.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblValidTo.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblValidTo.Appearance.Options.UseFont = True
        Me.lblValidTo.Appearance.Options.UseForeColor = True
        Me.lblValidTo.Location = New System.Drawing.Point(181, 245)
        Me.lblValidTo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblValidTo.Name = "lblValidTo"
        Me.lblValidTo.Size = New System.Drawing.Size(73, 24)
        Me.lblValidTo.TabIndex = 5
        Me.lblValidTo.Text = "Valid To"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(13, 245)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(73, 24)
        Me.LabelControl7.TabIndex = 4
        Me.LabelControl7.Text = "Valid To"
        '
        'lblName
        '
        Me.lblName.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblName.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblName.Appearance.Options.UseFont = True
        Me.lblName.Appearance.Options.UseForeColor = True
        Me.lblName.Location = New System.Drawing.Point(177, 80)
        Me.lblName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(52, 24)
        Me.lblName.TabIndex = 3
        Me.lblName.Text = "Name"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(13, 80)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(52, 24)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "Name"
        '
        'lblUserID
        '
        Me.lblUserID.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblUserID.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblUserID.Appearance.Options.UseFont = True
        Me.lblUserID.Appearance.Options.UseForeColor = True
        Me.lblUserID.Location = New System.Drawing.Point(177, 28)
        Me.lblUserID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(67, 24)
        Me.lblUserID.TabIndex = 1
        Me.lblUserID.Text = "User ID"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(13, 28)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(67, 24)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "User ID"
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
        'TblEmployee1TableAdapter1
        '
        Me.TblEmployee1TableAdapter1.ClearBeforeFill = True
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Location = New System.Drawing.Point(916, 5)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(79, 28)
        Me.SimpleButton1.TabIndex = 33
        Me.SimpleButton1.Text = "Close"
        '
        'SidePanel1
        '
        Me.SidePanel1.Controls.Add(Me.LabelControl1)
        Me.SidePanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SidePanel1.Location = New System.Drawing.Point(0, 0)
        Me.SidePanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SidePanel1.Name = "SidePanel1"
        Me.SidePanel1.Size = New System.Drawing.Size(1009, 37)
        Me.SidePanel1.TabIndex = 35
        Me.SidePanel1.Text = "SidePanel1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(15, 5)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(108, 24)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "User Details"
        '
        'SidePanel2
        '
        Me.SidePanel2.Controls.Add(Me.btnUpdate)
        Me.SidePanel2.Controls.Add(Me.SimpleButton1)
        Me.SidePanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SidePanel2.Location = New System.Drawing.Point(0, 623)
        Me.SidePanel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SidePanel2.Name = "SidePanel2"
        Me.SidePanel2.Size = New System.Drawing.Size(1009, 37)
        Me.SidePanel2.TabIndex = 36
        Me.SidePanel2.Text = "SidePanel2"
        '
        'btnUpdate
        '
        Me.btnUpdate.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnUpdate.Appearance.Options.UseFont = True
        Me.btnUpdate.Location = New System.Drawing.Point(819, 5)
        Me.btnUpdate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(79, 28)
        Me.btnUpdate.TabIndex = 34
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.Visible = False
        '
        'SidePanel3
        '
        Me.SidePanel3.Controls.Add(Me.GroupControl2)
        Me.SidePanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SidePanel3.Location = New System.Drawing.Point(0, 37)
        Me.SidePanel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SidePanel3.Name = "SidePanel3"
        Me.SidePanel3.Size = New System.Drawing.Size(1009, 586)
        Me.SidePanel3.TabIndex = 37
        Me.SidePanel3.Text = "SidePanel3"
        '
        'PictureEdit2
        '
        Me.PictureEdit2.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit2.EditValue = CType(resources.GetObject("PictureEdit2.EditValue"), Object)
        Me.PictureEdit2.Location = New System.Drawing.Point(181, 367)
        Me.PictureEdit2.Name = "PictureEdit2"
        Me.PictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit2.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Never
        Me.PictureEdit2.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit2.Size = New System.Drawing.Size(52, 52)
        Me.PictureEdit2.TabIndex = 14
        '
        'lblFPCount
        '
        Me.lblFPCount.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblFPCount.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblFPCount.Appearance.Options.UseFont = True
        Me.lblFPCount.Appearance.Options.UseForeColor = True
        Me.lblFPCount.Location = New System.Drawing.Point(257, 307)
        Me.lblFPCount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFPCount.Name = "lblFPCount"
        Me.lblFPCount.Size = New System.Drawing.Size(11, 24)
        Me.lblFPCount.TabIndex = 15
        Me.lblFPCount.Text = "0"
        '
        'XtraUserDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1009, 660)
        Me.ControlBox = False
        Me.Controls.Add(Me.SidePanel3)
        Me.Controls.Add(Me.SidePanel2)
        Me.Controls.Add(Me.SidePanel1)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "XtraUserDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "  "
        CType(Me.CYNOTRADataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblMachineBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.pictureBox_face.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SidePanel4.ResumeLayout(False)
        Me.SidePanel4.PerformLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblEmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SidePanel1.ResumeLayout(False)
        Me.SidePanel1.PerformLayout()
        Me.SidePanel2.ResumeLayout(False)
        Me.SidePanel3.ResumeLayout(False)
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CYNOTRADataSet As CYNOTRADataSet
    Friend WithEvents TblMachineBindingSource As BindingSource
    Friend WithEvents TblMachineTableAdapter As CYNOTRADataSetTableAdapters.tblMachineTableAdapter
    Friend WithEvents TblMachine1TableAdapter1 As CYNOTRADataSetTableAdapters.tblMachine1TableAdapter
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TblEmployeeBindingSource As BindingSource
    Friend WithEvents TblEmployeeTableAdapter As CYNOTRADataSetTableAdapters.TblEmployeeTableAdapter
    Friend WithEvents TblEmployee1TableAdapter1 As CYNOTRADataSetTableAdapters.TblEmployee1TableAdapter
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SidePanel1 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SidePanel2 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents SidePanel3 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents pictureBox_face As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SidePanel4 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUserID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblValidFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblValidTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPass As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCard As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblFPCount As DevExpress.XtraEditors.LabelControl
End Class
