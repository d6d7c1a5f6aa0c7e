''' <summary>
''' Fills a visitor pass from the shared values on XtraVisitorEntry when the form loads, then uses a
''' one-shot timer to preview the whole window through PrintForm1.
''' </summary>
Public Class XtraVisitorPrint
    Private Sub XtraVisitorPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PrintForm1.Form = Nothing
        PictureEditPhoto.Image = XtraVisitorEntry.Vimage
        LabelControlName.Text = XtraVisitorEntry.VName
        LabelControlComp.Text = XtraVisitorEntry.VCom
        LabelControlToMeet.Text = XtraVisitorEntry.VToMeet
        LabelControlDept.Text = XtraVisitorEntry.VDept
        LabelControlDate.Text = XtraVisitorEntry.VDate
        LabelControlTime.Text = XtraVisitorEntry.VTime
        LabelControlSrNo.Text = XtraVisitorEntry.VSrNo
        LabelAdhar.Text = XtraVisitorEntry.VPhone
        LabelEscort.Text = XtraVisitorEntry.VCovistor2
        ' Load runs before the form is shown, so the capture waits for the timer tick, after the
        ' filled labels can be drawn.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes the tick run once, so only one preview opens.
        Timer1.Enabled = False
        PrintForm1.Form = Me
        ' The pass goes to a print preview, not straight to the printer.
        PrintForm1.PrintAction = Drawing.Printing.PrintAction.PrintToPreview
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub
End Class
