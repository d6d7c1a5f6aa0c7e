' Replaces the grid's text for column-view exception messages with a custom prompt, and hands
' every other string id to the base localizer.
Imports DevExpress.XtraGrid.Localization

Public Class MyLocalizer
    Inherits GridLocalizer

    Public Overrides Function GetLocalizedString(ByVal id As GridStringId) As String
        Select Case id
            Case GridStringId.ColumnViewExceptionMessage
                Return " Do you want to correct value?</size>"

        End Select

   
        Return MyBase.GetLocalizedString(id)
    End Function
End Class
