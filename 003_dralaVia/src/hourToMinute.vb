''' <summary>
''' Converts between "hours.minutes" strings and total minutes, and adds small helpers that zero-pad
''' a time, list a number's digits in reverse and capitalize a word. The methods share no state and
''' can be called in any order.
''' </summary>
Public Class hourToMinute
    Public Function hour(ByVal time As String) As Integer
        Dim itimesplit() As String
        itimesplit = time.Split(".")
        Dim si1 As Integer
        ' Hours are converted outside the Try, so text before the dot that is not a number throws.
        si1 = Convert.ToInt32(itimesplit(0)) * 60
        Dim si2 As Integer
        Try
            ' A single digit after the dot counts as tens of minutes: "2.5" gives 120 plus "50",
            ' which is 170, while "2.05" gives 125.
            If itimesplit(1).Length = 1 Then
                si2 = Convert.ToInt32(itimesplit(1)) & "0"
            Else
                si2 = Convert.ToInt32(itimesplit(1))
            End If
        Catch ex As Exception
            ' With no dot, or with minutes that are not numeric, no minutes are added, so "3"
            ' gives 180.
            si2 = 0
        End Try

        Return si1 + si2
    End Function

    Public Function minutetohour(ByVal min As String) As String
        Dim value As Double
        ' For "125" this gives 2 and 5, and the result is "2:5" because the minutes are not
        ' padded.
        value = Convert.ToInt32(Math.Truncate(Convert.ToDouble(min) / 60))
        Dim min1 As Double
        min1 = Convert.ToInt32(Math.Truncate(Convert.ToDouble(min) Mod 60))
        Dim finalresult As String
        finalresult = value.ToString & ":" & min1.ToString
        Return finalresult
    End Function

    Public Function minutetohour1(ByVal min As String) As String
        Dim value As Double
        value = Convert.ToInt32(Math.Truncate(Convert.ToDouble(min) / 60))
        Dim min1 As Double
        min1 = Convert.ToInt32(Math.Truncate(Convert.ToDouble(min) Mod 60))
        Dim finalresult As String
        ' Padding the minutes to two digits gives "2.05" for 125, which hour reads back as 125.
        finalresult = value.ToString & "." & min1.ToString("00")
        Return finalresult
    End Function

    Public Function leaveAccural(ByVal time As String) As String
        Dim arr As String() = time.Split(".")
        Dim length As String = Nothing
        Dim a As Int32 = arr(0).Length
        ' The hours part is padded to three digits and "00" is appended, so "7.5" becomes
        ' "007.500". Any other length of hours leaves the result Nothing.
        If (a = 1) Then
            length = "00" & time & "00"
        ElseIf (a = 2) Then
            length = "0" & time & "00"
        ElseIf (a = 3) Then
            length = time & "00"
        End If

        Return length
    End Function
    Public Function ReverseNumber(ByVal number As Long) As String
        Dim reversenum As Long
        Dim finalnum As Long
        Dim remainder As Long
        reversenum = 0
        finalnum = Nothing
        ' Digits come off from the lowest place upward and are joined with commas, so 123 gives
        ' "3,2,1" and 0 gives "0".
        remainder = number Mod 10
        finalnum = number \ 10
        reversenum = remainder
        ReverseNumber = "," + remainder.ToString()

        While (finalnum > 0)
            remainder = finalnum Mod 10
            ReverseNumber = ReverseNumber + "," + remainder.ToString()
            finalnum = finalnum \ 10
        End While
        ' Substring(1) removes the comma in front of the first digit.
        Return ReverseNumber.Substring(1)
    End Function

    Public Function UppercaseFirst(ByVal s As String) As String
        Dim a As Char() = s.ToCharArray()
        ' Only the first character is changed, so the string needs at least one character.
        a(0) = Char.ToUpper(a(0))
        Return New String(a)
    End Function

  
End Class
