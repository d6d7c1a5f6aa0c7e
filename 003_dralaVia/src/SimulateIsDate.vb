''' <summary>
''' Reports whether an object's text parses as a date under the current culture, and treats Nothing
''' as not a date.
''' </summary>
Friend Class SimulateIsDate
    Friend Shared Function IsDate(ByVal expression As Object) As Boolean
        If expression Is Nothing Then Return False

        Dim parsedDateTime As Date
        Return DateTime.TryParse(expression.ToString(), parsedDateTime)
    End Function
End Class
