<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraLoanAdvance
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditPaycode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditInstNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditRate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditMonth = New DevExpress.XtraEditors.DateEdit()
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Size = New System.Drawing.Size(900, 84)
        Me.PanelControl1.Name = "PanelControl1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 14)
        Me.LabelControl1.Size = New System.Drawing.Size(60, 18)
        Me.LabelControl1.Text = "Paycode"
        Me.LabelControl1.Name = "LabelControl1"
        '
        'ComboBoxEditPaycode
        '
        Me.ComboBoxEditPaycode.Location = New System.Drawing.Point(80, 10)
        Me.ComboBoxEditPaycode.Size = New System.Drawing.Size(120, 24)
        Me.ComboBoxEditPaycode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditPaycode.Name = "ComboBoxEditPaycode"
        Me.ComboBoxEditPaycode.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(215, 14)
        Me.LabelControl2.Size = New System.Drawing.Size(40, 18)
        Me.LabelControl2.Text = "Type"
        Me.LabelControl2.Name = "LabelControl2"
        '
        'ComboBoxEditType
        '
        Me.ComboBoxEditType.Location = New System.Drawing.Point(260, 10)
        Me.ComboBoxEditType.Size = New System.Drawing.Size(100, 24)
        Me.ComboBoxEditType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditType.Properties.Items.AddRange(New Object() {"Loan", "Advance"})
        Me.ComboBoxEditType.Name = "ComboBoxEditType"
        Me.ComboBoxEditType.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(375, 14)
        Me.LabelControl3.Size = New System.Drawing.Size(55, 18)
        Me.LabelControl3.Text = "Amount"
        Me.LabelControl3.Name = "LabelControl3"
        '
        'TextEditAmount
        '
        Me.TextEditAmount.Location = New System.Drawing.Point(435, 10)
        Me.TextEditAmount.Size = New System.Drawing.Size(100, 24)
        Me.TextEditAmount.Name = "TextEditAmount"
        Me.TextEditAmount.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(550, 14)
        Me.LabelControl4.Size = New System.Drawing.Size(75, 18)
        Me.LabelControl4.Text = "Instalments"
        Me.LabelControl4.Name = "LabelControl4"
        '
        'TextEditInstNo
        '
        Me.TextEditInstNo.Location = New System.Drawing.Point(630, 10)
        Me.TextEditInstNo.Size = New System.Drawing.Size(60, 24)
        Me.TextEditInstNo.Name = "TextEditInstNo"
        Me.TextEditInstNo.TabIndex = 7
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 50)
        Me.LabelControl5.Size = New System.Drawing.Size(65, 18)
        Me.LabelControl5.Text = "Interest %"
        Me.LabelControl5.Name = "LabelControl5"
        '
        'TextEditRate
        '
        Me.TextEditRate.Location = New System.Drawing.Point(80, 46)
        Me.TextEditRate.Size = New System.Drawing.Size(60, 24)
        Me.TextEditRate.Name = "TextEditRate"
        Me.TextEditRate.TabIndex = 9
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(155, 50)
        Me.LabelControl6.Size = New System.Drawing.Size(75, 18)
        Me.LabelControl6.Text = "First Month"
        Me.LabelControl6.Name = "LabelControl6"
        '
        'DateEditMonth
        '
        Me.DateEditMonth.Location = New System.Drawing.Point(235, 46)
        Me.DateEditMonth.Size = New System.Drawing.Size(150, 24)
        Me.DateEditMonth.Properties.Mask.EditMask = "MMMM yyyy"
        Me.DateEditMonth.Name = "DateEditMonth"
        Me.DateEditMonth.TabIndex = 11
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Location = New System.Drawing.Point(400, 44)
        Me.SimpleButtonSave.Size = New System.Drawing.Size(100, 28)
        Me.SimpleButtonSave.Text = "Save"
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.TabIndex = 12
        '
        'SimpleButtonDelete
        '
        Me.SimpleButtonDelete.Location = New System.Drawing.Point(510, 44)
        Me.SimpleButtonDelete.Size = New System.Drawing.Size(100, 28)
        Me.SimpleButtonDelete.Text = "Delete"
        Me.SimpleButtonDelete.Name = "SimpleButtonDelete"
        Me.SimpleButtonDelete.TabIndex = 13
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.GridControl1.Name = "GridControl1"
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsBehavior.Editable = False
        '
        'XtraLoanAdvance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.ComboBoxEditPaycode)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.ComboBoxEditType)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.TextEditAmount)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.TextEditInstNo)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.TextEditRate)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.DateEditMonth)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonSave)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonDelete)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraLoanAdvance"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditPaycode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditInstNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
