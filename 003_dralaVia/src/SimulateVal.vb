''' <summary>
''' Turns a string, object or character into a number, returning 0 instead of throwing when nothing
''' parses.
''' </summary>
Friend Class SimulateVal
    Friend Shared Function Val(ByVal expression As String) As Double
        If expression Is Nothing Then Return 0
        Dim parsedValue As Double

        ' Prefixes are tried from longest to shortest, so the longest leading part that parses
        ' wins: "12abc" fails down to "12" and returns 12.
        For i As Integer = expression.Length To 1 Step -1
            If Double.TryParse(expression.Substring(0, i), parsedValue) Then
                Return parsedValue
            End If
        Next

        Return 0
    End Function

    Friend Shared Function Val(ByVal expression As Object) As Double
        If expression Is Nothing Then Return 0

        Dim parsedValue As Double
        If Double.TryParse(expression.ToString(), parsedValue) Then Return parsedValue

        Dim parsedBoolean As Boolean
        If Boolean.TryParse(expression.ToString(), parsedBoolean) Then
            ' True becomes -1, the numeric value of True in Visual Basic.
            Return If(parsedBoolean = True, -1, 0)
        End If

        Dim parsedDateTime As Date
        ' A text that parses as a date yields its day of the month.
        If DateTime.TryParse(expression.ToString(), parsedDateTime) Then Return parsedDateTime.Day

        Return 0
    End Function

    Friend Shared Function Val(ByVal expression As Char) As Integer
        Dim parsedValue As Integer

        ' A digit character gives its value, and any other character gives 0.
        If Integer.TryParse(expression.ToString(), parsedValue) Then Return parsedValue

        Return 0
    End Function

End Class
