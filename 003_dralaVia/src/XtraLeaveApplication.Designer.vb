<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraLeaveApplication
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Form overrides dispose to clean up the component list.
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditEmp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditLeave = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditTo = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditHalf = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditReason = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButtonApply = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControlBalance = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1000, 84)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 14)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Employee"
        '
        'LookUpEditEmp
        '
        Me.LookUpEditEmp.Location = New System.Drawing.Point(80, 10)
        Me.LookUpEditEmp.Name = "LookUpEditEmp"
        Me.LookUpEditEmp.Size = New System.Drawing.Size(150, 24)
        Me.LookUpEditEmp.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(245, 14)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Leave"
        '
        'LookUpEditLeave
        '
        Me.LookUpEditLeave.Location = New System.Drawing.Point(290, 10)
        Me.LookUpEditLeave.Name = "LookUpEditLeave"
        Me.LookUpEditLeave.Size = New System.Drawing.Size(90, 24)
        Me.LookUpEditLeave.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(395, 14)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "From Date"
        '
        'DateEditFrom
        '
        Me.DateEditFrom.Location = New System.Drawing.Point(465, 10)
        Me.DateEditFrom.Name = "DateEditFrom"
        Me.DateEditFrom.Size = New System.Drawing.Size(110, 24)
        Me.DateEditFrom.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(590, 14)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "To Date"
        '
        'DateEditTo
        '
        Me.DateEditTo.Location = New System.Drawing.Point(645, 10)
        Me.DateEditTo.Name = "DateEditTo"
        Me.DateEditTo.Size = New System.Drawing.Size(110, 24)
        Me.DateEditTo.TabIndex = 4
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 50)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "Day"
        '
        'ComboBoxEditHalf
        '
        Me.ComboBoxEditHalf.Location = New System.Drawing.Point(80, 46)
        Me.ComboBoxEditHalf.Name = "ComboBoxEditHalf"
        Me.ComboBoxEditHalf.Properties.Items.AddRange(New Object() {"Full Day", "First Half", "Second Half"})
        Me.ComboBoxEditHalf.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditHalf.Size = New System.Drawing.Size(150, 24)
        Me.ComboBoxEditHalf.TabIndex = 5
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(245, 50)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "Reason"
        '
        'TextEditReason
        '
        Me.TextEditReason.Location = New System.Drawing.Point(290, 46)
        Me.TextEditReason.Name = "TextEditReason"
        Me.TextEditReason.Properties.MaxLength = 30
        Me.TextEditReason.Size = New System.Drawing.Size(285, 24)
        Me.TextEditReason.TabIndex = 6
        '
        'SimpleButtonApply
        '
        Me.SimpleButtonApply.Location = New System.Drawing.Point(590, 44)
        Me.SimpleButtonApply.Name = "SimpleButtonApply"
        Me.SimpleButtonApply.Size = New System.Drawing.Size(80, 28)
        Me.SimpleButtonApply.TabIndex = 7
        Me.SimpleButtonApply.Text = "Apply"
        '
        'SimpleButtonDelete
        '
        Me.SimpleButtonDelete.Location = New System.Drawing.Point(675, 44)
        Me.SimpleButtonDelete.Name = "SimpleButtonDelete"
        Me.SimpleButtonDelete.Size = New System.Drawing.Size(80, 28)
        Me.SimpleButtonDelete.TabIndex = 8
        Me.SimpleButtonDelete.Text = "Delete"
        '
        'SimpleButtonUpload
        '
        Me.SimpleButtonUpload.Location = New System.Drawing.Point(775, 8)
        Me.SimpleButtonUpload.Name = "SimpleButtonUpload"
        Me.SimpleButtonUpload.Size = New System.Drawing.Size(80, 28)
        Me.SimpleButtonUpload.TabIndex = 9
        Me.SimpleButtonUpload.Text = "Upload"
        '
        'LabelControlBalance
        '
        Me.LabelControlBalance.Location = New System.Drawing.Point(775, 50)
        Me.LabelControlBalance.Name = "LabelControlBalance"
        Me.LabelControlBalance.Text = ""
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.TabIndex = 9
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'XtraLeaveApplication
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LookUpEditEmp)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LookUpEditLeave)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.DateEditFrom)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.DateEditTo)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.ComboBoxEditHalf)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.TextEditReason)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonApply)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonDelete)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonUpload)
        Me.PanelControl1.Controls.Add(Me.LabelControlBalance)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraLeaveApplication"
        Me.Size = New System.Drawing.Size(1000, 600)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditEmp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditLeave As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditHalf As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditReason As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButtonApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControlBalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
