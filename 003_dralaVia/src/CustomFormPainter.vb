' Paints a skinned form's caption text with a settable horizontal alignment. It overrides the base
' painter's text drawing but reuses its default appearance, text shadow and HTML drawing.
Imports DevExpress.Skins.XtraForm
Imports DevExpress.Utils
Imports DevExpress.Skins
Public Class CustomFormPainter
    Inherits FormPainter

    Public Property CaptionAlignment() As HorzAlignment
        Get
            Return _CaptionAlignment
        End Get
        Set(ByVal value As HorzAlignment)
            Me._CaptionAlignment = value
        End Set
    End Property
    Dim _CaptionAlignment As HorzAlignment
    ''' <summary>
    ''' This constructor leaves CaptionAlignment at its type's default value.
    ''' </summary>
    Sub New(owner As Control, provider As ISkinProvider)
        MyBase.New(owner, provider)
    End Sub
    Public Sub New(owner As XtraMaster, provider As DevExpress.LookAndFeel.UserLookAndFeel, captionAlignment As HorzAlignment)
        MyBase.New(owner, provider)
        Me.CaptionAlignment = captionAlignment

    End Sub

    Protected Overrides Sub DrawText(cache As DevExpress.Utils.Drawing.GraphicsCache)
        Dim captionText As String

        captionText = Me.Text
        ' Nothing is drawn when the caption is empty or there is no area for text.
        If String.IsNullOrEmpty(captionText) OrElse Me.TextBounds.IsEmpty Then
            Return
        End If
        ' Trimming and alignment are set on a new appearance object built from the default
        ' appearance on each paint.
        Dim app As New AppearanceObject(Me.GetDefaultAppearance())

        app.TextOptions.Trimming = Trimming.EllipsisCharacter
        app.TextOptions.HAlignment = CaptionAlignment
        If AllowHtmlDraw Then
            Me.DrawHtmlText(cache, app)
        Else
            ' The rectangle keeps the full text width, takes the measured text height, and is
            ' centered vertically within TextBounds.
            Dim r = RectangleHelper.GetCenterBounds(Me.TextBounds, New Size(Me.TextBounds.Width, CalcTextHeight(cache.Graphics, app)))
            Me.DrawTextShadow(cache, app, r)
            cache.DrawString(captionText, app.Font, app.GetForeBrush(cache), r, app.GetStringFormat())
        End If
    End Sub
End Class
