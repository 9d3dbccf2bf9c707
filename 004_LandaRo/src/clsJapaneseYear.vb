Public Class clsJapaneseYear
    Dim ret As String

    ''' <summary>
    ''' Only the day counts, not its time. Shared boundary days take the earlier era, so 1912/07/30
    ''' gives 明治. Dates before 1868/10/23 or after today give an empty string.
    ''' </summary>
    Public Sub New(ByVal JPDate As DateTime)
        JPDate = JPDate.Date
        If JPDate >= CDate("1868/10/23") AndAlso JPDate <= CDate("1912/07/30") Then
            ret = "明治"
        ElseIf JPDate >= CDate("1912/07/30") AndAlso JPDate <= CDate("1926/12/25") Then
            ret = "大正"
        ElseIf JPDate >= CDate("1926/12/25") AndAlso JPDate <= CDate("1989/01/07") Then
            ret = "昭和"
        ElseIf JPDate >= CDate("1989/01/08") AndAlso JPDate <= CDate("2019/04/30") Then
            ret = "平成"
        ElseIf JPDate >= CDate("2019/05/01") AndAlso JPDate <= Now Then
            ret = "令和"
        Else
            ret = ""
        End If
    End Sub

    Public ReadOnly Property JapaneseCalendar() As String
        Get
            Return Me.ret
        End Get
    End Property
End Class
