' Holds the enumerations, format and combo-box constants and helper routines of a form built
' around 27 allergy check boxes and a record keyed by a food code. The helpers read or focus the
' allergy boxes by number, copy flags and the last-update date of one FDFODMST record into
' controls, compute a unit price from the FDKIKKFL record, and switch the three body panels
' together. Each database helper opens its own entity and Master object in Using blocks, so
' nothing stays open between calls. A lookup that does not return Normal leaves controls as they
' were, or leaves the output at zero.
Partial Class SKYS040_MainF0
    Inherits System.Windows.Forms.Form

#Region "　列挙定数　"

    ''' <summary>
    ''' Values are 0, 1 and 2, following on from the explicit 0.
    ''' </summary>
    Private Enum Enm読込区分
        カレントコード = 0
        前コード
        次コード
    End Enum

    ''' <summary>
    ''' Values are explicit and not contiguous, so a new member needs its own explicit value rather
    ''' than relying on implicit numbering.
    ''' </summary>
    Private Enum Enm報告書区分

        週報食品分類 = 2
        県保健所用 = 3
        県産地実績用 = 5
        見積用食品群 = 6
        個数表示 = 7

        見積区分 = 32
        産地区分 = 33

        発注数指示名 = 36
    End Enum

    ''' <summary>
    ''' Off is 0 and On is 1; the brackets are needed because On is a Visual Basic keyword.
    ''' </summary>
    Private Enum ProcessState As Integer
        Off
        [On]
    End Enum

    ''' <summary>
    ''' End is 0 and Begin is 1; End is bracketed because it is a keyword.
    ''' </summary>
    Private Enum ProcessMode As Integer
        [End]
        Begin
    End Enum

    ''' <summary>
    ''' Numbering starts at 1, so no member equals the default value 0, and the later members run
    ''' from 2 to 6.
    ''' </summary>
    Private Enum Enmエラー表示Ctrl名
        gcnB仕入先コード = 1
        gcnB週報
        gcnB月報
        gcnB他月報
        gcnB発注数指示
        gcnB発注群
    End Enum

#End Region

    Private Const CdecTagErr_数量金額 As Decimal = -999999999.99D
    Private Const CdtmErr_日付 As DateTime = #1/1/1900#

    ''' <summary>
    ''' アレルギー情報構造体
    ''' </summary>
    ''' <remarks></remarks>
    Private Structure アレルギーInfo
        Dim 項目番号 As Integer
    End Structure

    ''' <summary>
    ''' 書式設定クラス
    ''' </summary>
    ''' <remarks></remarks>
    Private Class 書式設定
        ''' <summary>
        ''' Pads to two digits, e.g. 7 formats as "07" and 12 as "12".
        ''' </summary>
        Public Const セル連番 As String = "00"

        ''' <summary>
        ''' Year and month with the literal 年 and 月 characters and no day part.
        ''' </summary>
        Public Const 表示日付 As String = "yyyy年MM月"

        ''#172 桁数変更
        Public Const 成分 As String = "0.00"
        ''' <summary>
        ''' Unlike 成分, which always shows two decimals (0 gives "0.00", 1.5 gives "1.50"), this
        ''' drops trailing zeros (1.5 gives "1.5") and renders zero as an empty string.
        ''' </summary>
        Public Const 成分ゼロ非表示 As String = "#.##"

    End Class

    Private Class CmbBox設定
        Public Const TableName As String = "CmbTable"
        Public Const ColName01 As String = "選択肢"
        Public Const ColName02 As String = "CODE"
        Public Const ColName03 As String = "NAME"
    End Class

    ''' <summary>
    ''' Shares the table name and first column with CmbBox設定 and differs only in the code and name
    ''' column names.
    ''' </summary>
    Private Class CmbBox設定_報告書区分
        Public Const TableName As String = "CmbTable"
        Public Const ColName01 As String = "選択肢"
        Public Const ColName02 As String = "HOUCODE"
        Public Const ColName03 As String = "HOUNAME"
    End Class

    ''' <summary>
    ''' Sets intValue to 1 when the check box numbered intIndex is checked and to 0 otherwise; only
    ''' indexes 1 to 27 match a Case.
    ''' </summary>
    Private Sub Sub_GET_アレルギー値(ByVal intIndex As Integer, ByRef intValue As Integer)
        ' Reset first, so an unchecked box or an index outside 1 to 27 yields 0 instead of the
        ' caller's previous value.
        intValue = 0

        Select Case intIndex
            Case 1
                If gcfアレルギー1.Checked Then

                    intValue = 1
                End If

            Case 2
                If gcfアレルギー2.Checked Then
                    intValue = 1
                End If

            Case 3
                If gcfアレルギー3.Checked Then
                    intValue = 1
                End If

            Case 4
                If gcfアレルギー4.Checked Then
                    intValue = 1
                End If

            Case 5
                If gcfアレルギー5.Checked Then
                    intValue = 1
                End If

            Case 6
                If gcfアレルギー6.Checked Then
                    intValue = 1
                End If

            Case 7
                If gcfアレルギー7.Checked Then
                    intValue = 1
                End If

            Case 8
                If gcfアレルギー8.Checked Then
                    intValue = 1
                End If

            Case 9
                If gcfアレルギー9.Checked Then
                    intValue = 1
                End If

            Case 10
                If gcfアレルギー10.Checked Then
                    intValue = 1
                End If

            Case 11
                If gcfアレルギー11.Checked Then
                    intValue = 1
                End If

            Case 12
                If gcfアレルギー12.Checked Then
                    intValue = 1
                End If

            Case 13
                If gcfアレルギー13.Checked Then
                    intValue = 1
                End If

            Case 14
                If gcfアレルギー14.Checked Then
                    intValue = 1
                End If

            Case 15
                If gcfアレルギー15.Checked Then
                    intValue = 1
                End If

            Case 16
                If gcfアレルギー16.Checked Then
                    intValue = 1
                End If

            Case 17
                If gcfアレルギー17.Checked Then
                    intValue = 1
                End If

            Case 18
                If gcfアレルギー18.Checked Then
                    intValue = 1
                End If

            Case 19
                If gcfアレルギー19.Checked Then
                    intValue = 1
                End If

            Case 20
                If gcfアレルギー20.Checked Then
                    intValue = 1
                End If

            Case 21
                If gcfアレルギー21.Checked Then
                    intValue = 1
                End If

            Case 22
                If gcfアレルギー22.Checked Then
                    intValue = 1
                End If

            Case 23
                If gcfアレルギー23.Checked Then
                    intValue = 1
                End If

            Case 24
                If gcfアレルギー24.Checked Then
                    intValue = 1
                End If

            Case 25
                If gcfアレルギー25.Checked Then
                    intValue = 1
                End If

            Case 26
                If gcfアレルギー26.Checked Then
                    intValue = 1
                End If

            Case 27
                If gcfアレルギー27.Checked Then
                    intValue = 1
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Loads the master record for the code and reflects three flag fields into check boxes; only a
    ''' value of exactly 1 checks a box, and any other value clears it.
    ''' </summary>
    Private Sub Sub_SET_DLL起動後(ByVal str食品コード As String)

        Dim dtm最終更新日 As DateTime

        Using typFDFODMSTInfo As New ItsEntity.FDFODMST()

            Using typMasterDB As New ItsCustom.Master()
                ' When the lookup does not return Normal, no control is touched, so each keeps
                ' what the previous record left.
                If typMasterDB.GetFDFODMST(str食品コード, typFDFODMSTInfo) = ItsAppBase.SysConst.Returns.Normal Then

                    '配合
                    If ItsAppBase.SysValope.ObjToInt(typFDFODMSTInfo.FODBUNKA) = 1 Then
                        gcfB配合.Checked = True
                    Else
                        gcfB配合.Checked = False
                    End If

                    '学年別供給
                    If ItsAppBase.SysValope.ObjToInt(typFDFODMSTInfo.FODGNBKB) = 1 Then
                        gcfB学年別供給.Checked = True
                    Else
                        gcfB学年別供給.Checked = False
                    End If

                    '終売区分
                    If ItsAppBase.SysValope.ObjToInt(typFDFODMSTInfo.FODYOBIS2) = 1 Then
                        gcfB終売区分.Checked = True
                    Else
                        gcfB終売区分.Checked = False
                    End If

                    '最終更新日
                    If ItsAppBase.SysValope.ObjTryToDate(typFDFODMSTInfo.FODUPDYMD, dtm最終更新日) = ItsAppBase.SysConst.Returns.Normal Then
                        gcr最終更新日.Text = dtm最終更新日.ToString("yyyy年MM月dd日")
                    End If

                End If
            End Using

        End Using

    End Sub

    ''' <summary>
    ''' Returns the per-unit price as KIKTANKA divided by KIKSURYO, rounded to four decimals; e.g.
    ''' 100 and 3 give 33.3333.
    ''' </summary>
    Private Sub Sub_GET_規格単価(ByVal str食品コード As String, ByRef dec単価 As Decimal)

        ' Zero is what the caller gets when the lookup fails or the quantity is zero.
        dec単価 = 0

        Using typFDKIKKFLInfo As New ItsEntity.FDKIKKFL

            Using typMasterDB As New ItsCustom.Master

                '食品の規格を取得する
                If typMasterDB.GetFDKIKKFL(str食品コード, typFDKIKKFLInfo) = ItsAppBase.SysConst.Returns.Normal Then

                    Dim Dec単位金額フィート As Decimal = ItsAppBase.SysValope.ObjToDec(typFDKIKKFLInfo.KIKTANKA)
                    Dim Dec単位数量フィート As Decimal = ItsAppBase.SysValope.ObjToDec(typFDKIKKFLInfo.KIKSURYO)

                    ' The quantity test comes first and AndAlso short-circuits, so the division
                    ' never runs with a zero divisor and no DivideByZeroException can occur.
                    If Dec単位数量フィート <> 0 AndAlso Dec単位金額フィート / Dec単位数量フィート <> 0 Then

                        dec単価 = ItsAppBase.SysValope.NumRound((Dec単位金額フィート / Dec単位数量フィート), 4)

                    End If

                End If

            End Using

        End Using

    End Sub

    ''（cntBody1、cntBody2、cntBody3）エンイブルの設定
    Private Sub Sub_Cntbody_Enabled(ByVal blnset As Boolean)
        ' All three panels take the same flag, so they are always enabled or disabled together.
        cntBody1.Enabled = blnset
        cntBody2.Enabled = blnset
        cntBody3.Enabled = blnset
    End Sub

    ''' <summary>
    ''' Scans boxes 1 to 27 in ascending order and focuses the first checked one, so the lowest
    ''' number wins; e.g. with boxes 4 and 9 checked, box 4 gets focus.
    ''' </summary>
    Private Sub Sub_Focus_アレルギー()

        If gcfアレルギー1.Checked Then
            gcfアレルギー1.Focus()
            Return
        End If

        If gcfアレルギー2.Checked Then
            gcfアレルギー2.Focus()
            Return
        End If

        If gcfアレルギー3.Checked Then
            gcfアレルギー3.Focus()
            Return
        End If

        If gcfアレルギー4.Checked Then
            gcfアレルギー4.Focus()
            Return
        End If

        If gcfアレルギー5.Checked Then
            gcfアレルギー5.Focus()
            Return
        End If

        If gcfアレルギー6.Checked Then
            gcfアレルギー6.Focus()
            Return
        End If

        If gcfアレルギー7.Checked Then
            gcfアレルギー7.Focus()
            Return
        End If

        If gcfアレルギー8.Checked Then
            gcfアレルギー8.Focus()
            Return
        End If


        If gcfアレルギー9.Checked Then
            gcfアレルギー9.Focus()
            Return
        End If


        If gcfアレルギー10.Checked Then
            gcfアレルギー10.Focus()
            Return
        End If


        If gcfアレルギー11.Checked Then
            gcfアレルギー11.Focus()
            Return
        End If


        If gcfアレルギー12.Checked Then
            gcfアレルギー12.Focus()
            Return
        End If


        If gcfアレルギー13.Checked Then
            gcfアレルギー13.Focus()
            Return
        End If


        If gcfアレルギー14.Checked Then
            gcfアレルギー14.Focus()
            Return
        End If


        If gcfアレルギー15.Checked Then
            gcfアレルギー15.Focus()
            Return
        End If


        If gcfアレルギー16.Checked Then
            gcfアレルギー16.Focus()
            Return
        End If


        If gcfアレルギー17.Checked Then
            gcfアレルギー17.Focus()
            Return
        End If


        If gcfアレルギー18.Checked Then
            gcfアレルギー18.Focus()
            Return
        End If


        If gcfアレルギー19.Checked Then
            gcfアレルギー19.Focus()
            Return
        End If


        If gcfアレルギー20.Checked Then
            gcfアレルギー20.Focus()
            Return
        End If


        If gcfアレルギー21.Checked Then
            gcfアレルギー21.Focus()
            Return
        End If


        If gcfアレルギー22.Checked Then
            gcfアレルギー22.Focus()
            Return
        End If


        If gcfアレルギー23.Checked Then
            gcfアレルギー23.Focus()
            Return
        End If


        If gcfアレルギー24.Checked Then
            gcfアレルギー24.Focus()
            Return
        End If


        If gcfアレルギー25.Checked Then
            gcfアレルギー25.Focus()
            Return
        End If


        If gcfアレルギー26.Checked Then
            gcfアレルギー26.Focus()
            Return
        End If


        If gcfアレルギー27.Checked Then
            gcfアレルギー27.Focus()
            Return
        End If

        ' Reached only when none of the 27 boxes is checked; focus then falls back to box 1.
        gcfアレルギー1.Focus()
    End Sub

End Class
