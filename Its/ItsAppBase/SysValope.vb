' 値の変換: DataRow の項目やセルの値 (Nothing / DBNull / 文字列) を型の値にする。
Imports System.Globalization
Imports ItsAppBase.SysConst

Namespace ItsAppBase
    Public Module SysValope

        ''' <summary>
        ''' Code page 932 (Shift_JIS). Full-width characters count 2 bytes; ASCII and half-width
        ''' katakana count 1.
        ''' </summary>
        Private ReadOnly sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)

#Region "オブジェクト変換"
        ''' <summary>数値にできない値 (Nothing、DBNull、空、数字以外) は 0。</summary>
        Public Function ObjToDec(ByVal obj As Object) As Decimal
            ' Date is checked before Convert.ToDecimal, which would throw for a Date.
            If obj Is Nothing OrElse IsDBNull(obj) Then Return 0D
            If TypeOf obj Is Date Then Return 0D
            Dim dec As Decimal
            If TypeOf obj Is String Then
                ' NumberStyles.Any in the current culture accepts surrounding spaces, thousands
                ' separators and parentheses: " 1,234.5 " gives 1234.5 and "(10)" gives -10.
                ' Anything unparsable gives 0.
                If Decimal.TryParse(CStr(obj).Trim, NumberStyles.Any, CultureInfo.CurrentCulture, dec) Then Return dec
                Return 0D
            End If
            Try
                ' Integer, Double, Boolean and similar go through Convert; True gives 1. A Double
                ' beyond Decimal's range, such as 1E30, throws and gives 0.
                Return Convert.ToDecimal(obj, CultureInfo.CurrentCulture)
            Catch ex As Exception
                Return 0D
            End Try
        End Function

        ''' <summary>ObjToDec の整数部 (小数部は切り捨て)。範囲外は 0。</summary>
        Public Function ObjToInt(ByVal obj As Object) As Integer
            ' Truncates toward zero, so 12.9 gives 12 and -12.9 gives -12. 3,000,000,000 is
            ' outside Integer and gives 0.
            Dim dec As Decimal = Decimal.Truncate(ObjToDec(obj))
            If dec > Integer.MaxValue OrElse dec < Integer.MinValue Then Return 0
            Return CInt(dec)
        End Function

        Public Function ObjToLng(ByVal obj As Object) As Long
            ' Same as ObjToInt, with the Long range.
            Dim dec As Decimal = Decimal.Truncate(ObjToDec(obj))
            If dec > Long.MaxValue OrElse dec < Long.MinValue Then Return 0
            Return CLng(dec)
        End Function

        Public Function ObjToDbl(ByVal obj As Object) As Double
            ' The value goes through Decimal, so anything outside Decimal's range gives 0.
            Return CDbl(ObjToDec(obj))
        End Function

        ''' <summary>Nothing / DBNull は空文字。</summary>
        Public Function ObjToStr(ByVal obj As Object) As String
            If obj Is Nothing OrElse IsDBNull(obj) Then Return String.Empty
            ' Uses the value's own ToString, so a Date or number follows the current culture's
            ' format.
            Return obj.ToString
        End Function
#End Region

#Region "日付"
        ''' <summary>日付にできれば dt に入れて正常、できなければ dt はそのままで Err。</summary>
        Public Function ObjTryToDate(ByVal obj As Object, ByRef dt As Date) As Returns
            If obj Is Nothing OrElse IsDBNull(obj) Then Return Returns.Err
            ' A Date passes through unchanged, including its time part.
            If TypeOf obj Is Date Then dt = CDate(obj) : Return Returns.OK
            Dim str As String = obj.ToString.Trim
            Dim d As Date
            ' Exactly 8 digits are read only as year, month, day. An impossible value, such as
            ' month 13, gives Err without trying other formats.
            If str.Length = 8 AndAlso IsNumeric(str) Then
                If Date.TryParseExact(str, "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then dt = d : Return Returns.OK
                Return Returns.Err
            End If
            ' Any other text is parsed by the current culture's date rules.
            If Date.TryParse(str, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then dt = d : Return Returns.OK
            Return Returns.Err
        End Function

        ''' <summary>年・月 (・日) から日付を作る。日の省略は 1 日。</summary>
        Public Function V8IntTryToDate(ByVal yy As Integer, ByVal mm As Integer, ByRef dt As Date) As Returns
            Return V8IntTryToDate(yy, mm, 1, dt)
        End Function

        Public Function V8IntTryToDate(ByVal yy As Integer, ByVal mm As Integer, ByVal dd As Integer, ByRef dt As Date) As Returns
            ' Ranges are checked before New Date, so bad input returns Err instead of throwing.
            ' OrElse short-circuits, so DaysInMonth runs only once yy and mm are in range. Day 29
            ' of February in a non-leap year gives Err.
            If yy < 1 OrElse yy > 9999 OrElse mm < 1 OrElse mm > 12 OrElse dd < 1 OrElse dd > Date.DaysInMonth(yy, mm) Then Return Returns.Err
            dt = New Date(yy, mm, dd)
            Return Returns.OK
        End Function

        Public Function DateGetFirstOfMonth(ByVal dt As Date) As Date
            ' Keeps year and month; the time part is dropped.
            Return New Date(dt.Year, dt.Month, 1)
        End Function

        Public Function DateGetEndOfMonth(ByVal dt As Date) As Date
            ' The last day comes from DaysInMonth, so February gives 28 or 29 by year. The time
            ' part is dropped.
            Return New Date(dt.Year, dt.Month, Date.DaysInMonth(dt.Year, dt.Month))
        End Function
#End Region

#Region "数値の丸め"
        ''' <summary>四捨五入 (0.5 は切り上げ)</summary>
        Public Function NumRound(ByVal value As Decimal, Optional ByVal digits As Integer = 0) As Decimal
            ' AwayFromZero rounds 2.5 to 3 and -2.5 to -3; NumRound(1.235, 2) gives 1.24.
            Return Math.Round(value, digits, MidpointRounding.AwayFromZero)
        End Function

        ''' <summary>切り捨て (0 の方へ)</summary>
        Public Function NumRound_Down(ByVal value As Decimal, Optional ByVal digits As Integer = 0) As Decimal
            ' digits may be negative: (1.239, 2) gives 1.23, and (1234, -1) uses p = 0.1 to give
            ' 1230.
            Dim p As Decimal = CDec(10 ^ digits)
            Return Decimal.Truncate(value * p) / p
        End Function

        ''' <summary>切り上げ (0 から遠い方へ)</summary>
        Public Function NumRound_Up(ByVal value As Decimal, Optional ByVal digits As Integer = 0) As Decimal
            Dim p As Decimal = CDec(10 ^ digits)
            Dim t As Decimal = Decimal.Truncate(value * p)
            ' Steps one unit away from zero only when truncation dropped a fraction: (1.231, 2)
            ' gives 1.24, (-1.231, 2) gives -1.24, and 1.23 stays 1.23.
            If t <> value * p Then t += Math.Sign(value)
            Return t / p
        End Function
#End Region

#Region "バイト単位の文字列 (Shift_JIS)"
        Public Function StrLenB(ByVal str As String) As Integer
            ' Nothing counts as 0 bytes.
            Return sjis.GetByteCount(If(str, String.Empty))
        End Function

        ''' <summary>start バイト目 (1 から) から len バイト。全角文字の途中で切れる文字は含めない。</summary>
        Public Function StrMidB(ByVal str As String, ByVal start As Integer, Optional ByVal len As Integer = -1) As String
            ' pos is the 1-based byte position where the current character starts. A character is
            ' kept only if all its bytes fall in [start, start + len). For "あいu", StrMidB(s, 2, 3)
            ' skips あ (bytes 1-2), keeps い (3-4) and drops u (5), giving "い".
            Dim sb As New System.Text.StringBuilder
            Dim pos As Integer = 1
            For Each c As Char In If(str, String.Empty)
                Dim n As Integer = sjis.GetByteCount(c.ToString)
                ' A negative len, the default, means to the end. A character straddling either
                ' edge is left out, so the result can be shorter than len bytes.
                If pos >= start AndAlso (len < 0 OrElse pos + n - 1 < start + len) Then sb.Append(c)
                pos += n
            Next
            Return sb.ToString
        End Function

        Public Function StrLeftB(ByVal str As String, ByVal len As Integer) As String
            ' StrLeftB("あいu", 3) gives "あ", because い would end at byte 4.
            Return StrMidB(str, 1, len)
        End Function

        Public Function StrRightB(ByVal str As String, ByVal len As Integer) As String
            Dim total As Integer = StrLenB(str)
            ' When len covers the whole string it is returned whole; Nothing becomes "".
            If len >= total Then Return If(str, String.Empty)
            ' Starts at byte total - len + 1. For "あいu" (5 bytes), StrRightB(s, 2) starts at byte
            ' 4, skips い because it begins at 3, and gives "u".
            Return StrMidB(str, total - len + 1)
        End Function
#End Region

    End Module
End Namespace
