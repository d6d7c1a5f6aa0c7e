<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraDespansary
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
        Me.colDESPANSARYCODE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditDESPANSARYCODE = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colDESPANSARYNAME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditDESPANSARYNAME = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colLastModifiedBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastModifiedDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CYNOTRADataSet = New dralaVia.CYNOTRADataSet()
        Me.TblDESPANSARYTableAdapter = New dralaVia.CYNOTRADataSetTableAdapters.tblDESPANSARYTableAdapter()
        Me.TblDESPANSARY1TableAdapter1 = New dralaVia.CYNOTRADataSetTableAdapters.tblDESPANSARY1TableAdapter()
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
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEditDESPANSARYCODE, Me.RepositoryItemTextEditDESPANSARYNAME})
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDESPANSARYCODE, Me.colDESPANSARYNAME, Me.colLastModifiedBy, Me.colLastModifiedDate})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.NewItemRowText = "Click here to add new Dispensary"
        Me.GridView1.OptionsBehavior.EditingMode = DevExpress.XtraGrid.Views.Grid.GridEditingMode.EditFormInplaceHideCurrentRow
        Me.GridView1.OptionsEditForm.EditFormColumnCount = 1
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 400
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'colDESPANSARYCODE
        '
        Me.colDESPANSARYCODE.Caption = "Dispensary Code"
        Me.colDESPANSARYCODE.ColumnEdit = Me.RepositoryItemTextEditDESPANSARYCODE
        Me.colDESPANSARYCODE.FieldName = "DESPANSARYCODE"
        Me.colDESPANSARYCODE.Name = "colDESPANSARYCODE"
        Me.colDESPANSARYCODE.OptionsEditForm.Caption = "Dispensary Code: *"
        Me.colDESPANSARYCODE.Visible = True
        Me.colDESPANSARYCODE.VisibleIndex = 0
        Me.RepositoryItemTextEditDESPANSARYCODE.AutoHeight = False
        Me.RepositoryItemTextEditDESPANSARYCODE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemTextEditDESPANSARYCODE.MaxLength = 3
        Me.RepositoryItemTextEditDESPANSARYCODE.Name = "RepositoryItemTextEditDESPANSARYCODE"
        '
        'colDESPANSARYNAME
        '
        Me.colDESPANSARYNAME.Caption = "Dispensary Name"
        Me.colDESPANSARYNAME.ColumnEdit = Me.RepositoryItemTextEditDESPANSARYNAME
        Me.colDESPANSARYNAME.FieldName = "DESPANSARYNAME"
        Me.colDESPANSARYNAME.Name = "colDESPANSARYNAME"
        Me.colDESPANSARYNAME.OptionsEditForm.Caption = "Dispensary Name: *"
        Me.colDESPANSARYNAME.Visible = True
        Me.colDESPANSARYNAME.VisibleIndex = 1
        Me.RepositoryItemTextEditDESPANSARYNAME.AutoHeight = False
        Me.RepositoryItemTextEditDESPANSARYNAME.MaxLength = 45
        Me.RepositoryItemTextEditDESPANSARYNAME.Name = "RepositoryItemTextEditDESPANSARYNAME"
        Me.colLastModifiedBy.FieldName = "LastModifiedBy"
        Me.colLastModifiedBy.Name = "colLastModifiedBy"
        Me.colLastModifiedDate.FieldName = "LastModifiedDate"
        Me.colLastModifiedDate.Name = "colLastModifiedDate"
        '
        Me.CYNOTRADataSet.DataSetName = "CYNOTRADataSet"
        Me.CYNOTRADataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.TblDESPANSARYTableAdapter.ClearBeforeFill = True
        Me.TblDESPANSARY1TableAdapter1.ClearBeforeFill = True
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
        Me.MemoEdit1.EditValue = "Dispensary: use the grid to view, add, edit and delete the records; the navigator below it removes rows."
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit1.Properties.ReadOnly = True
        Me.MemoEdit1.TabIndex = 1
        '
        'XtraDespansary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraDespansary"
        Me.Size = New System.Drawing.Size(1145, 568)
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CYNOTRADataSet As dralaVia.CYNOTRADataSet
    Friend WithEvents colDESPANSARYCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditDESPANSARYCODE As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colDESPANSARYNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditDESPANSARYNAME As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colLastModifiedBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastModifiedDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TblDESPANSARYTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.tblDESPANSARYTableAdapter
    Friend WithEvents TblDESPANSARY1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.tblDESPANSARY1TableAdapter
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
End Class
