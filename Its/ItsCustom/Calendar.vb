Imports ItsAppBase.SysConst

Namespace ItsCustom

    ''' <summary>和暦</summary>
    Public Class Calendar

        ''' <summary>元号（開始日、元号、省略形）、新しい順</summary>
        Private Shared ReadOnly P元号() As Tuple(Of Date, String, String) = {
            Tuple.Create(#5/1/2019#, "令和", "R"),
            Tuple.Create(#1/8/1989#, "平成", "H"),
            Tuple.Create(#12/25/1926#, "昭和", "S"),
            Tuple.Create(#7/30/1912#, "大正", "T"),
            Tuple.Create(#9/8/1868#, "明治", "M")}

        ''' <summary>日付の和暦情報：元号、元号（省略形）、年、元号＋年（例 令和8年）。明治より前はエラー。</summary>
        Public Shared Function Get和暦情報(ByVal dtm日付 As Date, ByRef str元号 As String, ByRef str元号略 As String,
                                        ByRef int年 As Integer, ByRef str元号年 As String) As Returns
            ' P元号 runs newest first, so the first era whose start is on or before the date is the
            ' right one.
            For Each 元号 In P元号
                If dtm日付.Date >= 元号.Item1 Then
                    str元号 = 元号.Item2
                    str元号略 = 元号.Item3
                    ' Year one is the era's first calendar year: 2026-03-01 gives 2026 - 2019 + 1
                    ' = 8, hence 令和8年; 1989-01-07 fails 平成 and falls to 昭和, giving 1989 - 1926 + 1
                    ' = 64.
                    int年 = dtm日付.Year - 元号.Item1.Year + 1
                    str元号年 = str元号 & int年.ToString & "年"
                    Return Returns.SUCCESS
                End If
            Next
            ' Before 1868-09-08 no era matches, and the ByRef outputs are left unchanged.
            Return Returns.Err
        End Function

        ''' <summary>元号＋年（例 令和8年）</summary>
        Public Shared Function Get和暦情報(ByVal dtm日付 As Date, ByRef str元号年 As String) As Returns
            ' The Nothing arguments become temporaries, so only str元号年 reaches the caller.
            Return Get和暦情報(dtm日付, Nothing, Nothing, Nothing, str元号年)
        End Function

    End Class

End Namespace
