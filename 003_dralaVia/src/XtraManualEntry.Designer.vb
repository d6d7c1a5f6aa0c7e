<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraManualEntry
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelLookUpEditEmp = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditEmp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelDateEditFrom = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelDateEditTo = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditTo = New DevExpress.XtraEditors.DateEdit()
        Me.SimpleButtonShow = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelTextEditPunch = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditPunch = New DevExpress.XtraEditors.TextEdit()
        Me.LabelComboBoxEditInOut = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditInOut = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SimpleButtonAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LookUpEditEmp
        '
        Me.LabelLookUpEditEmp.Location = New System.Drawing.Point(8, 6)
        Me.LabelLookUpEditEmp.Text = "Employee"
        Me.LabelLookUpEditEmp.Name = "LabelLookUpEditEmp"
        Me.LookUpEditEmp.Location = New System.Drawing.Point(8, 26)
        Me.LookUpEditEmp.Size = New System.Drawing.Size(150, 22)
        Me.LookUpEditEmp.Name = "LookUpEditEmp"
        Me.LookUpEditEmp.TabIndex = 0
        '
        'DateEditFrom
        '
        Me.LabelDateEditFrom.Location = New System.Drawing.Point(166, 6)
        Me.LabelDateEditFrom.Text = "From Date"
        Me.LabelDateEditFrom.Name = "LabelDateEditFrom"
        Me.DateEditFrom.Location = New System.Drawing.Point(166, 26)
        Me.DateEditFrom.Size = New System.Drawing.Size(95, 22)
        Me.DateEditFrom.Name = "DateEditFrom"
        Me.DateEditFrom.TabIndex = 1
        '
        'DateEditTo
        '
        Me.LabelDateEditTo.Location = New System.Drawing.Point(269, 6)
        Me.LabelDateEditTo.Text = "To Date"
        Me.LabelDateEditTo.Name = "LabelDateEditTo"
        Me.DateEditTo.Location = New System.Drawing.Point(269, 26)
        Me.DateEditTo.Size = New System.Drawing.Size(95, 22)
        Me.DateEditTo.Name = "DateEditTo"
        Me.DateEditTo.TabIndex = 2
        '
        'SimpleButtonShow
        '
        Me.SimpleButtonShow.Location = New System.Drawing.Point(372, 26)
        Me.SimpleButtonShow.Size = New System.Drawing.Size(85, 26)
        Me.SimpleButtonShow.Text = "Show"
        Me.SimpleButtonShow.Name = "SimpleButtonShow"
        Me.SimpleButtonShow.TabIndex = 3
        '
        'TextEditPunch
        '
        Me.LabelTextEditPunch.Location = New System.Drawing.Point(465, 6)
        Me.LabelTextEditPunch.Text = "Time (HH:mm)"
        Me.LabelTextEditPunch.Name = "LabelTextEditPunch"
        Me.TextEditPunch.Location = New System.Drawing.Point(465, 26)
        Me.TextEditPunch.Size = New System.Drawing.Size(65, 22)
        Me.TextEditPunch.Name = "TextEditPunch"
        Me.TextEditPunch.TabIndex = 4
        '
        'ComboBoxEditInOut
        '
        Me.LabelComboBoxEditInOut.Location = New System.Drawing.Point(538, 6)
        Me.LabelComboBoxEditInOut.Text = "In/Out"
        Me.LabelComboBoxEditInOut.Name = "LabelComboBoxEditInOut"
        Me.ComboBoxEditInOut.Location = New System.Drawing.Point(538, 26)
        Me.ComboBoxEditInOut.Size = New System.Drawing.Size(95, 22)
        Me.ComboBoxEditInOut.Properties.Items.AddRange(New Object() {"I", "O"})
        Me.ComboBoxEditInOut.Name = "ComboBoxEditInOut"
        Me.ComboBoxEditInOut.TabIndex = 5
        '
        'SimpleButtonAdd
        '
        Me.SimpleButtonAdd.Location = New System.Drawing.Point(641, 26)
        Me.SimpleButtonAdd.Size = New System.Drawing.Size(85, 26)
        Me.SimpleButtonAdd.Text = "Add Punch"
        Me.SimpleButtonAdd.Name = "SimpleButtonAdd"
        Me.SimpleButtonAdd.TabIndex = 6
        '
        'SimpleButtonDelete
        '
        Me.SimpleButtonDelete.Location = New System.Drawing.Point(734, 26)
        Me.SimpleButtonDelete.Size = New System.Drawing.Size(85, 26)
        Me.SimpleButtonDelete.Text = "Delete Punch"
        Me.SimpleButtonDelete.Name = "SimpleButtonDelete"
        Me.SimpleButtonDelete.TabIndex = 7
        '
        'SimpleButtonUpload
        '
        Me.SimpleButtonUpload.Location = New System.Drawing.Point(827, 26)
        Me.SimpleButtonUpload.Size = New System.Drawing.Size(85, 26)
        Me.SimpleButtonUpload.Text = "Excel Upload"
        Me.SimpleButtonUpload.Name = "SimpleButtonUpload"
        Me.SimpleButtonUpload.TabIndex = 8
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1145, 58)
        Me.PanelControl1.Controls.Add(Me.LabelLookUpEditEmp)
        Me.PanelControl1.Controls.Add(Me.LookUpEditEmp)
        Me.PanelControl1.Controls.Add(Me.LabelDateEditFrom)
        Me.PanelControl1.Controls.Add(Me.DateEditFrom)
        Me.PanelControl1.Controls.Add(Me.LabelDateEditTo)
        Me.PanelControl1.Controls.Add(Me.DateEditTo)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonShow)
        Me.PanelControl1.Controls.Add(Me.LabelTextEditPunch)
        Me.PanelControl1.Controls.Add(Me.TextEditPunch)
        Me.PanelControl1.Controls.Add(Me.LabelComboBoxEditInOut)
        Me.PanelControl1.Controls.Add(Me.ComboBoxEditInOut)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonAdd)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonDelete)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonUpload)
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'XtraManualEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraManualEntry"
        Me.Size = New System.Drawing.Size(1145, 568)
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelLookUpEditEmp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditEmp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelDateEditFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelDateEditTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SimpleButtonShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelTextEditPunch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditPunch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelComboBoxEditInOut As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditInOut As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SimpleButtonAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
