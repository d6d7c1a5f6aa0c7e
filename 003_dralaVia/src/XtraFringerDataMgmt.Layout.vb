Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm
    ' The double-clicked template row's enroll number and name (GridControl2_DoubleClick).
    Dim EnrollNumber, UserName As String

    ''' <summary>F9 clocks take the FK-series enroll data as the Bio clocks do.</summary>
    Private Sub cmdSetAllEnrollData_F9_All(ByVal mMachine_ID As Long, ByVal mUser_ID As String, ByVal FpNo As Long, ByVal LstMachineIdDest As Long, ByVal isStringId As Boolean, ByVal f9 As mdlPublic_f9, ByVal mnCommHandleIndex As Long)
        cmdSetAllEnrollData_bio_All(mMachine_ID, mUser_ID, FpNo, LstMachineIdDest, isStringId, mnCommHandleIndex)
    End Sub

    Private Sub cmdSetAllEnrollData_TF01_All(ByVal mMachine_ID As Long, ByVal mUser_ID As String, ByVal FpNo As Long, ByVal LstMachineIdDest As Long, ByVal source As String, ByVal userName As String)
        cmdSetAllEnrollData_TF01_AllVer1(mMachine_ID, mUser_ID, FpNo, LstMachineIdDest, source)
    End Sub

    Private Shared Function Column(ByVal field As String, ByVal caption As String, ByVal index As Integer) As DevExpress.XtraGrid.Columns.GridColumn
        Return New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = field, .Name = "col" & field, .Caption = caption, .VisibleIndex = index}
    End Function

    Private Shared Sub Grid(ByVal g As DevExpress.XtraGrid.GridControl, ByVal v As DevExpress.XtraGrid.Views.Grid.GridView, ByVal checkBoxes As Boolean, ByVal ParamArray cols As DevExpress.XtraGrid.Columns.GridColumn())
        g.MainView = v
        g.Dock = DockStyle.Fill
        v.GridControl = g
        v.Columns.AddRange(cols)
        v.OptionsBehavior.Editable = False
        v.OptionsSelection.MultiSelect = True
        If checkBoxes Then v.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
    End Sub

    Private Function Button(ByVal name As String, ByVal text As String, ByVal parent As Control) As DevExpress.XtraEditors.SimpleButton
        Dim b As New DevExpress.XtraEditors.SimpleButton With {.Name = name, .Text = text, .AutoSize = True, .Margin = New Padding(4)}
        parent.Controls.Add(b)
        Return b
    End Function

    Private Function Flow(ByVal group As Control) As FlowLayoutPanel
        Dim f As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = True}
        group.Controls.Add(f)
        Return f
    End Function

    ''' <summary>Builds the controls and components the form's fields name: device and template grids, the option and command groups and the search popups, in the plainest layout.</summary>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CYNOTRADataSet = New dralaVia.CYNOTRADataSet With {.DataSetName = "CYNOTRADataSet"}
        Me.TblMachineBindingSource = New BindingSource(Me.components) With {.DataMember = "tblMachine", .DataSource = Me.CYNOTRADataSet}
        Me.FptableBindingSource = New BindingSource(Me.components) With {.DataMember = "fptable", .DataSource = Me.CYNOTRADataSet}
        Me.TblDepartmentBindingSource = New BindingSource(Me.components) With {.DataMember = "tblDepartment", .DataSource = Me.CYNOTRADataSet}
        Me.TblMachineTableAdapter = New dralaVia.CYNOTRADataSetTableAdapters.tblMachineTableAdapter With {.ClearBeforeFill = True}
        Me.TblMachine1TableAdapter1 = New dralaVia.CYNOTRADataSetTableAdapters.tblMachine1TableAdapter With {.ClearBeforeFill = True}
        Me.FptableTableAdapter = New dralaVia.CYNOTRADataSetTableAdapters.fptableTableAdapter With {.ClearBeforeFill = True}
        Me.Fptable1TableAdapter1 = New dralaVia.CYNOTRADataSetTableAdapters.fptable1TableAdapter With {.ClearBeforeFill = True}
        Me.TblDepartmentTableAdapter = New dralaVia.CYNOTRADataSetTableAdapters.tblDepartmentTableAdapter With {.ClearBeforeFill = True}
        Me.TblDepartment1TableAdapter1 = New dralaVia.CYNOTRADataSetTableAdapters.tblDepartment1TableAdapter With {.ClearBeforeFill = True}
        Me.RepositoryItemTimeEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.RepositoryItemTimeEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.RepositoryItemTimeEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.RepositoryItemTimeEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemDateEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.AxFP_CLOCK1 = New AxFP_CLOCKLib.AxFP_CLOCK With {.Name = "AxFP_CLOCK1", .Visible = False}
        Me.SuspendLayout()

        ' Devices (left) and the templates kept in fptable (centre)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl With {.Text = "Devices", .Dock = DockStyle.Left, .Width = 430}
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl With {.Name = "GridControl1"}
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView With {.Name = "GridView1"}
        Me.colID_NO = Column("ID_NO", "Device ID", 0) : Me.colLOCATION = Column("LOCATION", "Location", 1) : Me.colbranch = Column("branch", "Branch", 2)
        Me.colDeviceType = Column("DeviceType", "Device Model", 3) : Me.colA_R = Column("A_R", "A_R", -1) : Me.colcommkey = Column("commkey", "CommKey", -1)
        Me.colMAC_ADDRESS = Column("MAC_ADDRESS", "Serial No", 4) : Me.GridColumn1 = Column("IN_OUT", "In/Out", -1)
        Grid(Me.GridControl1, Me.GridView1, True, Me.colID_NO, Me.colLOCATION, Me.colbranch, Me.colDeviceType, Me.colA_R, Me.colcommkey, Me.colMAC_ADDRESS, Me.GridColumn1)
        Me.GroupControl1.Controls.Add(Me.GridControl1)

        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl With {.Text = "Templates", .Dock = DockStyle.Fill}
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl With {.Name = "GridControl2"}
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView With {.Name = "GridView2"}
        Me.colEMachineNumber = Column("EMachineNumber", "Device", 0) : Me.colEnrollNumber = Column("EnrollNumber", "User ID", 1) : Me.colUserName = Column("UserName", "Name", 2)
        Me.colFingerNumber = Column("FingerNumber", "Template", 3) : Me.colPrivilege = Column("Privilege", "Privilege", 4) : Me.colCardnumber = Column("Cardnumber", "Card", 5)
        Me.colPassword = Column("Password", "Password", -1) : Me.colTemplate = Column("Template", "Template", -1) : Me.colcalid = Column("calid", "calid", -1)
        Me.colauthority = Column("authority", "authority", -1) : Me.colcheck_type = Column("check_type", "check_type", -1) : Me.colopendoor_type = Column("opendoor_type", "opendoor_type", -1)
        Me.colface_Data1 = Column("face_Data1", "face_Data1", -1) : Me.colface_data2 = Column("face_data2", "face_data2", -1) : Me.colface_data3 = Column("face_data3", "face_data3", -1)
        Me.colface_data4 = Column("face_data4", "face_data4", -1) : Me.colface_data5 = Column("face_data5", "face_data5", -1) : Me.colface_data6 = Column("face_data6", "face_data6", -1)
        Me.colface_data7 = Column("face_data7", "face_data7", -1) : Me.colface_data8 = Column("face_data8", "face_data8", -1) : Me.colface_data9 = Column("face_data9", "face_data9", -1)
        Me.colface_data10 = Column("face_data10", "face_data10", -1) : Me.colface_data11 = Column("face_data11", "face_data11", -1) : Me.colface_data12 = Column("face_data12", "face_data12", -1)
        Me.colface_data13 = Column("face_data13", "face_data13", -1) : Me.colface_data14 = Column("face_data14", "face_data14", -1) : Me.colface_data15 = Column("face_data15", "face_data15", -1)
        Me.colface_data16 = Column("face_data16", "face_data16", -1) : Me.colface_data17 = Column("face_data17", "face_data17", -1) : Me.colface_data18 = Column("face_data18", "face_data18", -1)
        Me.colTemplate_Face = Column("Template_Face", "Template_Face", -1) : Me.colTemplate_Tw = Column("Template_Tw", "Template_Tw", -1)
        Me.colVerifyMode = Column("VerifyMode", "VerifyMode", -1) : Me.colUltra800FId = Column("Ultra800FId", "Ultra800FId", -1)
        Grid(Me.GridControl2, Me.GridView2, True, Me.colEMachineNumber, Me.colEnrollNumber, Me.colUserName, Me.colFingerNumber, Me.colPrivilege, Me.colCardnumber, Me.colPassword, Me.colTemplate,
             Me.colcalid, Me.colauthority, Me.colcheck_type, Me.colopendoor_type, Me.colface_Data1, Me.colface_data2, Me.colface_data3, Me.colface_data4, Me.colface_data5, Me.colface_data6,
             Me.colface_data7, Me.colface_data8, Me.colface_data9, Me.colface_data10, Me.colface_data11, Me.colface_data12, Me.colface_data13, Me.colface_data14, Me.colface_data15,
             Me.colface_data16, Me.colface_data17, Me.colface_data18, Me.colTemplate_Face, Me.colTemplate_Tw, Me.colVerifyMode, Me.colUltra800FId)
        Me.GroupControl2.Controls.Add(Me.GridControl2)

        ' Download, upload and device commands (top)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl With {.Dock = DockStyle.Top, .Height = 150}
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl With {.Text = "Download", .Dock = DockStyle.Left, .Width = 330}
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl With {.Text = "Upload / Delete", .Dock = DockStyle.Left, .Width = 380}
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl With {.Text = "Device", .Dock = DockStyle.Fill}
        Me.PanelControl1.Controls.AddRange(New Control() {Me.GroupControl5, Me.GroupControl4, Me.GroupControl3})
        Dim f3 As FlowLayoutPanel = Flow(Me.GroupControl3), f4 As FlowLayoutPanel = Flow(Me.GroupControl4), f5 As FlowLayoutPanel = Flow(Me.GroupControl5)
        Me.btnDownloadFinger = Button("btnDownloadFinger", "Download Templates", f3)
        Me.ToggleDownloadAll = New DevExpress.XtraEditors.ToggleSwitch With {.Text = "All Users", .AutoSize = True}
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl With {.Text = "User ID", .AutoSize = True}
        Me.TextSelectUser = New DevExpress.XtraEditors.TextEdit With {.Width = 110}
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl With {.Text = "Create Employee", .AutoSize = True}
        Me.ToggleCreateEmp = New DevExpress.XtraEditors.ToggleSwitch With {.AutoSize = True}
        Me.CheckFP = New DevExpress.XtraEditors.CheckEdit With {.Text = "Finger", .AutoSize = True}
        Me.CheckFace = New DevExpress.XtraEditors.CheckEdit With {.Text = "Face", .AutoSize = True}
        f3.Controls.AddRange(New Control() {Me.ToggleDownloadAll, Me.LabelControl1, Me.TextSelectUser, Me.LabelControl4, Me.ToggleCreateEmp, Me.CheckFP, Me.CheckFace})
        Me.btnUploadFinger = Button("btnUploadFinger", "Upload Templates", f4)
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl With {.Text = "Make Admin", .AutoSize = True}
        Me.ToggleMakeAdmin = New DevExpress.XtraEditors.ToggleSwitch With {.AutoSize = True}
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl With {.Text = "Password", .AutoSize = True}
        Me.TextPassword = New DevExpress.XtraEditors.TextEdit With {.Width = 90}
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl With {.Text = "Time Zone", .AutoSize = True}
        Me.TextEditTZ = New DevExpress.XtraEditors.TextEdit With {.Width = 60}
        f4.Controls.AddRange(New Control() {Me.LabelControl3, Me.ToggleMakeAdmin, Me.LabelControl5, Me.TextPassword, Me.LabelControl8, Me.TextEditTZ})
        Me.btnDeleteFrmDB = Button("btnDeleteFrmDB", "Delete From DB", f4)
        Me.btnDeleteFrmDevice = Button("btnDeleteFrmDevice", "Delete From Device", f4)
        Me.btnClearAdmin = Button("btnClearAdmin", "Clear Admin", f5)
        Me.btnClearDeviceData = Button("btnClearDeviceData", "Clear Device Data", f5)
        Me.btnLockOpen = Button("btnLockOpen", "Open Door", f5)
        Me.BtnDisable = Button("BtnDisable", "Disable User", f5)
        Me.BtnEnable = Button("BtnEnable", "Enable User", f5)
        Me.SimpleButtonRestart = Button("SimpleButtonRestart", "Restart Device", f5)
        Me.SimpleButton2 = Button("SimpleButton2", "Export", f5)
        Me.SimpleButton1 = Button("SimpleButton1", "Close", f5)

        ' Template search by location and department, with their popups
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl With {.Dock = DockStyle.Top, .Height = 36}
        Dim f2 As FlowLayoutPanel = Flow(Me.PanelControl2)
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl With {.Text = "Search templates:", .AutoSize = True}
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl With {.Text = "Location", .AutoSize = True}
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl With {.Text = "Department", .AutoSize = True}
        Me.GridControlBranch = New DevExpress.XtraGrid.GridControl With {.Name = "GridControlBranch"}
        Me.GridViewBranch = New DevExpress.XtraGrid.Views.Grid.GridView With {.Name = "GridViewBranch"}
        Me.colBRANCHCODE = Column("BRANCHCODE", "Code", 0) : Me.colBRANCHNAME = Column("BRANCHNAME", "Name", 1)
        Me.GridColumn2 = Column("BRANCHCODE", "Code", -1) : Me.GridColumn3 = Column("BRANCHNAME", "Name", -1)
        Grid(Me.GridControlBranch, Me.GridViewBranch, True, Me.colBRANCHCODE, Me.colBRANCHNAME)
        Me.PopupContainerControlBranch = New DevExpress.XtraEditors.PopupContainerControl With {.Size = New Size(300, 200)}
        Me.PopupContainerControlBranch.Controls.Add(Me.GridControlBranch)
        Me.GridControlDept = New DevExpress.XtraGrid.GridControl With {.Name = "GridControlDept"}
        Me.GridViewDept = New DevExpress.XtraGrid.Views.Grid.GridView With {.Name = "GridViewDept"}
        Me.colDEPARTMENTCODE = Column("DEPARTMENTCODE", "Code", 0) : Me.colDEPARTMENTNAME = Column("DEPARTMENTNAME", "Name", 1)
        Grid(Me.GridControlDept, Me.GridViewDept, True, Me.colDEPARTMENTCODE, Me.colDEPARTMENTNAME)
        Me.PopupContainerControlDept = New DevExpress.XtraEditors.PopupContainerControl With {.Size = New Size(300, 200)}
        Me.PopupContainerControlDept.Controls.Add(Me.GridControlDept)
        Me.GridControlShift = New DevExpress.XtraGrid.GridControl With {.Name = "GridControlShift"}
        Me.GridViewShift = New DevExpress.XtraGrid.Views.Grid.GridView With {.Name = "GridViewShift"}
        Me.colSHIFT = Column("SHIFT", "Shift", 0) : Me.colSTARTTIME = Column("STARTTIME", "Start", 1) : Me.colENDTIME = Column("ENDTIME", "End", 2)
        Grid(Me.GridControlShift, Me.GridViewShift, False, Me.colSHIFT, Me.colSTARTTIME, Me.colENDTIME)
        Me.PopupContainerControlShift = New DevExpress.XtraEditors.PopupContainerControl With {.Size = New Size(300, 200)}
        Me.PopupContainerControlShift.Controls.Add(Me.GridControlShift)
        Me.PopupContainerEditLocation = New DevExpress.XtraEditors.PopupContainerEdit With {.Width = 180}
        Me.PopupContainerEditLocation.Properties.PopupControl = Me.PopupContainerControlBranch
        Me.PopupContainerEditDept = New DevExpress.XtraEditors.PopupContainerEdit With {.Width = 180}
        Me.PopupContainerEditDept.Properties.PopupControl = Me.PopupContainerControlDept
        f2.Controls.AddRange(New Control() {Me.LabelControl2, Me.LabelControl6, Me.PopupContainerEditLocation, Me.LabelControl7, Me.PopupContainerEditDept})
        Me.btnSearch = Button("btnSearch", "Search", f2)

        Me.Controls.AddRange(New Control() {Me.GroupControl2, Me.GroupControl1, Me.PanelControl2, Me.PanelControl1, Me.AxFP_CLOCK1})
        Me.ClientSize = New System.Drawing.Size(1200, 650)
        Me.Name = "XtraFringerDataMgmt"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Template Management"
        Me.ResumeLayout(False)
    End Sub
End Class
