'****************************************************
'   ﾌﾟﾛｸﾞﾗﾑＩＤ：SKYD020  給食費自動献立（強化学級メニュー）
'****************************************************
Imports Grapecity.Win.Buttons
Imports Grapecity.Win.Editors


Imports ItsV30.Data.Entity
Imports ItsV30.Dialog
Imports ItsV30.Print
Imports ItsV30.Utility
Imports System.Data.SqlClient

Partial Public Class SKYD020_MainF2
    Inherits System.Windows.Forms.Form

#Region "列挙体定義"

    ''' <summary>
    ''' Values 0 and 1 are fixed explicitly, so converting to or from Integer gives exactly those
    ''' numbers; End is bracketed because it is a reserved word in Visual Basic.
    ''' </summary>
    Private Enum ProcessMode
        [End] = 0
        Begin = 1
    End Enum

    ''' <summary>
    ''' Same 0/1 layout as ProcessMode; On is bracketed because it is a reserved word.
    ''' </summary>
    Private Enum ProcessState
        Off = 0
        [On] = 1
    End Enum

    ''' <summary>
    ''' Holds .NET custom numeric format strings, where semicolons separate the sections for
    ''' positive, negative and zero values.
    ''' </summary>
    Private Class 書式設定
        ''' <summary>
        ''' The zero section is a single space, so a value of 0 displays as blank while 1.5 displays
        ''' as "1.50".
        ''' </summary>
        Public Const 摂取量 As String = "0.00;; "
        Public Const 基準値 As String = "0.00"
        ''' <summary>
        ''' The sign is always shown, e.g. 0.3 gives "+0.30" and -0.3 gives "-0.30"; with no zero
        ''' section, zero falls back to the first section and shows "+0.00".
        ''' </summary>
        Public Const 比較値 As String = "+0.00;-0.00"
        ''' <summary>
        ''' The percent sign multiplies by 100, so a ratio of 0.853 displays as "85.3%"; the value
        ''' passed in must be a fraction, not a percentage.
        ''' </summary>
        Public Const 充足率 As String = "0.0%"
    End Class

#End Region

#Region "★★★★★2022.08.12以降より戻し部分はこちらのクラスで行う"

    ''' <summary>
    ''' Returns one of 26 labels chosen by the flag and index, so callers can fill the 充足率 labels in
    ''' a loop instead of naming each control. Any index other than 0 to 24, including negatives and
    ''' values above 25, resolves to the label numbered 25.
    ''' </summary>
    Private Function Fnc_Get_gcf充足率(bln米 As Boolean, intIDX As Integer) As GrapeCity.Win.Buttons.GcLabel

        ' True selects the gcf米充足率 set and False the gcfパン充足率 set.
        If bln米 Then
            Select Case intIDX
                Case 0
                    Return Me.gcf米充足率0
                Case 1
                    Return Me.gcf米充足率1
                Case 2
                    Return Me.gcf米充足率2
                Case 3
                    Return Me.gcf米充足率3
                Case 4
                    Return Me.gcf米充足率4
                Case 5
                    Return Me.gcf米充足率5
                Case 6
                    Return Me.gcf米充足率6
                Case 7
                    Return Me.gcf米充足率7
                Case 8
                    Return Me.gcf米充足率8
                Case 9
                    Return Me.gcf米充足率9
                Case 10
                    Return Me.gcf米充足率10
                Case 11
                    Return Me.gcf米充足率11
                Case 12
                    Return Me.gcf米充足率12
                Case 13
                    Return Me.gcf米充足率13
                Case 14
                    Return Me.gcf米充足率14
                Case 15
                    Return Me.gcf米充足率15
                Case 16
                    Return Me.gcf米充足率16
                Case 17
                    Return Me.gcf米充足率17
                Case 18
                    Return Me.gcf米充足率18
                Case 19
                    Return Me.gcf米充足率19
                Case 20
                    Return Me.gcf米充足率20
                Case 21
                    Return Me.gcf米充足率21
                Case 22
                    Return Me.gcf米充足率22
                Case 23
                    Return Me.gcf米充足率23
                Case 24
                    Return Me.gcf米充足率24
                ' Case Else catches 25 and every out-of-range value, e.g. intIDX 30 or -1 both
                ' return gcf米充足率25, so a bad index updates that label instead of raising an error.
                Case Else
                    Return Me.gcf米充足率25
            End Select
        Else
            ' Same index-to-label mapping as the other set, applied to the gcfパン充足率 labels.
            Select Case intIDX
                Case 0
                    Return Me.gcfパン充足率0
                Case 1
                    Return Me.gcfパン充足率1
                Case 2
                    Return Me.gcfパン充足率2
                Case 3
                    Return Me.gcfパン充足率3
                Case 4
                    Return Me.gcfパン充足率4
                Case 5
                    Return Me.gcfパン充足率5
                Case 6
                    Return Me.gcfパン充足率6
                Case 7
                    Return Me.gcfパン充足率7
                Case 8
                    Return Me.gcfパン充足率8
                Case 9
                    Return Me.gcfパン充足率9
                Case 10
                    Return Me.gcfパン充足率10
                Case 11
                    Return Me.gcfパン充足率11
                Case 12
                    Return Me.gcfパン充足率12
                Case 13
                    Return Me.gcfパン充足率13
                Case 14
                    Return Me.gcfパン充足率14
                Case 15
                    Return Me.gcfパン充足率15
                Case 16
                    Return Me.gcfパン充足率16
                Case 17
                    Return Me.gcfパン充足率17
                Case 18
                    Return Me.gcfパン充足率18
                Case 19
                    Return Me.gcfパン充足率19
                Case 20
                    Return Me.gcfパン充足率20
                Case 21
                    Return Me.gcfパン充足率21
                Case 22
                    Return Me.gcfパン充足率22
                Case 23
                    Return Me.gcfパン充足率23
                Case 24
                    Return Me.gcfパン充足率24
                ' As in the other set, 25 and any out-of-range index return gcfパン充足率25.
                Case Else
                    Return Me.gcfパン充足率25
            End Select
        End If
    End Function

#End Region

End Class
