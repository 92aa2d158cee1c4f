' Stands in for the in-house library pelnodexModCommon, module modCommon: the text, number, date and colour helpers.
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions

Namespace pelnodexModCommon
    Partial Public Module modCommon
        ' One line of the roll-paper order slip.
        Public Structure RollJy
            Public hCode As String, Myung As String, Yewe As String, Ilto As String, Haesu As String, Chongto As String, Yongbup As String
        End Structure

        ' The element at index, or Nothing past either end.
        <Extension>
        Public Function [get](Of T)(arr As T(), index As Integer) As T
            If arr Is Nothing OrElse index < 0 OrElse index > UBound(arr) Then Return Nothing
            Return arr(index)
        End Function

        ' Val that takes Nothing, DBNull and thousands separators.
        Public Function myVal(v As Object) As Double
            If v Is Nothing OrElse IsDBNull(v) Then Return 0
            Return Val(Replace(CStr(v), ",", ""))
        End Function

        ' The number in s written with fmt ("0000-00-00" …); "" for a blank s.
        Public Function sFormat(s As Object, fmt As String) As String
            If Trim(s & "") = "" Then Return ""
            Return Format(myVal(s), fmt)
        End Function

        ' yyyyMMdd as yyyy-MM-dd; anything else trimmed as it is.
        Public Function Dtrim(s As Object) As String
            Dim t As String = Trim(s & "")
            If t.Length = 8 AndAlso IsNumeric(t) Then Return Strings.Left(t, 4) & "-" & Mid(t, 5, 2) & "-" & Mid(t, 7, 2)
            Return t
        End Function

        ' HHmm as HH:mm; anything else trimmed as it is.
        Public Function Ttrim(s As Object) As String
            Dim t As String = Trim(s & "")
            If t.Length = 4 AndAlso IsNumeric(t) Then Return Strings.Left(t, 2) & ":" & Mid(t, 3, 2)
            Return t
        End Function

        ' Whether s is a yyyyMMdd (or yyyy-MM-dd) date.
        Public Function IsDateYmd(s As Object) As Boolean
            Dim t As String = GetOnlyNumber(s)
            Return t.Length = 8 AndAlso IsDate(Dtrim(t))
        End Function

        ' yyyyMMdd[HHmm[ss]] or any date text as a Date; def when it is none.
        Public Function getDate(s As Object, def As Date) As Date
            Dim t As String = GetOnlyNumber(s)
            If t.Length >= 8 Then
                Dim d As Date
                If Date.TryParseExact(t.PadRight(14, "0"c).Substring(0, 14), "yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
            End If
            If IsDate(s) Then Return CDate(s)
            Return def
        End Function

        Public Function GetOnlyNumber(s As Object) As String
            Return Regex.Replace(s & "", "[^0-9]", "")
        End Function

        Public Function RemoveNonNumericChar(s As Object) As String
            Return GetOnlyNumber(s)
        End Function

        ' The text kept whole inside the SQL and the slips built around it: mode 0 turns ' into `.
        Public Function GetStr(s As Object, mode As Integer) As String
            Return If(mode = 0, Replace(s & "", "'", "`"), s & "")
        End Function

        ' The left part of s that fits len display columns (Hangul and other wide letters take two); pad fills with spaces.
        Public Function HLeft(s As Object, len As Integer, Optional pad As Boolean = False) As String
            Dim sb As New Text.StringBuilder, w As Integer = 0
            For Each c As Char In s & ""
                Dim cw As Integer = If(AscW(c) > 127, 2, 1)
                If w + cw > len Then Exit For
                sb.Append(c) : w += cw
            Next
            If pad Then sb.Append(" "c, len - w)
            Return sb.ToString()
        End Function

        ' yyyyMMdd birthday from a resident number (the 7th digit gives the century).
        Public Function BirthDaySeek(jumin As Object) As String
            Dim t As String = GetOnlyNumber(jumin)
            If t.Length < 7 Then Return ""
            Dim cent As String
            Select Case Mid(t, 7, 1)
                Case "1", "2", "5", "6" : cent = "19"
                Case "3", "4", "7", "8" : cent = "20"
                Case Else : cent = "18"
            End Select
            Return cent & Strings.Left(t, 6)
        End Function

        ' The age on ymd of one born on birthday, as "years months" (full years and months).
        Public Function AgeCalculate(ymd As Object, birthday As Object) As String
            Dim d As Date = getDate(ymd, Date.MinValue), b As Date = getDate(birthday, Date.MinValue)
            If d = Date.MinValue OrElse b = Date.MinValue OrElse d < b Then Return "0 0"
            Dim m As Integer = (d.Year - b.Year) * 12 + d.Month - b.Month
            If d.Day < b.Day Then m -= 1
            Return (m \ 12) & " " & (m Mod 12)
        End Function

        ' A colour stored as its ARGB number.
        Public Function ColorFromArgb_Str(s As Object) As Color
            If Not IsNumeric(s & "") Then Return Color.Empty
            Return Color.FromArgb(CInt(Val(s)))
        End Function

        ' A colour written as RRGGBB hex.
        Public Function ConvertToRbg(hex As String) As Color
            Dim n As Integer = Convert.ToInt32(Trim(hex).TrimStart("#"c), 16)
            Return Color.FromArgb((n >> 16) And 255, (n >> 8) And 255, n And 255)
        End Function
    End Module
End Namespace
