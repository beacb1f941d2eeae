' Validates the editable detail rows of an order grid and fills in the cells that depend on them.
' Fnc_CHK_Body walks the rows and calls one check per column in a fixed order, stopping at the
' first failure. Each check reads one row's cells and writes guidance text to gcr案内メッセージ only when
' blnDspMessage is true. Several checks also fill dependent cells from master lookups, and some
' chain into others: the food code check refills capacity, supplier and order group, and the usage
' date check fills the delivery date. Pobjセル変更前値 holds the value a cell had before editing, and it
' is compared with the current value to detect a real change. Option Compare Text makes the string
' comparisons here case-insensitive.
Option Compare Text

Imports ItsAppBase

Partial Public Class SKYW012YF0
    Inherits System.Windows.Forms.Form

#Region "定数宣言"

#End Region

#Region "変数宣言"

#End Region

#Region "チェック処理"

    ''' <summary>
    ''' チェック処理
    ''' </summary>
    Private Function Fnc_CHK_Body() As SysConst.Returns
        ' Every row is visited, and each column check in this loop runs with messages on and with
        ' the change and direct-entry flags off.
        For intRowIndex As Integer = 0 To gmrGrid.RowCount - 1

            ' Only the last row may be skipped, and only while its usage date is empty. A last row
            ' that has a date is validated like any other row.
            If intRowIndex = gmrGrid.RowCount - 1 Then
                If gmrGrid.Rows(intRowIndex).Cells("gcd使用日").Value Is DBNull.Value Then
                    Exit For
                End If
            End If

            ' The first failing check ends the whole pass. The cursor moves to the failing cell,
            ' and the message set by that check stays on screen, so later rows and columns are not
            ' checked.
            If Fnc_CHK_B使用日(intRowIndex, True, False) <> SysConst.Returns.NomalEnd Then
                gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRowIndex, "gcd使用日")
                Return SysConst.Returns.ErrorEnd
            End If

            If Fnc_CHK_B食品コード(intRowIndex, True, False) <> SysConst.Returns.NomalEnd Then
                gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRowIndex, "gct食品コード")
                Return SysConst.Returns.ErrorEnd
            End If

            ' With bln直接入力 False, capacities other than 0, 1 and 1000 must match a spec master row
            ' for the food code, and the pack count and spec name are rewritten from it.
            If Fnc_CHK_B規格容量(intRowIndex, True, False) <> SysConst.Returns.NomalEnd Then
                gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRowIndex, "gcn規格容量")
                Return SysConst.Returns.ErrorEnd
            End If

            ' This check always returns NomalEnd. In this loop it serves to recompute the
            ' difference from the initial quantity and the running total.
            If Fnc_CHK_B発注数量(intRowIndex, True) <> SysConst.Returns.NomalEnd Then
                gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRowIndex, "gcn発注数量")
                Return SysConst.Returns.ErrorEnd
            End If

            If Fnc_CHK_B仕入先コード(intRowIndex, True) <> SysConst.Returns.NomalEnd Then
                gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRowIndex, "gcn仕入先コード")
                Return SysConst.Returns.ErrorEnd
            End If

            ' With bln単価書換 False, code 1 is accepted without reading the unit price from the
            ' master, so existing prices are left as they are during the full pass.
            If Fnc_CHK_B単価区分(intRowIndex, True, False) <> SysConst.Returns.NomalEnd Then
                gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRowIndex, "gcn単価区分")
                Return SysConst.Returns.ErrorEnd
            End If

            If Fnc_CHK_B消費税区分(intRowIndex, True) <> SysConst.Returns.NomalEnd Then
                gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRowIndex, "gcn消費税区分")
                Return SysConst.Returns.ErrorEnd
            End If

            If Fnc_CHK_B発注群コード(intRowIndex, True) <> SysConst.Returns.NomalEnd Then
                gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRowIndex, "gcn発注群コード")
                Return SysConst.Returns.ErrorEnd
            End If

            If Fnc_CHK_B直送区分(intRowIndex, True) <> SysConst.Returns.NomalEnd Then
                gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRowIndex, "gcn直送区分")
                Return SysConst.Returns.ErrorEnd
            End If

            If Fnc_CHK_B納入日(intRowIndex, True) <> SysConst.Returns.NomalEnd Then
                gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRowIndex, "gcd納入日")
                Return SysConst.Returns.ErrorEnd
            End If

            If Fnc_CHK_B納入先コード(intRowIndex, True, False) <> SysConst.Returns.NomalEnd Then
                gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRowIndex, "gcn納入先コード")
                Return SysConst.Returns.ErrorEnd
            End If

        Next

        Return SysConst.Returns.NomalEnd

    End Function

    ''' <summary>
    ''' 使用日_入力チェック
    ''' </summary>
    Private Function Fnc_CHK_B使用日(ByVal intRowIndex As Integer, ByVal blnDspMessage As Boolean,
                               ByVal bln入力時 As Boolean) As SysConst.Returns

        ' Holds the result of the order group lookup. Every return path of this function uses a
        ' literal, so it never becomes the function's result.
        Dim intReturn As SysConst.Returns = SysConst.Returns.NomalEnd

        Dim dtm使用日 As Date
        Dim dtm変更前日付 As Date

        ' The food code is read up front because the order group lookup further down is keyed by
        ' it together with the usage date.
        Dim strFODCODE As String = SysValope.ObjToStr(
            gmrGrid.Rows(intRowIndex).Cells("gct食品コード").Value
            ).Trim

        Dim blnセル変更 As Boolean = False

        ' The default guidance is written first and is replaced by an error text on failure, so a
        ' passing check leaves the default message showing.
        If blnDspMessage Then
            gcr案内メッセージ.Text = "明細の項目を訂正できます。"
        End If

        'rowCount()に最終行が含まれているので、最終行位置から-1する
        With gmrGrid

            ' An empty usage date on the blank last row is accepted before any parsing, which
            ' matches the skip in Fnc_CHK_Body.
            If intRowIndex = (.RowCount - 1) Then
                If .Rows(intRowIndex).Cells("gcd使用日").Value Is DBNull.Value Then
                    Return SysConst.Returns.NomalEnd
                End If
            End If

            ' A value that ObjTryToDate cannot convert fails here, and nothing else in the row is
            ' updated.
            If SysValope.ObjTryToDate(.Rows(intRowIndex).Cells("gcd使用日").Value, dtm使用日) <> SysConst.Returns.NomalEnd Then
                If blnDspMessage Then
                    gcr案内メッセージ.Text = "使用日は実施年月または予定年月の範囲内で入力してください。"
                End If
                Return SysConst.Returns.ErrorEnd
            End If

            ' When the pre-edit value is not a date, the fallback date is used, so any real usage
            ' date then counts as changed.
            If SysValope.ObjTryToDate(Me.Pobjセル変更前値, dtm変更前日付) <> SysConst.Returns.NomalEnd Then
                dtm変更前日付 = #1/1/1900#
            End If

            ' Formatting as "yyyy/MM/dd" and parsing back drops the time of day. Two values on the
            ' same calendar day, for example at 00:00 and at 13:00, then compare equal, and the
            ' change test works by day.
            Call SysValope.ObjTryToDate(dtm変更前日付.ToString("yyyy/MM/dd"), dtm変更前日付)
            Call SysValope.ObjTryToDate(dtm使用日.ToString("yyyy/MM/dd"), dtm使用日)

            ' A change is detected only during interactive entry. The full-grid pass passes False,
            ' so it never triggers the order group refresh below.
            If bln入力時 AndAlso (dtm変更前日付 <> dtm使用日) Then
                blnセル変更 = True
            End If

            'パラメータ.実施年月に単月パターンがあったら
            'ただし、期間パターンがある場合は、プライマリキー範囲（期間）内の使用日のみ
            If cnt使用日.Visible = True Then
                ' The range runs from the first parameter year and month to the last day of the
                ' second. Because the end is moved to the end of its month, any day inside the end
                ' month passes. If the end cannot be converted, it falls back to the end of the
                ' fallback month, and nearly every usage date then fails.
                Dim dtm実施開始日 As Date
                Dim dtm実施終了日 As Date

                '実施開始日
                If SysValope.V8IntTryToDate(Pobjパラメータ00.PARYY1, Pobjパラメータ00.PARMM1, dtm実施開始日) <> SysConst.Returns.NomalEnd Then
                    dtm実施開始日 = #1/1/1900#
                End If

                '実施終了日
                If SysValope.V8IntTryToDate(Pobjパラメータ00.PARYY2, Pobjパラメータ00.PARMM2, dtm実施終了日) <> SysConst.Returns.NomalEnd Then
                    dtm実施終了日 = #1/1/1900#
                End If
                dtm実施終了日 = SysValope.DateGetEndOfMonth(dtm実施終了日)

                If dtm使用日 < dtm実施開始日 OrElse dtm使用日 > dtm実施終了日 Then
                    If blnDspMessage Then
                        gcr案内メッセージ.Text = "使用日は実施年月または予定年月の範囲内で入力してください。"
                    End If
                    Return SysConst.Returns.ErrorEnd
                End If

            End If

            '納入日にセット
            If .Rows(intRowIndex).Cells("gcd納入日").Value Is DBNull.Value Then
                ' An empty delivery date is filled from the usage date, which means a row edited
                ' in date order gets its delivery date automatically.
                Call Sub_SET_納入日(intRowIndex, dtm使用日)
            Else
                Dim dtm納入日 As Date

                ' A delivery date that cannot be converted becomes the fallback date, and the
                ' comparison below then passes.
                If SysValope.ObjTryToDate(.Rows(intRowIndex).Cells("gcd納入日").Value, dtm納入日) <> SysConst.Returns.NomalEnd Then
                    dtm納入日 = #1/1/1900#
                End If
                ' A usage date earlier than the delivery date is rejected. Equal dates pass.
                If dtm使用日 < dtm納入日 Then
                    If blnDspMessage Then
                        gcr案内メッセージ.Text = "日付範囲が違います。再入力して下さい。"
                    End If
                    Return SysConst.Returns.ErrorEnd
                End If

            End If

            '使用日が変更していたら、発注群を更新する
            If blnセル変更 Then
                Dim intFODHACGRCD As Integer

                ' Both NomalEnd and Notfound write the group code. On Notfound the cell receives
                ' whatever the lookup left in intFODHACGRCD, which starts at zero.
                intReturn = Fnc_DB_Get発注群コード(dtm使用日, strFODCODE, intFODHACGRCD)

                If intReturn = SysConst.Returns.NomalEnd OrElse
                   intReturn = SysConst.Returns.Notfound Then
                    .Rows(intRowIndex).Cells("gcn発注群コード").Value = intFODHACGRCD
                End If
            End If


            Return SysConst.Returns.NomalEnd
        End With

    End Function

    ''' <summary>
    ''' 食品コード_入力チェック
    ''' </summary>
    Private Function Fnc_CHK_B食品コード(ByVal intRowIndex As Integer, ByVal blnDspMessage As Boolean,
                                ByVal bln入力時 As Boolean) As SysConst.Returns

        ' Receives results from the master, spec and order group lookups. A failed spec lookup
        ' falls back to zero, and the order group result is only tested, so this value is never
        ' returned directly.
        Dim intReturn As SysConst.Returns = SysConst.Returns.NomalEnd

        Dim dtm使用日 As Date
        Dim strFODCODE_前 As String
        Dim strFODCODE As String
        Dim blnセル変更 As Boolean = False

        ' Both codes are trimmed before comparison, so a change in spacing alone is not treated as
        ' a new code, and under Option Compare Text neither is a change in letter case alone.
        strFODCODE_前 = SysValope.ObjToStr(Me.Pobjセル変更前値).Trim

        strFODCODE = SysValope.ObjToStr(
            gmrGrid.Rows(intRowIndex).Cells("gct食品コード").Value
            ).Trim


        '変更前後の比較用
        If SysValope.ObjTryToDate(gmrGrid.Rows(intRowIndex).Cells("gcd使用日").Value, dtm使用日) <> SysConst.Returns.NomalEnd Then
            dtm使用日 = #1/1/1900#
        End If
        Call SysValope.ObjTryToDate(dtm使用日.ToString("yyyy/MM/dd"), dtm使用日)

        If bln入力時 AndAlso (strFODCODE_前 <> strFODCODE) Then
            blnセル変更 = True
        End If

        ' Both name cells are cleared before any lookup, so a failed lookup never leaves the names
        ' of the previous food on the row.
        gmrGrid.Rows(intRowIndex).Cells("gct食品名").Value = String.Empty
        gmrGrid.Rows(intRowIndex).Cells("gct食品略名").Value = String.Empty

        If blnDspMessage Then
            gcr案内メッセージ.Text = "明細の項目を訂正できます。"
        End If

        ' An empty code shows the error marker in both name cells. It fails the check once the row
        ' has a usage date, so a row still blank, such as the empty last row, can be left.
        If strFODCODE = String.Empty Then
            gmrGrid.Rows(intRowIndex).Cells("gct食品名").Value = Cstrエラー表示
            gmrGrid.Rows(intRowIndex).Cells("gct食品略名").Value = Cstrエラー表示
            If gmrGrid.Rows(intRowIndex).Cells("gcd使用日").Value Is DBNull.Value Then Return SysConst.Returns.NomalEnd
            If blnDspMessage Then
                gcr案内メッセージ.Text = "食品コードがありません。再入力して下さい。"
            End If
            Return SysConst.Returns.ErrorEnd

        Else

            ' GetFDFODMST fills CstFDFODMST for the trimmed code. Any result other than NomalEnd
            ' is treated as an unknown food code.
            Using ClsInstance As New ItsCustom.Master
                Using CstFDFODMST As New ItsEntity.FDFODMST

                    intReturn = ClsInstance.GetFDFODMST(strFODCODE, CstFDFODMST)

                    If intReturn = SysConst.Returns.NomalEnd Then

                        ' The short name falls back straight to the error marker. The full name
                        ' prefers FODHACYUMEI, then FODNAME, and only then the marker.
                        If CstFDFODMST.FODRAKNM.Trim <> String.Empty Then
                            gmrGrid.Rows(intRowIndex).Cells("gct食品略名").Value = CstFDFODMST.FODRAKNM.Trim
                        Else
                            gmrGrid.Rows(intRowIndex).Cells("gct食品略名").Value = Cstrエラー表示
                        End If

                        If CstFDFODMST.FODHACYUMEI.Trim <> String.Empty Then
                            gmrGrid.Rows(intRowIndex).Cells("gct食品名").Value = CstFDFODMST.FODHACYUMEI.Trim
                        ElseIf CstFDFODMST.FODNAME.Trim <> String.Empty Then
                            gmrGrid.Rows(intRowIndex).Cells("gct食品名").Value = CstFDFODMST.FODNAME.Trim
                        Else
                            gmrGrid.Rows(intRowIndex).Cells("gct食品名").Value = Cstrエラー表示
                        End If

                        '食品マスタに食品コード存在してれば、食品純正の容量値を取得
                        If blnセル変更 Then

                            Using CstFDKIKKFL As New ItsEntity.FDKIKKFL
                                ' When the food has no primary spec, capacity becomes zero, and
                                ' the silent capacity check that follows then clears the pack
                                ' count and spec name.
                                intReturn = Fnc_DB_Get食品主規格(strFODCODE, CstFDKIKKFL)
                                If intReturn = SysConst.Returns.NomalEnd Then
                                    gmrGrid.Rows(intRowIndex).Cells("gcn規格容量").Value = CstFDKIKKFL.KIKIKOSURYO
                                Else
                                    gmrGrid.Rows(intRowIndex).Cells("gcn規格容量").Value = 0
                                End If

                                '規格容量の入数取得処理
                                Fnc_CHK_B規格容量(intRowIndex, False, False)
                            End Using

                            'セル変更していたら
                            gmrGrid.Rows(intRowIndex).Cells("gcn仕入先コード").Value = CstFDFODMST.FODHACCD

                            ' The supplier check runs silently to refresh the supplier name for
                            ' the new code. Its result is ignored here and is enforced again in
                            ' Fnc_CHK_Body.
                            Call Fnc_CHK_B仕入先コード(intRowIndex, False)

                            Dim intFODHACGRCD As Integer

                            intReturn = Fnc_DB_Get発注群コード(dtm使用日, strFODCODE, intFODHACGRCD)

                            If intReturn = SysConst.Returns.NomalEnd OrElse
                               intReturn = SysConst.Returns.Notfound Then
                                gmrGrid.Rows(intRowIndex).Cells("gcn発注群コード").Value = intFODHACGRCD
                            End If

                        End If

                    Else
                        ' A non-empty code that is missing from the master is rejected. The names
                        ' were already cleared above.
                        If blnDspMessage Then
                            gcr案内メッセージ.Text = "食品コードがありません。再入力して下さい。"
                        End If
                        Return SysConst.Returns.ErrorEnd
                    End If

                End Using
            End Using
        End If

        Return SysConst.Returns.NomalEnd

    End Function

    ''' <summary>
    ''' 規格容量_入力チェック
    ''' </summary>
    Private Function Fnc_CHK_B規格容量(ByVal intRowIndex As Integer, ByVal blnDspMessage As Boolean,
                               ByVal bln直接入力 As Boolean) As SysConst.Returns

        ' The spec lookup result is tested right away. Every return path of this function uses a
        ' literal.
        Dim intReturn As SysConst.Returns = SysConst.Returns.NomalEnd

        Dim strFODCODE As String = SysValope.ObjToStr(
                           gmrGrid.Rows(intRowIndex).Cells("gct食品コード").Value
                           ).Trim
        Dim decKIKIKOSURYO As Decimal
        decKIKIKOSURYO = SysValope.ObjToDec(gmrGrid.Rows(intRowIndex).Cells("gcn規格容量").Value)

        If blnDspMessage Then
            gcr案内メッセージ.Text = "明細の項目を訂正できます。"
        End If

        ' Zero means no capacity. The pack count and spec name are cleared and the row passes, so
        ' no spec lookup is made for it.
        If decKIKIKOSURYO = 0 Then
            gmrGrid.Rows(intRowIndex).Cells("gcn入数").Value = 0
            gmrGrid.Rows(intRowIndex).Cells("gct規格名称").Value = String.Empty
            Return SysConst.Returns.NomalEnd
        Else

            ' During direct entry only the two fixed capacities are applied. Any other value is
            ' reverted to the pre-edit value and the edit is cancelled, yet the function still
            ' returns NomalEnd.
            If bln直接入力 Then '直接入力時

                If decKIKIKOSURYO = 1 Then
                    gmrGrid.Rows(intRowIndex).Cells("gcn入数").Value = Cint入数_規定値
                    gmrGrid.Rows(intRowIndex).Cells("gct規格名称").Value = Cstr規格名称_規定値1
                ElseIf decKIKIKOSURYO = 1000 Then
                    gmrGrid.Rows(intRowIndex).Cells("gcn入数").Value = Cint入数_規定値
                    gmrGrid.Rows(intRowIndex).Cells("gct規格名称").Value = Cstr規格名称_規定値2
                Else
                    '規格容量が一個当りの場合のみ戻す
                    gmrGrid.Rows(intRowIndex).Cells("gcn規格容量").Value = Me.Pobjセル変更前値
                    gmrGrid.CancelEdit()
                End If
            Else

                ' Outside direct entry, 1 and 1000 take the same fixed pack count and names. Any
                ' other capacity, for example 250, must exist in the spec master for this food
                ' code and that exact capacity.
                If decKIKIKOSURYO = 1 Then
                    gmrGrid.Rows(intRowIndex).Cells("gcn入数").Value = Cint入数_規定値
                    gmrGrid.Rows(intRowIndex).Cells("gct規格名称").Value = Cstr規格名称_規定値1
                    Return SysConst.Returns.NomalEnd

                ElseIf decKIKIKOSURYO = 1000 Then
                    gmrGrid.Rows(intRowIndex).Cells("gcn入数").Value = Cint入数_規定値
                    gmrGrid.Rows(intRowIndex).Cells("gct規格名称").Value = Cstr規格名称_規定値2
                    Return SysConst.Returns.NomalEnd
                End If

                Using ClsInstance As New ItsCustom.Master
                    Using CstFDKIKKFL As New ItsEntity.FDKIKKFL

                        ' The trimmed food code and the capacity together select one spec row.
                        intReturn = ClsInstance.GetFDKIKKFL(strFODCODE, decKIKIKOSURYO, CstFDKIKKFL)

                        If intReturn = SysConst.Returns.NomalEnd Then
                            ' The pack count and spec name come from the matching spec row. When
                            ' nothing matches, these cells are left as they were and the check
                            ' fails.
                            gmrGrid.Rows(intRowIndex).Cells("gcn入数").Value = CstFDKIKKFL.KIKIRISU
                            gmrGrid.Rows(intRowIndex).Cells("gct規格名称").Value = CstFDKIKKFL.KIKMEISO
                        Else
                            If blnDspMessage Then
                                gcr案内メッセージ.Text = "一個当（ｇ）がありません。再入力して下さい。"
                            End If
                            Return SysConst.Returns.ErrorEnd

                        End If

                    End Using
                End Using
            End If

        End If

        Return SysConst.Returns.NomalEnd

    End Function

    ''' <summary>
    ''' 発注数量_入力チェック
    ''' </summary>
    Private Function Fnc_CHK_B発注数量(ByVal intRowIndex As Integer, ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim decFDKHACSURYO As Decimal
        Dim decBEFFDKSURYO As Decimal

        decFDKHACSURYO = SysValope.ObjToDec(gmrGrid.Rows(intRowIndex).Cells("gcn発注数量").Value)
        decBEFFDKSURYO = SysValope.ObjToDec(gmrGrid.Rows(intRowIndex).Cells("gcn初期発注数").Value)

        ' The difference is the order quantity minus the initial quantity. For example, 12 ordered
        ' against an initial 10 gives 2, and a reduction gives a negative difference.
        gmrGrid.Rows(intRowIndex).Cells("gcn初期発注差").Value = decFDKHACSURYO - decBEFFDKSURYO

        ' The running total is recalculated after every quantity check, so it follows each edit.
        Call Sub_SET_発注累計kg()

        Return SysConst.Returns.NomalEnd

    End Function

    ''' <summary>
    ''' 単価区分_入力チェック
    ''' </summary>
    Private Function Fnc_CHK_B単価区分(ByVal intRowIndex As Integer, ByVal blnDspMessage As Boolean,
                               ByVal bln単価書換 As Boolean) As SysConst.Returns

        Dim intReturn As SysConst.Returns = SysConst.Returns.NomalEnd

        Dim intFDKTANKAKBN As Integer

        intFDKTANKAKBN = SysValope.ObjToInt(gmrGrid.Rows(intRowIndex).Cells("gcn単価区分").Value)

        If blnDspMessage Then
            gcr案内メッセージ.Text = "明細の項目を訂正できます。"
        End If

        ' Code 0 is accepted with no further action, and code 1 is accepted as well. Any other
        ' value is an error.
        Select Case intFDKTANKAKBN
            Case 0
            Case 1
                ' Only when rewriting is requested does code 1 load the unit price from the spec
                ' row for this food code and capacity. A missing spec row is then an error.
                If bln単価書換 Then
                    Using ClsInstance As New ItsCustom.Master
                        Using CstFDKIKKFL As New ItsEntity.FDKIKKFL

                            Dim strFODCODE As String = SysValope.ObjToStr(gmrGrid.Rows(intRowIndex).Cells("gct食品コード").Value)
                            Dim decKIKIKOSURYO As Decimal = SysValope.ObjToDec(gmrGrid.Rows(intRowIndex).Cells("gcn規格容量").Value)

                            intReturn = ClsInstance.GetFDKIKKFL(strFODCODE, decKIKIKOSURYO, CstFDKIKKFL)

                            If intReturn = SysConst.Returns.NomalEnd Then
                                gmrGrid.Rows(intRowIndex).Cells("gcn発注単価").Value = CstFDKIKKFL.KIKTANKA
                            Else
                                If blnDspMessage Then
                                    gcr案内メッセージ.Text = "単価を参照できません."
                                End If
                                Return SysConst.Returns.ErrorEnd
                            End If

                        End Using
                    End Using
                End If

            Case Else
                If blnDspMessage Then
                    gcr案内メッセージ.Text = "単区分エラー。再入力して下さい."
                End If
                Return SysConst.Returns.ErrorEnd
        End Select

        Return SysConst.Returns.NomalEnd

    End Function

    ''' <summary>
    ''' 消費税区分_入力チェック
    ''' </summary>
    Private Function Fnc_CHK_B消費税区分(ByVal intRowIndex As Integer, ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim intFDKSIREIKBN As Integer

        intFDKSIREIKBN = SysValope.ObjToInt(gmrGrid.Rows(intRowIndex).Cells("gcn消費税区分").Value)

        If blnDspMessage Then
            gcr案内メッセージ.Text = "明細の項目を訂正できます。"
        End If

        ' Only the values 0, 1 and 9 are accepted.
        Select Case intFDKSIREIKBN
            Case 0, 1, 9
            Case Else
                If blnDspMessage Then
                    gcr案内メッセージ.Text = "税区分エラー。再入力して下さい."
                End If
                Return SysConst.Returns.ErrorEnd

        End Select

        Return SysConst.Returns.NomalEnd

    End Function

    ''' <summary>
    ''' 仕入先コード_入力チェック
    ''' </summary>
    Private Function Fnc_CHK_B仕入先コード(ByVal intRowIndex As Integer, ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim intReturn As SysConst.Returns = SysConst.Returns.NomalEnd

        Dim intFDKSIRCD As Integer

        intFDKSIRCD = SysValope.ObjToInt(gmrGrid.Rows(intRowIndex).Cells("gcn仕入先コード").Value)
        ' The name is cleared before the lookup, so a failed lookup never shows a stale supplier
        ' name.
        gmrGrid.Rows(intRowIndex).Cells("gct仕入先名").Value = String.Empty

        If blnDspMessage Then

            gcr案内メッセージ.Text = "明細の項目を訂正できます。"
        End If

        ' A zero supplier code is accepted and leaves the name blank. A row may therefore have no
        ' supplier.
        If intFDKSIRCD = 0 Then

            gmrGrid.Rows(intRowIndex).Cells("gct仕入先名").Value = String.Empty
            Return SysConst.Returns.NomalEnd
        Else

            Using ClsInstance As New ItsCustom.Master
                Using CstFDSIRMST As New ItsEntity.FDSIRMST

                    intReturn = ClsInstance.GetFDSIRMST(intFDKSIRCD, CstFDSIRMST)

                    If intReturn = SysConst.Returns.NomalEnd Then

                        If CstFDSIRMST.SIRRYAKUNM.Trim <> String.Empty Then
                            gmrGrid.Rows(intRowIndex).Cells("gct仕入先名").Value = CstFDSIRMST.SIRRYAKUNM.Trim
                        Else
                            ' Without a short name, the first five characters of the full name are
                            ' shown. Strings.Left returns a shorter name whole.
                            gmrGrid.Rows(intRowIndex).Cells("gct仕入先名").Value = Strings.Left(CstFDSIRMST.SIRSIRNM, 5)
                        End If
                    Else
                        ' An unknown supplier code shows the error marker in the name cell and
                        ' fails the check.
                        gmrGrid.Rows(intRowIndex).Cells("gct仕入先名").Value = Cstrエラー表示
                        If blnDspMessage Then
                            gcr案内メッセージ.Text = "仕入先コードが違います。再入力して下さい."
                        End If
                        Return SysConst.Returns.ErrorEnd
                    End If

                End Using
            End Using
        End If

        Return SysConst.Returns.NomalEnd

    End Function

    ''' <summary>
    ''' 発注群コード_入力チェック
    ''' </summary>
    Private Function Fnc_CHK_B発注群コード(ByVal intRowIndex As Integer, ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim intReturn As SysConst.Returns = SysConst.Returns.NomalEnd

        Dim intFDKHACGRCD As Integer = SysValope.ObjToInt(
            gmrGrid.Rows(intRowIndex).Cells("gcn発注群コード").Value)

        If blnDspMessage Then
            gcr案内メッセージ.Text = "明細の項目を訂正できます。"
        End If

        ' A zero group code is accepted with no lookup.
        If intFDKHACGRCD = 0 Then
            Return SysConst.Returns.NomalEnd
        End If

        Using ClsInstance As New ItsCustom.Master
            Using CstFDHOUKOK As New ItsEntity.FDHOUKOK

                ' A non-zero group code must be found by GetFDHOUKOK, with the first argument
                ' fixed at 6. Any other result is an error.
                intReturn = ClsInstance.GetFDHOUKOK(6, intFDKHACGRCD, CstFDHOUKOK)

                If intReturn <> SysConst.Returns.NomalEnd Then
                    If blnDspMessage Then
                        gcr案内メッセージ.Text = "発注群エラー。再入力して下さい。"
                    End If
                    Return SysConst.Returns.ErrorEnd
                End If
            End Using
        End Using

        Return SysConst.Returns.NomalEnd

    End Function

    ''' <summary>
    ''' 直送区分_入力チェック
    ''' </summary>
    Private Function Fnc_CHK_B直送区分(ByVal intRowIndex As Integer, ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim intFDKTYOKSO As Integer

        intFDKTYOKSO = SysValope.ObjToInt(gmrGrid.Rows(intRowIndex).Cells("gcn直送区分").Value)

        If blnDspMessage Then
            gcr案内メッセージ.Text = "明細の項目を訂正できます。"
        End If

        ' Only 0 and 1 are accepted.
        Select Case intFDKTYOKSO
            Case 0, 1
            Case Else
                If blnDspMessage Then
                    gcr案内メッセージ.Text = "直送区分エラー。再入力して下さい."
                End If
                Return SysConst.Returns.ErrorEnd
        End Select

        Return SysConst.Returns.NomalEnd

    End Function

    ''' <summary>
    ''' 納入日_入力チェック
    ''' </summary>
    Private Function Fnc_CHK_B納入日(ByVal intRowIndex As Integer, ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim dtm使用日 As Date
        Dim dtm納入日 As Date

        If blnDspMessage Then
            gcr案内メッセージ.Text = "明細の項目を訂正できます。"
        End If

        With gmrGrid

            ' Unlike the usage date, an empty or invalid delivery date is an error on any row,
            ' including the last.
            If SysValope.ObjTryToDate(.Rows(intRowIndex).Cells("gcd納入日").Value, dtm納入日) <> SysConst.Returns.NomalEnd Then
                If blnDspMessage Then
                    gcr案内メッセージ.Text = "納入日は実施年月または予定年月の範囲内で入力してください。"
                End If
                Return SysConst.Returns.ErrorEnd
            End If

            ' The time of day is dropped so that the comparison with the usage date is made by
            ' calendar day.
            Call SysValope.ObjTryToDate(dtm納入日.ToString("yyyy/MM/dd"), dtm納入日)

            '使用日がない場合は、以下チェックを行わない
            'Case 納入日で納入日が先に入力されていた場合
            If .Rows(intRowIndex).Cells("gcd使用日").Value Is DBNull.Value Then

            Else
                ' A usage date that cannot be converted falls back to the fallback date, and any
                ' real delivery date is then later than it and fails.
                If SysValope.ObjTryToDate(.Rows(intRowIndex).Cells("gcd使用日").Value, dtm使用日) <> SysConst.Returns.NomalEnd Then
                    dtm使用日 = #1/1/1900#
                End If

                ' A delivery date later than the usage date is rejected. The same day passes,
                ' which matches the rule in Fnc_CHK_B使用日.
                If dtm納入日 > dtm使用日 Then
                    If blnDspMessage Then
                        gcr案内メッセージ.Text = "納入日は実施年月または予定年月の範囲内で入力してください。"
                    End If
                    Return SysConst.Returns.ErrorEnd
                End If
            End If

        End With

        Return SysConst.Returns.NomalEnd

    End Function

#End Region

End Class
