<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dummyform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Shiftlist = New System.Windows.Forms.ListBox()
        Me.dShiftlst = New System.Windows.Forms.ListBox()
        Me.HldList = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'Shiftlist
        '
        Me.Shiftlist.FormattingEnabled = True
        Me.Shiftlist.Location = New System.Drawing.Point(431, 112)
        Me.Shiftlist.Name = "Shiftlist"
        Me.Shiftlist.Size = New System.Drawing.Size(136, 134)
        Me.Shiftlist.TabIndex = 5
        '
        'dShiftlst
        '
        Me.dShiftlst.FormattingEnabled = True
        Me.dShiftlst.Location = New System.Drawing.Point(267, 112)
        Me.dShiftlst.Name = "dShiftlst"
        Me.dShiftlst.Size = New System.Drawing.Size(136, 134)
        Me.dShiftlst.TabIndex = 4
        '
        'HldList
        '
        Me.HldList.FormattingEnabled = True
        Me.HldList.Location = New System.Drawing.Point(77, 112)
        Me.HldList.Name = "HldList"
        Me.HldList.Size = New System.Drawing.Size(153, 134)
        Me.HldList.TabIndex = 3
        '
        'Dummyform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 358)
        Me.Controls.Add(Me.Shiftlist)
        Me.Controls.Add(Me.dShiftlst)
        Me.Controls.Add(Me.HldList)
        Me.Name = "Dummyform"
        Me.Text = "Dummyform"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Shiftlist As System.Windows.Forms.ListBox
    Public WithEvents dShiftlst As System.Windows.Forms.ListBox
    Public WithEvents HldList As System.Windows.Forms.ListBox
End Class
