<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraRealTimePunchesUltra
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraRealTimePunchesUltra))
        Me.SidePanel2 = New DevExpress.XtraEditors.SidePanel()
        Me.ToggleAtt = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.listViewAlarmInfo = New System.Windows.Forms.ListView()
        Me.columnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.columnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.columnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButtonClear = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.SidePanel1 = New DevExpress.XtraEditors.SidePanel()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit = New DevExpress.XtraEditors.PictureEdit()
        Me.TimerLEDStop = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBioEco = New System.Windows.Forms.Timer(Me.components)
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SidePanel3 = New DevExpress.XtraEditors.SidePanel()
        Me.SidePanel2.SuspendLayout()
        CType(Me.ToggleAtt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SidePanel1.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SidePanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'SidePanel2
        '
        Me.SidePanel2.Controls.Add(Me.ToggleAtt)
        Me.SidePanel2.Controls.Add(Me.LabelControl26)
        Me.SidePanel2.Controls.Add(Me.listViewAlarmInfo)
        Me.SidePanel2.Controls.Add(Me.TextEdit1)
        Me.SidePanel2.Controls.Add(Me.LabelControl1)
        Me.SidePanel2.Controls.Add(Me.SimpleButtonClear)
        Me.SidePanel2.Controls.Add(Me.lblTotal)
        Me.SidePanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SidePanel2.Location = New System.Drawing.Point(0, 552)
        Me.SidePanel2.Name = "SidePanel2"
        Me.SidePanel2.Size = New System.Drawing.Size(1034, 59)
        Me.SidePanel2.TabIndex = 1
        Me.SidePanel2.Text = "SidePanel2"
        '
        'ToggleAtt
        '
        Me.ToggleAtt.EditValue = "Y"
        Me.ToggleAtt.Location = New System.Drawing.Point(838, 11)
        Me.ToggleAtt.Name = "ToggleAtt"
        Me.ToggleAtt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ToggleAtt.Properties.Appearance.Options.UseFont = True
        Me.ToggleAtt.Properties.OffText = "No"
        Me.ToggleAtt.Properties.OnText = "Yes"
        Me.ToggleAtt.Properties.ValueOff = "N"
        Me.ToggleAtt.Properties.ValueOn = "Y"
        Me.ToggleAtt.Size = New System.Drawing.Size(111, 27)
        Me.ToggleAtt.TabIndex = 114
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Location = New System.Drawing.Point(673, 15)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(142, 16)
        Me.LabelControl26.TabIndex = 115
        Me.LabelControl26.Text = "Auto Attendance Process"
        '
        'listViewAlarmInfo
        '
        Me.listViewAlarmInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listViewAlarmInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnHeader1, Me.columnHeader2, Me.columnHeader3})
        Me.listViewAlarmInfo.FullRowSelect = True
        Me.listViewAlarmInfo.GridLines = True
        Me.listViewAlarmInfo.HideSelection = False
        Me.listViewAlarmInfo.Location = New System.Drawing.Point(84, 45)
        Me.listViewAlarmInfo.Name = "listViewAlarmInfo"
        Me.listViewAlarmInfo.Size = New System.Drawing.Size(1073, 154)
        Me.listViewAlarmInfo.TabIndex = 72
        Me.listViewAlarmInfo.UseCompatibleStateImageBehavior = False
        Me.listViewAlarmInfo.View = System.Windows.Forms.View.Details
        Me.listViewAlarmInfo.Visible = False
        '
        'columnHeader1
        '
        Me.columnHeader1.Text = "No."
        Me.columnHeader1.Width = 64
        '
        'columnHeader2
        '
        Me.columnHeader2.Text = "Time"
        Me.columnHeader2.Width = 144
        '
        'columnHeader3
        '
        Me.columnHeader3.Text = "AlarmInfo"
        Me.columnHeader3.Width = 627
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = ""
        Me.TextEdit1.Location = New System.Drawing.Point(324, 6)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(338, 20)
        Me.TextEdit1.TabIndex = 38
        Me.TextEdit1.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(478, 21)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(0, 16)
        Me.LabelControl1.TabIndex = 22
        '
        'SimpleButtonClear
        '
        Me.SimpleButtonClear.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SimpleButtonClear.Appearance.Options.UseFont = True
        Me.SimpleButtonClear.Location = New System.Drawing.Point(12, 15)
        Me.SimpleButtonClear.Name = "SimpleButtonClear"
        Me.SimpleButtonClear.Size = New System.Drawing.Size(101, 23)
        Me.SimpleButtonClear.TabIndex = 20
        Me.SimpleButtonClear.Text = "Clear"
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.Location = New System.Drawing.Point(165, 20)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(29, 16)
        Me.lblTotal.TabIndex = 21
        Me.lblTotal.Text = "Total"
        '
        'SidePanel1
        '
        Me.SidePanel1.Controls.Add(Me.PictureEdit1)
        Me.SidePanel1.Controls.Add(Me.PictureEdit)
        Me.SidePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SidePanel1.Location = New System.Drawing.Point(0, 0)
        Me.SidePanel1.Name = "SidePanel1"
        Me.SidePanel1.Size = New System.Drawing.Size(1034, 213)
        Me.SidePanel1.TabIndex = 3
        Me.SidePanel1.Text = "SidePanel1"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit1.EditValue = "<Null>"
        Me.PictureEdit1.Location = New System.Drawing.Point(773, 3)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.PictureEdit1.Properties.Appearance.Options.UseFont = True
        Me.PictureEdit1.Properties.LookAndFeel.SkinName = "iMaginary"
        Me.PictureEdit1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PictureEdit1.Properties.PictureStoreMode = DevExpress.XtraEditors.Controls.PictureStoreMode.ByteArray
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Size = New System.Drawing.Size(250, 200)
        Me.PictureEdit1.TabIndex = 38
        '
        'PictureEdit
        '
        Me.PictureEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit.EditValue = "<Null>"
        Me.PictureEdit.Location = New System.Drawing.Point(332, 7)
        Me.PictureEdit.Name = "PictureEdit"
        Me.PictureEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.PictureEdit.Properties.Appearance.Options.UseFont = True
        Me.PictureEdit.Properties.LookAndFeel.SkinName = "iMaginary"
        Me.PictureEdit.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PictureEdit.Properties.PictureStoreMode = DevExpress.XtraEditors.Controls.PictureStoreMode.ByteArray
        Me.PictureEdit.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit.Size = New System.Drawing.Size(250, 200)
        Me.PictureEdit.TabIndex = 37
        '
        'TimerLEDStop
        '
        Me.TimerLEDStop.Interval = 20000
        '
        'TimerBioEco
        '
        Me.TimerBioEco.Interval = 2500
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.Location = New System.Drawing.Point(0, 1)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1034, 338)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        '
        'SidePanel3
        '
        Me.SidePanel3.Controls.Add(Me.GridControl1)
        Me.SidePanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SidePanel3.Location = New System.Drawing.Point(0, 213)
        Me.SidePanel3.Name = "SidePanel3"
        Me.SidePanel3.Size = New System.Drawing.Size(1034, 339)
        Me.SidePanel3.TabIndex = 2
        Me.SidePanel3.Text = "SidePanel3"
        '
        'XtraRealTimePunchesUltra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1034, 611)
        Me.Controls.Add(Me.SidePanel1)
        Me.Controls.Add(Me.SidePanel3)
        Me.Controls.Add(Me.SidePanel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraRealTimePunchesUltra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Real Time Monitor"
        Me.SidePanel2.ResumeLayout(False)
        Me.SidePanel2.PerformLayout()
        CType(Me.ToggleAtt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SidePanel1.ResumeLayout(False)
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SidePanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SidePanel2 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents SimpleButtonClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SidePanel1 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents PictureEdit As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents TimerLEDStop As System.Windows.Forms.Timer
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TimerBioEco As System.Windows.Forms.Timer
    Private WithEvents listViewAlarmInfo As System.Windows.Forms.ListView
    Private WithEvents columnHeader1 As System.Windows.Forms.ColumnHeader
    Private WithEvents columnHeader2 As System.Windows.Forms.ColumnHeader
    Private WithEvents columnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ToggleAtt As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SidePanel3 As DevExpress.XtraEditors.SidePanel
End Class
