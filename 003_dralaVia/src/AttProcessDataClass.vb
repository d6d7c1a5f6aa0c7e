''' <summary>
''' Value type holding three string fields that compares equal to another instance only when every
''' field matches exactly, by case-sensitive ordinal comparison.
''' </summary>
Public Structure AttProcessDataClass
    Implements IEquatable(Of AttProcessDataClass)

    Public paycode As String
    Public GrpId As String
    Public ISROUNDTHECLOCKWORK As String

    Public Overloads Function Equals(ByVal other As AttProcessDataClass) As Boolean Implements IEquatable(Of AttProcessDataClass).Equals
        ' All three fields must match by ordinal, case-sensitive comparison, and two Nothing
        ' fields count as equal.
        Return String.Equals(paycode, other.paycode, StringComparison.Ordinal) AndAlso String.Equals(GrpId, other.GrpId, StringComparison.Ordinal) AndAlso String.Equals(ISROUNDTHECLOCKWORK, other.ISROUNDTHECLOCKWORK, StringComparison.Ordinal)
    End Function

End Structure
