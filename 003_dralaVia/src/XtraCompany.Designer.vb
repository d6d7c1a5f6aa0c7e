<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraCompany
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCOMPANYCODE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditCOMPANYCODE = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colCOMPANYNAME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditCOMPANYNAME = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colSHORTNAME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditSHORTNAME = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colCOMPANYADDRESS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditCOMPANYADDRESS = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colPANNUM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditPANNUM = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colTANNUMBER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditTANNUMBER = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colLCNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditLCNO = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colPFNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditPFNO = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colGSTIN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditGSTIN = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colLastModifiedBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastModifiedDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CYNOTRADataSet = New dralaVia.CYNOTRADataSet()
        Me.TblCompanyTableAdapter = New dralaVia.CYNOTRADataSetTableAdapters.tblCompanyTableAdapter()
        Me.TblCompany1TableAdapter1 = New dralaVia.CYNOTRADataSetTableAdapters.tblCompany1TableAdapter()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.SplitContainerControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEditCOMPANYCODE, Me.RepositoryItemTextEditCOMPANYNAME, Me.RepositoryItemTextEditSHORTNAME, Me.RepositoryItemTextEditCOMPANYADDRESS, Me.RepositoryItemTextEditPANNUM, Me.RepositoryItemTextEditTANNUMBER, Me.RepositoryItemTextEditLCNO, Me.RepositoryItemTextEditPFNO, Me.RepositoryItemTextEditGSTIN})
        Me.GridControl1.Size = New System.Drawing.Size(1036, 568)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView1.Appearance.TopNewRow.ForeColor = System.Drawing.Color.Blue
        Me.GridView1.Appearance.TopNewRow.Options.UseFont = True
        Me.GridView1.Appearance.TopNewRow.Options.UseForeColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCOMPANYCODE, Me.colCOMPANYNAME, Me.colSHORTNAME, Me.colCOMPANYADDRESS, Me.colPANNUM, Me.colTANNUMBER, Me.colLCNO, Me.colPFNO, Me.colGSTIN, Me.colLastModifiedBy, Me.colLastModifiedDate})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.NewItemRowText = "Click here to add new Company"
        Me.GridView1.OptionsBehavior.EditingMode = DevExpress.XtraGrid.Views.Grid.GridEditingMode.EditFormInplaceHideCurrentRow
        Me.GridView1.OptionsEditForm.EditFormColumnCount = 1
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 500
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'colCOMPANYCODE
        '
        Me.colCOMPANYCODE.Caption = "Company Code"
        Me.colCOMPANYCODE.ColumnEdit = Me.RepositoryItemTextEditCOMPANYCODE
        Me.colCOMPANYCODE.FieldName = "COMPANYCODE"
        Me.colCOMPANYCODE.Name = "colCOMPANYCODE"
        Me.colCOMPANYCODE.OptionsEditForm.Caption = "Company Code: *"
        Me.colCOMPANYCODE.Visible = True
        Me.colCOMPANYCODE.VisibleIndex = 0
        Me.RepositoryItemTextEditCOMPANYCODE.AutoHeight = False
        Me.RepositoryItemTextEditCOMPANYCODE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemTextEditCOMPANYCODE.MaxLength = 5
        Me.RepositoryItemTextEditCOMPANYCODE.Name = "RepositoryItemTextEditCOMPANYCODE"
        '
        'colCOMPANYNAME
        '
        Me.colCOMPANYNAME.Caption = "Company Name"
        Me.colCOMPANYNAME.ColumnEdit = Me.RepositoryItemTextEditCOMPANYNAME
        Me.colCOMPANYNAME.FieldName = "COMPANYNAME"
        Me.colCOMPANYNAME.Name = "colCOMPANYNAME"
        Me.colCOMPANYNAME.OptionsEditForm.Caption = "Company Name: *"
        Me.colCOMPANYNAME.Visible = True
        Me.colCOMPANYNAME.VisibleIndex = 1
        Me.RepositoryItemTextEditCOMPANYNAME.AutoHeight = False
        Me.RepositoryItemTextEditCOMPANYNAME.MaxLength = 100
        Me.RepositoryItemTextEditCOMPANYNAME.Name = "RepositoryItemTextEditCOMPANYNAME"
        '
        'colSHORTNAME
        '
        Me.colSHORTNAME.Caption = "Short Name"
        Me.colSHORTNAME.ColumnEdit = Me.RepositoryItemTextEditSHORTNAME
        Me.colSHORTNAME.FieldName = "SHORTNAME"
        Me.colSHORTNAME.Name = "colSHORTNAME"
        Me.colSHORTNAME.OptionsEditForm.Caption = "Short Name:"
        Me.colSHORTNAME.Visible = True
        Me.colSHORTNAME.VisibleIndex = 2
        Me.RepositoryItemTextEditSHORTNAME.AutoHeight = False
        Me.RepositoryItemTextEditSHORTNAME.MaxLength = 50
        Me.RepositoryItemTextEditSHORTNAME.Name = "RepositoryItemTextEditSHORTNAME"
        '
        'colCOMPANYADDRESS
        '
        Me.colCOMPANYADDRESS.Caption = "Address"
        Me.colCOMPANYADDRESS.ColumnEdit = Me.RepositoryItemTextEditCOMPANYADDRESS
        Me.colCOMPANYADDRESS.FieldName = "COMPANYADDRESS"
        Me.colCOMPANYADDRESS.Name = "colCOMPANYADDRESS"
        Me.colCOMPANYADDRESS.OptionsEditForm.Caption = "Address:"
        Me.colCOMPANYADDRESS.Visible = True
        Me.colCOMPANYADDRESS.VisibleIndex = 3
        Me.RepositoryItemTextEditCOMPANYADDRESS.AutoHeight = False
        Me.RepositoryItemTextEditCOMPANYADDRESS.MaxLength = 200
        Me.RepositoryItemTextEditCOMPANYADDRESS.Name = "RepositoryItemTextEditCOMPANYADDRESS"
        '
        'colPANNUM
        '
        Me.colPANNUM.Caption = "PAN No"
        Me.colPANNUM.ColumnEdit = Me.RepositoryItemTextEditPANNUM
        Me.colPANNUM.FieldName = "PANNUM"
        Me.colPANNUM.Name = "colPANNUM"
        Me.colPANNUM.OptionsEditForm.Caption = "PAN No:"
        Me.colPANNUM.Visible = True
        Me.colPANNUM.VisibleIndex = 4
        Me.RepositoryItemTextEditPANNUM.AutoHeight = False
        Me.RepositoryItemTextEditPANNUM.MaxLength = 50
        Me.RepositoryItemTextEditPANNUM.Name = "RepositoryItemTextEditPANNUM"
        '
        'colTANNUMBER
        '
        Me.colTANNUMBER.Caption = "TAN No"
        Me.colTANNUMBER.ColumnEdit = Me.RepositoryItemTextEditTANNUMBER
        Me.colTANNUMBER.FieldName = "TANNUMBER"
        Me.colTANNUMBER.Name = "colTANNUMBER"
        Me.colTANNUMBER.OptionsEditForm.Caption = "TAN No:"
        Me.colTANNUMBER.Visible = True
        Me.colTANNUMBER.VisibleIndex = 5
        Me.RepositoryItemTextEditTANNUMBER.AutoHeight = False
        Me.RepositoryItemTextEditTANNUMBER.MaxLength = 50
        Me.RepositoryItemTextEditTANNUMBER.Name = "RepositoryItemTextEditTANNUMBER"
        '
        'colLCNO
        '
        Me.colLCNO.Caption = "LC No"
        Me.colLCNO.ColumnEdit = Me.RepositoryItemTextEditLCNO
        Me.colLCNO.FieldName = "LCNO"
        Me.colLCNO.Name = "colLCNO"
        Me.colLCNO.OptionsEditForm.Caption = "LC No:"
        Me.colLCNO.Visible = True
        Me.colLCNO.VisibleIndex = 6
        Me.RepositoryItemTextEditLCNO.AutoHeight = False
        Me.RepositoryItemTextEditLCNO.MaxLength = 50
        Me.RepositoryItemTextEditLCNO.Name = "RepositoryItemTextEditLCNO"
        '
        'colPFNO
        '
        Me.colPFNO.Caption = "PF No"
        Me.colPFNO.ColumnEdit = Me.RepositoryItemTextEditPFNO
        Me.colPFNO.FieldName = "PFNO"
        Me.colPFNO.Name = "colPFNO"
        Me.colPFNO.OptionsEditForm.Caption = "PF No:"
        Me.colPFNO.Visible = True
        Me.colPFNO.VisibleIndex = 7
        Me.RepositoryItemTextEditPFNO.AutoHeight = False
        Me.RepositoryItemTextEditPFNO.MaxLength = 50
        Me.RepositoryItemTextEditPFNO.Name = "RepositoryItemTextEditPFNO"
        '
        'colGSTIN
        '
        Me.colGSTIN.Caption = "GSTIN"
        Me.colGSTIN.ColumnEdit = Me.RepositoryItemTextEditGSTIN
        Me.colGSTIN.FieldName = "GSTIN"
        Me.colGSTIN.Name = "colGSTIN"
        Me.colGSTIN.OptionsEditForm.Caption = "GSTIN:"
        Me.colGSTIN.Visible = True
        Me.colGSTIN.VisibleIndex = 8
        Me.RepositoryItemTextEditGSTIN.AutoHeight = False
        Me.RepositoryItemTextEditGSTIN.MaxLength = 50
        Me.RepositoryItemTextEditGSTIN.Name = "RepositoryItemTextEditGSTIN"
        Me.colLastModifiedBy.FieldName = "LastModifiedBy"
        Me.colLastModifiedBy.Name = "colLastModifiedBy"
        Me.colLastModifiedDate.FieldName = "LastModifiedDate"
        Me.colLastModifiedDate.Name = "colLastModifiedDate"
        '
        Me.CYNOTRADataSet.DataSetName = "CYNOTRADataSet"
        Me.CYNOTRADataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.TblCompanyTableAdapter.ClearBeforeFill = True
        Me.TblCompany1TableAdapter1.ClearBeforeFill = True
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GridControl1)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.MemoEdit1)
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1145, 568)
        Me.SplitContainerControl1.SplitterPosition = 1036
        Me.SplitContainerControl1.TabIndex = 1
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEdit1.EditValue = "Company: use the grid to view, add, edit and delete the records; the navigator below it removes rows."
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit1.Properties.ReadOnly = True
        Me.MemoEdit1.TabIndex = 1
        '
        'XtraCompany
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraCompany"
        Me.Size = New System.Drawing.Size(1145, 568)
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CYNOTRADataSet As dralaVia.CYNOTRADataSet
    Friend WithEvents colCOMPANYCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditCOMPANYCODE As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colCOMPANYNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditCOMPANYNAME As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colSHORTNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditSHORTNAME As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colCOMPANYADDRESS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditCOMPANYADDRESS As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colPANNUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditPANNUM As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colTANNUMBER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditTANNUMBER As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colLCNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditLCNO As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colPFNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditPFNO As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colGSTIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditGSTIN As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colLastModifiedBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastModifiedDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TblCompanyTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.tblCompanyTableAdapter
    Friend WithEvents TblCompany1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.tblCompany1TableAdapter
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
End Class
