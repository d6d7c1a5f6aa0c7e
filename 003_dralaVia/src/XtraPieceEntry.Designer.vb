<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraPieceEntry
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
        Me.DateEditMonth = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditPaycode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditPiece = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditQty = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Size = New System.Drawing.Size(900, 50)
        Me.PanelControl1.Name = "PanelControl1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 16)
        Me.LabelControl1.Size = New System.Drawing.Size(45, 18)
        Me.LabelControl1.Text = "Month"
        Me.LabelControl1.Name = "LabelControl1"
        '
        'DateEditMonth
        '
        Me.DateEditMonth.Location = New System.Drawing.Point(60, 12)
        Me.DateEditMonth.Size = New System.Drawing.Size(140, 24)
        Me.DateEditMonth.Properties.Mask.EditMask = "MMMM yyyy"
        Me.DateEditMonth.Name = "DateEditMonth"
        Me.DateEditMonth.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(215, 16)
        Me.LabelControl2.Size = New System.Drawing.Size(55, 18)
        Me.LabelControl2.Text = "Paycode"
        Me.LabelControl2.Name = "LabelControl2"
        '
        'ComboBoxEditPaycode
        '
        Me.ComboBoxEditPaycode.Location = New System.Drawing.Point(272, 12)
        Me.ComboBoxEditPaycode.Size = New System.Drawing.Size(110, 24)
        Me.ComboBoxEditPaycode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditPaycode.Name = "ComboBoxEditPaycode"
        Me.ComboBoxEditPaycode.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(395, 16)
        Me.LabelControl3.Size = New System.Drawing.Size(40, 18)
        Me.LabelControl3.Text = "Piece"
        Me.LabelControl3.Name = "LabelControl3"
        '
        'ComboBoxEditPiece
        '
        Me.ComboBoxEditPiece.Location = New System.Drawing.Point(437, 12)
        Me.ComboBoxEditPiece.Size = New System.Drawing.Size(110, 24)
        Me.ComboBoxEditPiece.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditPiece.Name = "ComboBoxEditPiece"
        Me.ComboBoxEditPiece.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(560, 16)
        Me.LabelControl4.Size = New System.Drawing.Size(60, 18)
        Me.LabelControl4.Text = "Quantity"
        Me.LabelControl4.Name = "LabelControl4"
        '
        'TextEditQty
        '
        Me.TextEditQty.Location = New System.Drawing.Point(622, 12)
        Me.TextEditQty.Size = New System.Drawing.Size(70, 24)
        Me.TextEditQty.Name = "TextEditQty"
        Me.TextEditQty.TabIndex = 7
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Location = New System.Drawing.Point(705, 10)
        Me.SimpleButtonSave.Size = New System.Drawing.Size(90, 28)
        Me.SimpleButtonSave.Text = "Save"
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.TabIndex = 8
        '
        'SimpleButtonDelete
        '
        Me.SimpleButtonDelete.Location = New System.Drawing.Point(800, 10)
        Me.SimpleButtonDelete.Size = New System.Drawing.Size(90, 28)
        Me.SimpleButtonDelete.Text = "Delete"
        Me.SimpleButtonDelete.Name = "SimpleButtonDelete"
        Me.SimpleButtonDelete.TabIndex = 9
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
        'XtraPieceEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.DateEditMonth)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.ComboBoxEditPaycode)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.ComboBoxEditPiece)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.TextEditQty)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonSave)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonDelete)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraPieceEntry"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditPaycode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditPiece As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditQty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
