Partial Class XtraRealTimePunches
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraRealTimePunches))
        Me.lvwLogList = New System.Windows.Forms.ListView()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SidePanel2 = New DevExpress.XtraEditors.SidePanel()
        Me.lbtime = New System.Windows.Forms.Label()
        Me.recordDataGrid = New System.Windows.Forms.DataGridView()
        Me.personDataGrid = New System.Windows.Forms.DataGridView()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButtonClear = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.SidePanel3 = New DevExpress.XtraEditors.SidePanel()
        Me.SidePanel1 = New DevExpress.XtraEditors.SidePanel()
        Me.AxFPCLOCK_Svr1 = New AxFPCLOCK_SVRLib.AxFPCLOCK_Svr()
        Me.PictureEdit = New DevExpress.XtraEditors.PictureEdit()
        Me.TimerLEDStop = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBioEco = New System.Windows.Forms.Timer(Me.components)
        Me.tcpServer1 = New tcpServer.TcpServer(Me.components)
        Me.TcpServerUltra800 = New tcpServer.TcpServer(Me.components)
        Me.AxRealSvrOcxTcp1 = New AxRealSvrOcxTcpLib.AxRealSvrOcxTcp()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SidePanel2.SuspendLayout()
        CType(Me.recordDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.personDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SidePanel3.SuspendLayout()
        Me.SidePanel1.SuspendLayout()
        CType(Me.AxFPCLOCK_Svr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxRealSvrOcxTcp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvwLogList
        '
        Me.lvwLogList.HideSelection = False
        Me.lvwLogList.Location = New System.Drawing.Point(187, 0)
        Me.lvwLogList.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lvwLogList.Name = "lvwLogList"
        Me.lvwLogList.Size = New System.Drawing.Size(237, 229)
        Me.lvwLogList.TabIndex = 5
        Me.lvwLogList.UseCompatibleStateImageBehavior = False
        Me.lvwLogList.View = System.Windows.Forms.View.Details
        Me.lvwLogList.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(543, 301)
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
        'SidePanel2
        '
        Me.SidePanel2.Controls.Add(Me.lbtime)
        Me.SidePanel2.Controls.Add(Me.recordDataGrid)
        Me.SidePanel2.Controls.Add(Me.personDataGrid)
        Me.SidePanel2.Controls.Add(Me.TextEdit1)
        Me.SidePanel2.Controls.Add(Me.LabelControl1)
        Me.SidePanel2.Controls.Add(Me.SimpleButtonClear)
        Me.SidePanel2.Controls.Add(Me.lblTotal)
        Me.SidePanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SidePanel2.Location = New System.Drawing.Point(0, 301)
        Me.SidePanel2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SidePanel2.Name = "SidePanel2"
        Me.SidePanel2.Size = New System.Drawing.Size(819, 59)
        Me.SidePanel2.TabIndex = 1
        Me.SidePanel2.Text = "SidePanel2"
        '
        'lbtime
        '
        Me.lbtime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbtime.AutoSize = True
        Me.lbtime.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbtime.Location = New System.Drawing.Point(684, 14)
        Me.lbtime.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbtime.Name = "lbtime"
        Me.lbtime.Size = New System.Drawing.Size(27, 13)
        Me.lbtime.TabIndex = 50
        Me.lbtime.Text = "time"
        Me.lbtime.Visible = False
        '
        'recordDataGrid
        '
        Me.recordDataGrid.AllowUserToAddRows = False
        Me.recordDataGrid.AllowUserToDeleteRows = False
        Me.recordDataGrid.AllowUserToResizeRows = False
        Me.recordDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recordDataGrid.BackgroundColor = System.Drawing.Color.White
        Me.recordDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.recordDataGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.recordDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.recordDataGrid.Location = New System.Drawing.Point(747, 14)
        Me.recordDataGrid.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.recordDataGrid.MultiSelect = False
        Me.recordDataGrid.Name = "recordDataGrid"
        Me.recordDataGrid.ReadOnly = True
        Me.recordDataGrid.RowHeadersVisible = False
        Me.recordDataGrid.RowHeadersWidth = 51
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        Me.recordDataGrid.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.recordDataGrid.RowTemplate.Height = 23
        Me.recordDataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.recordDataGrid.Size = New System.Drawing.Size(30, 34)
        Me.recordDataGrid.TabIndex = 39
        Me.recordDataGrid.Visible = False
        '
        'personDataGrid
        '
        Me.personDataGrid.AllowUserToAddRows = False
        Me.personDataGrid.AllowUserToDeleteRows = False
        Me.personDataGrid.AllowUserToResizeRows = False
        Me.personDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.personDataGrid.BackgroundColor = System.Drawing.Color.White
        Me.personDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.personDataGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.personDataGrid.ColumnHeadersHeight = 29
        Me.personDataGrid.Location = New System.Drawing.Point(782, 14)
        Me.personDataGrid.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.personDataGrid.MultiSelect = False
        Me.personDataGrid.Name = "personDataGrid"
        Me.personDataGrid.ReadOnly = True
        Me.personDataGrid.RowHeadersVisible = False
        Me.personDataGrid.RowHeadersWidth = 51
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        Me.personDataGrid.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.personDataGrid.RowTemplate.Height = 23
        Me.personDataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.personDataGrid.Size = New System.Drawing.Size(28, 34)
        Me.personDataGrid.TabIndex = 6
        Me.personDataGrid.Visible = False
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = ""
        Me.TextEdit1.Location = New System.Drawing.Point(269, 26)
        Me.TextEdit1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(367, 20)
        Me.TextEdit1.TabIndex = 38
        Me.TextEdit1.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(398, 21)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(0, 16)
        Me.LabelControl1.TabIndex = 22
        '
        'SimpleButtonClear
        '
        Me.SimpleButtonClear.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SimpleButtonClear.Appearance.Options.UseFont = True
        Me.SimpleButtonClear.Location = New System.Drawing.Point(9, 14)
        Me.SimpleButtonClear.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SimpleButtonClear.Name = "SimpleButtonClear"
        Me.SimpleButtonClear.Size = New System.Drawing.Size(84, 22)
        Me.SimpleButtonClear.TabIndex = 20
        Me.SimpleButtonClear.Text = "Clear"
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.Location = New System.Drawing.Point(137, 20)
        Me.lblTotal.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(29, 16)
        Me.lblTotal.TabIndex = 21
        Me.lblTotal.Text = "Total"
        '
        'SidePanel3
        '
        Me.SidePanel3.Controls.Add(Me.GridControl1)
        Me.SidePanel3.Controls.Add(Me.lvwLogList)
        Me.SidePanel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.SidePanel3.Location = New System.Drawing.Point(0, 0)
        Me.SidePanel3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SidePanel3.Name = "SidePanel3"
        Me.SidePanel3.Size = New System.Drawing.Size(544, 301)
        Me.SidePanel3.TabIndex = 2
        Me.SidePanel3.Text = "SidePanel3"
        '
        'SidePanel1
        '
        Me.SidePanel1.Controls.Add(Me.AxRealSvrOcxTcp1)
        Me.SidePanel1.Controls.Add(Me.AxFPCLOCK_Svr1)
        Me.SidePanel1.Controls.Add(Me.PictureEdit)
        Me.SidePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SidePanel1.Location = New System.Drawing.Point(544, 0)
        Me.SidePanel1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SidePanel1.Name = "SidePanel1"
        Me.SidePanel1.Size = New System.Drawing.Size(275, 301)
        Me.SidePanel1.TabIndex = 3
        Me.SidePanel1.Text = "SidePanel1"
        '
        'AxFPCLOCK_Svr1
        '
        Me.AxFPCLOCK_Svr1.Enabled = True
        Me.AxFPCLOCK_Svr1.Location = New System.Drawing.Point(54, 235)
        Me.AxFPCLOCK_Svr1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.AxFPCLOCK_Svr1.Name = "AxFPCLOCK_Svr1"
        Me.AxFPCLOCK_Svr1.OcxState = CType(resources.GetObject("AxFPCLOCK_Svr1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFPCLOCK_Svr1.Size = New System.Drawing.Size(125, 63)
        Me.AxFPCLOCK_Svr1.TabIndex = 38
        Me.AxFPCLOCK_Svr1.Visible = False
        '
        'PictureEdit
        '
        Me.PictureEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit.EditValue = "<Null>"
        Me.PictureEdit.Location = New System.Drawing.Point(0, 0)
        Me.PictureEdit.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PictureEdit.Name = "PictureEdit"
        Me.PictureEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.PictureEdit.Properties.Appearance.Options.UseFont = True
        Me.PictureEdit.Properties.LookAndFeel.SkinName = "iMaginary"
        Me.PictureEdit.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PictureEdit.Properties.PictureStoreMode = DevExpress.XtraEditors.Controls.PictureStoreMode.ByteArray
        Me.PictureEdit.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Always
        Me.PictureEdit.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit.Size = New System.Drawing.Size(208, 199)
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
        'tcpServer1
        '
        Me.tcpServer1.Encoding = CType(resources.GetObject("tcpServer1.Encoding"), System.Text.Encoding)
        Me.tcpServer1.IdleTime = 50
        Me.tcpServer1.IsOpen = False
        Me.tcpServer1.MaxCallbackThreads = 1000
        Me.tcpServer1.MaxSendAttempts = 3
        Me.tcpServer1.Port = 6666
        Me.tcpServer1.VerifyConnectionInterval = 0
        '
        'TcpServerUltra800
        '
        Me.TcpServerUltra800.Encoding = CType(resources.GetObject("TcpServerUltra800.Encoding"), System.Text.Encoding)
        Me.TcpServerUltra800.IdleTime = 50
        Me.TcpServerUltra800.IsOpen = False
        Me.TcpServerUltra800.MaxCallbackThreads = 1000
        Me.TcpServerUltra800.MaxSendAttempts = 3
        Me.TcpServerUltra800.Port = 6666
        Me.TcpServerUltra800.VerifyConnectionInterval = 0
        '
        'AxRealSvrOcxTcp1
        '
        Me.AxRealSvrOcxTcp1.Enabled = True
        Me.AxRealSvrOcxTcp1.Location = New System.Drawing.Point(184, 214)
        Me.AxRealSvrOcxTcp1.Name = "AxRealSvrOcxTcp1"
        Me.AxRealSvrOcxTcp1.OcxState = CType(resources.GetObject("AxRealSvrOcxTcp1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxRealSvrOcxTcp1.Size = New System.Drawing.Size(32, 32)
        Me.AxRealSvrOcxTcp1.TabIndex = 39
        AddHandler Me.AxRealSvrOcxTcp1.OnReceiveGLogDataExtend, AddressOf Me.AxRealSvrOcxTcp1_OnReceiveGLogDataExtend
        AddHandler Me.AxRealSvrOcxTcp1.OnReceiveGLogTextAndImage, AddressOf Me.AxRealSvrOcxTcp1_OnReceiveGLogTextAndImage
        AddHandler Me.AxRealSvrOcxTcp1.OnReceiveGLogTextOnDoorOpen, AddressOf Me.AxRealSvrOcxTcp1_OnReceiveGLogTextOnDoorOpen
        '
        'XtraRealTimePunches
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(819, 360)
        Me.Controls.Add(Me.SidePanel1)
        Me.Controls.Add(Me.SidePanel3)
        Me.Controls.Add(Me.SidePanel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "XtraRealTimePunches"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Real Time Monitor"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SidePanel2.ResumeLayout(False)
        Me.SidePanel2.PerformLayout()
        CType(Me.recordDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.personDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SidePanel3.ResumeLayout(False)
        Me.SidePanel1.ResumeLayout(False)
        CType(Me.AxFPCLOCK_Svr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxRealSvrOcxTcp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SidePanel2 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents SimpleButtonClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lvwLogList As System.Windows.Forms.ListView
    Friend WithEvents SidePanel3 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents SidePanel1 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents PictureEdit As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents TimerLEDStop As System.Windows.Forms.Timer
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TimerBioEco As System.Windows.Forms.Timer
End Class
