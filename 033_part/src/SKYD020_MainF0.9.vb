' Validates edits in the rows of gmrGrid1_料理食品一覧 and writes them into the DataTable bound to that
' grid. Each cell check compares the cell's Value with the last accepted value kept in its
' Style.Tag and returns STS_Cont at once when they match. Otherwise it marks the Tag, edits the
' DataRow between BeginEdit and EndEdit, and consults ItsCustom.Master lookups, falling back to an
' ItsSearch.Search picker on a miss. The new value goes into the Tag only on success. Count and
' amount checks recurse across the numbered column groups 1–4 and trigger Fnc_DB_Get献立再計算, while
' Fnc_CHK_終売区分 logs flagged items through ErrorDataEntry.
Option Compare Text

Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysValope
Imports ItsAppBase.SysMsg

Partial Public Class SKYD020_MainF0
    Inherits System.Windows.Forms.Form

#Region "Gridチェック関数"
    ''' <summary>
    ''' 食品コード　入力チェック
    ''' </summary>
    ''' <param name="intRIndex">処理対象行</param>
    ''' <param name="blnIsMessage">メッセージ表示　＝　Ｔｒｕｅ</param>
    ''' <returns></returns>
    Private Function Fnc_CHK_G食品コード(ByVal intRIndex As Integer, ByVal blnIsMessage As Boolean) As Returns
        ' These hold two FDFODMST fields from a successful lookup or search; on every other path
        ' they stay empty, so the header name fields below are left untouched.
        Dim Wstr規格略名 As String = String.Empty
        Dim Wstr献立名 As String = String.Empty
        With gmrGrid1_料理食品一覧
            Dim gcll As GrapeCity.Win.MultiRow.Cell = CType(.Rows(intRIndex), GrapeCity.Win.MultiRow.Section)("gct食品コード")
            ' The row is cast to Section to reach the cell by name, and a hidden code cell is
            ' treated as having nothing to check.
            If gcll.Visible = False Then Return Returns.STS_Cont

            Dim newValue As String = ObjToStr(gcll.Value)
            ' Style.Tag holds the last code this check accepted, so an unchanged code skips the
            ' lookup entirely.
            Dim oldValue As String = ObjToStr(gcll.Style.Tag)

            If newValue = oldValue Then Return Returns.STS_Cont

            Using dt As DataTable = CType(.DataSource, DataTable)
                Dim dr As DataRow = dt.Rows(intRIndex)
                Try
                    ' The row is reset to an unresolved state first: the typed code goes into
                    ' KONRSCD, dependent fields are cleared and FLG_NEW is set, so a failed lookup
                    ' leaves no stale name or spec behind.
                    dr.BeginEdit()
                    dr("KONRSCD") = newValue
                    dr("KONRCD") = 0
                    dr("FODNAME") = String.Empty
                    dr("KONKIKAK") = 0
                    dr("FLG_NEW") = 1
                    ' The Tag holds the error marker until the end of the method; every early
                    ' return skips the final Tag assignment, so a rejected code is validated again
                    ' on the next call even if its text is unchanged.
                    gcll.Style.Tag = CstrTagErr_文字列
                    Select Case True
                        Case True
                            Using MCFDFODMST As New ItsCustom.Master
                                Using ENTFDFODMST As New ItsEntity.FDFODMST
                                    ' A direct hit fills the name from the master; STS_NotFound
                                    ' opens the food search; any other status aborts.
                                    Select Case MCFDFODMST.GetFDFODMST(newValue, ENTFDFODMST)
                                        Case Returns.STS_Cont
                                            dr("FODNAME") = ENTFDFODMST.FODNAME
                                            Wstr規格略名 = ENTFDFODMST.FODRAKNM
                                            Wstr献立名 = ENTFDFODMST.FODHIRARYAK
                                        Case Returns.STS_NotFound
                                            ' The grid's editing session is closed while the
                                            ' search dialog runs and reopened in the Finally
                                            ' block, whether or not the search succeeds.
                                            Call GrapeCity.Win.MultiRow.EditingActions.EndEdit.Execute(gmrGrid1_料理食品一覧)
                                            Try
                                                Dim Rtn As ItsAppBase.SysConst.Returns_Search = SysConst.Returns_Search.STS_NotFound
                                                Using MSEARCH As New ItsSearch.Search
                                                    ' The typed value seeds the search, and on STS_OK
                                                    ' the search fills ENTFDFODMST with the chosen
                                                    ' record.
                                                    Rtn = MSEARCH.search食品一覧(newValue, ENTFDFODMST)
                                                End Using

                                                If Rtn = SysConst.Returns_Search.STS_OK Then
                                                    ' The picked FODKEY replaces the typed code in
                                                    ' newValue, KONSCD and KONRSCD, so the Tag written
                                                    ' at the end stores the picked code.
                                                    newValue = ENTFDFODMST.FODKEY
                                                    dr("KONSCD") = ENTFDFODMST.FODKEY
                                                    dr("KONRSCD") = newValue
                                                    dr("KONRCD") = 0
                                                    dr("FODNAME") = ENTFDFODMST.FODNAME
                                                    Wstr規格略名 = ENTFDFODMST.FODRAKNM
                                                    Wstr献立名 = ENTFDFODMST.FODHIRARYAK
                                                Else
                                                    ' A blank code leaves FODNAME empty; any other
                                                    ' unmatched code is labelled with Cstr未登録食品名 before
                                                    ' STS_Err is returned.
                                                    If newValue <> String.Empty Then
                                                        dr("FODNAME") = Cstr未登録食品名
                                                    End If
                                                    Return Returns.STS_Err
                                                End If
                                            Finally
                                                Call GrapeCity.Win.MultiRow.EditingActions.BeginEdit.Execute(gmrGrid1_料理食品一覧)
                                            End Try
                                        Case Else
                                            Return Returns.ABORT
                                    End Select
                                End Using
                            End Using
                    End Select

                Finally
                    ' This Finally runs on each exit from the lookup, including the STS_Err and
                    ' ABORT returns, so the row edit is committed and the menu recomputed with
                    ' whatever the row holds.
                    dr.EndEdit()
                    Call Fnc_DB_Get献立再計算()
                End Try

                ' Once the code is settled, the row's category combo is revalidated with messages
                ' on; a non-Cont result aborts and leaves the Tag unset.
                If Fnc_CHK_G料理区分名コンボ(intRIndex, True) <> Returns.STS_Cont Then Return Returns.ABORT

                ' The header name fields are filled from the master only for a food row, outside
                ' 修正 mode and when FLG_コード上書き is False. Each field is filled only when its master
                ' value is non-empty.
                If ObjToInt(dr("KONRSKBN")) = Enm料理区分.食品 AndAlso
                    (Penm処理区分 <> Enm処理区分.修正) _
                    And (FLG_コード上書き = False) Then
                    If Wstr規格略名 <> String.Empty Then
                        Call Sub_SET_B1献立名(Wstr規格略名)
                    End If
                    If Wstr献立名 <> String.Empty Then
                        Call Sub_SET_B1ひらがな献立名(Wstr献立名)
                    End If
                End If

                ' Editing the code on the last grid row appends a new 新規行 row, keeping a blank
                ' entry row at the bottom.
                If intRIndex = (.RowCount - 1) Then
                    Call Sub_Insert_NewRow(.RowCount, Enm料理区分.新規行)
                End If
            End Using

            ' Only a successful path reaches this line. It records the accepted or picked code, so
            ' the next call with the same value returns early.
            gcll.Style.Tag = newValue
        End With
        Return Returns.STS_Cont
    End Function

    ''' <summary>
    ''' Checks that a ticked 主食 mark agrees with the row's KONCYORI and with the header combo
    ''' cmb主食区分. A hidden or unticked mark passes.
    ''' </summary>
    Private Function Fnc_CHK_G主食マーク(ByVal intRIndex As Integer) As Returns
        With gmrGrid1_料理食品一覧
            Dim gcll As GrapeCity.Win.MultiRow.Cell = CType(.Rows(intRIndex), GrapeCity.Win.MultiRow.Section)("chk主食マーク")
            If gcll.Visible = False Then Return Returns.STS_Cont

            ' EditedFormattedValue is read so the check sees the tick while the checkbox is still
            ' being edited.
            If CBool(gcll.EditedFormattedValue) Then
                Using dt As DataTable = CType(.DataSource, DataTable)
                    ' The tens part of KONCYORI selects the expected combo index. For example,
                    ' KONCYORI 123 gives 12, which expects index 0; 11, 13 and 14 expect indexes
                    ' 1, 2 and 3.
                    Select Case ObjToInt(Math.Truncate(ObjToInt(dt.Rows(intRIndex)("KONCYORI")) / 10))
                        Case 11
                            ' A mismatched combo is corrected to the expected index after a
                            ' message, and STS_Rtn is returned instead of STS_Cont.
                            If cmb主食区分.SelectedIndex <> 1 Then
                                SysMsg.MessageID = SysMsg.ID.Err_5901
                                SysMsg.MessageItem1 = "主食区分不整合、置き換えます。"
                                SysMsg.MessageItem2 = Me.Text
                                Call SysMsg.MessageDsp()
                                Me.cmb主食区分.SelectedIndex = 1
                                Return Returns.STS_Rtn
                            End If
                        Case 12
                            If cmb主食区分.SelectedIndex <> 0 Then
                                SysMsg.MessageID = SysMsg.ID.Err_5901
                                SysMsg.MessageItem1 = "主食区分不整合、置き換えます。"
                                SysMsg.MessageItem2 = Me.Text
                                Call SysMsg.MessageDsp()
                                Me.cmb主食区分.SelectedIndex = 0
                                Return Returns.STS_Rtn
                            End If
                        Case 13
                            If cmb主食区分.SelectedIndex <> 2 Then
                                SysMsg.MessageID = SysMsg.ID.Err_5901
                                SysMsg.MessageItem1 = "主食区分不整合、置き換えます。"
                                SysMsg.MessageItem2 = Me.Text
                                Call SysMsg.MessageDsp()
                                Me.cmb主食区分.SelectedIndex = 2
                                Return Returns.STS_Rtn
                            End If
                        Case 14
                            If cmb主食区分.SelectedIndex <> 3 Then
                                SysMsg.MessageID = SysMsg.ID.Err_5901
                                SysMsg.MessageItem1 = "主食区分不整合、置き換えます。"
                                SysMsg.MessageItem2 = Me.Text
                                Call SysMsg.MessageDsp()
                                Me.cmb主食区分.SelectedIndex = 3
                                Return Returns.STS_Rtn
                            End If
                        ' A tens value of 0, for example KONCYORI 7, passes without any combo
                        ' check.
                        Case 0
                        Case Else
                            ' Any other tens value rejects the mark. Editing is ended so the
                            ' forced False value is taken by the grid, then editing resumes before
                            ' the message and the ABORT.
                            Call .EndEdit()
                            gcll.Value = False
                            Call .BeginEdit(True)
                            SysMsg.MessageID = SysMsg.ID.Err_1006
                            SysMsg.MessageItem1 = "主食に出来ない食品又は料理です。"
                            SysMsg.MessageItem2 = Me.Text
                            Call SysMsg.MessageDsp()
                            Return Returns.ABORT
                    End Select
                End Using
            End If
        End With
        Return Returns.STS_Cont
    End Function

    ''' <summary>
    ''' 調理形態　入力チェック
    ''' </summary>
    ''' <param name="intRIndex">処理対象行</param>
    ''' <param name="blnIsMessage">メッセージ表示　＝　Ｔｒｕｅ</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' 食品を除く全てのデータタイプでメンテ可、readonlyをコントロールする
    ''' </remarks>
    Private Function Fnc_CHK_G調理形態(ByVal intRIndex As Integer, ByVal blnIsMessage As Boolean) As Returns
        With gmrGrid1_料理食品一覧
            Dim gcll As GrapeCity.Win.MultiRow.Cell = CType(.Rows(intRIndex), GrapeCity.Win.MultiRow.Section)("gcn調理形態")
            ' Unlike the code check, this check is skipped for a ReadOnly cell rather than a
            ' hidden one.
            If gcll.ReadOnly = True Then Return Returns.STS_Cont

            Dim newValue As Integer = ObjToInt(gcll.Value)
            Dim oldValue As Integer = ObjToInt(gcll.Style.Tag)

            If newValue = oldValue Then Return Returns.STS_Cont

            Using dt As DataTable = CType(.DataSource, DataTable)
                Dim dr As DataRow = dt.Rows(intRIndex)
                ' Only food rows are looked up and written; for any other row type the new value
                ' is accepted straight into the Tag.
                If ObjToInt(dr("KONRSKBN")) = Enm料理区分.食品 Then
                    Try
                        dr.BeginEdit()
                        ' The Tag is set to -9 before the lookup and replaced with newValue only
                        ' at the end, so an STS_Err or ABORT return leaves -9 and the next call
                        ' runs the check again.
                        gcll.Style.Tag = -9
                        Select Case True
                            Case True
                                Using MCFDHOUKOK As New ItsCustom.Master
                                    Using ENTFDHOUKOK As New ItsEntity.FDHOUKOK
                                        ' The entered value is looked up in category 4 of
                                        ' FDHOUKOK; a hit needs no change to the row.
                                        Select Case MCFDHOUKOK.GetFDHOUKOK(4, newValue, ENTFDHOUKOK)
                                            Case Returns.STS_Cont
                                            Case Returns.STS_NotFound
                                                Call GrapeCity.Win.MultiRow.EditingActions.EndEdit.Execute(gmrGrid1_料理食品一覧)
                                                Try
                                                    Dim Rtn As ItsAppBase.SysConst.Returns_Search = SysConst.Returns_Search.STS_NotFound
                                                    Using MSEARCH As New ItsSearch.Search
                                                        ' The search lists category 4 entries; on STS_OK the
                                                        ' chosen HOUCODE becomes both KONCYORI and the value
                                                        ' later stored in the Tag.
                                                        Rtn = MSEARCH.search報告書区分一覧(4, ENTFDHOUKOK)
                                                    End Using

                                                    If Rtn = SysConst.Returns_Search.STS_OK Then
                                                        newValue = ENTFDHOUKOK.HOUCODE
                                                        dr("KONCYORI") = ENTFDHOUKOK.HOUCODE
                                                        ' The GoTo jumps to the label just inside the outer
                                                        ' Try, past the Case Else. Both Finally blocks still
                                                        ' run.
                                                        GoTo END_SEARCH
                                                    Else
                                                        Return Returns.STS_Err
                                                    End If
                                                Finally
                                                    Call GrapeCity.Win.MultiRow.EditingActions.BeginEdit.Execute(gmrGrid1_料理食品一覧)
                                                End Try
                                            Case Else
                                                Return Returns.ABORT
                                        End Select
                                    End Using
                                End Using
                        End Select

END_SEARCH:
                    Finally
                        dr.EndEdit()
                    End Try

                    ' A new cooking form can move KONCYORI into another tens group, so the staple
                    ' mark is checked again; its result is not used.
                    Call Fnc_CHK_G主食マーク(intRIndex)

                End If
            End Using

            gcll.Style.Tag = newValue
        End With
        Return Returns.STS_Cont
    End Function

    ''' <summary>
    ''' 個数　入力チェック
    ''' </summary>
    ''' <param name="strCName">処理対象列名</param>
    ''' <param name="intRIndex">処理対象行</param>
    ''' <param name="blnIsMessage">メッセージ表示　＝　Ｔｒｕｅ</param>
    ''' <returns></returns>
    Private Function Fnc_CHK_G個数(ByVal strCName As String, ByVal intRIndex As Integer, ByVal blnIsMessage As Boolean) As Returns
        With gmrGrid1_料理食品一覧
            Dim gcll As GrapeCity.Win.MultiRow.Cell = CType(.Rows(intRIndex), GrapeCity.Win.MultiRow.Section)(strCName)
            ' The trailing character of the column name, read through StrRightB, is the group
            ' number. For example, gcn個数3 gives 3, which selects TANI3, KONKOSU3 and gcn使用量3 of
            ' the same group.
            Dim intIdx As Integer = ObjToInt(StrRightB(strCName, 1))
            Dim V2 As String = intIdx.ToString("0")

            Dim newValue As Decimal = ObjToDec(gcll.Value)
            Dim oldValue As Decimal = ObjToDec(gcll.Style.Tag)

            If newValue = oldValue Then Return Returns.STS_Cont

            Using dt As DataTable = CType(.DataSource, DataTable)
                Dim dr As DataRow = dt.Rows(intRIndex)
                Dim strColName As String
                Try
                    dr.BeginEdit()
                    ' The unit text is cleared and the Tag zeroed before any lookup, so a rejected
                    ' count leaves no stale unit and is checked again next time.
                    dr("TANI" & V2) = String.Empty
                    gcll.Style.Tag = 0D

                    If newValue <> 0 Then
                        strColName = "gcn使用量" & V2
                        ' Zeroing the Tag of the amount cell in the same group makes the amount
                        ' check below treat that amount as changed, unless the amount itself is 0.
                        CType(.Rows(intRIndex), GrapeCity.Win.MultiRow.Section)(strColName).Style.Tag = 0D

                        '個数入力入力チェック
                        Using MCADDDFL As New ItsCustom.Master
                            ' Only the fractional part of the count is validated, so 2.5 gives 0.5
                            ' and -1.25 gives 0.25; that fraction must exist in App個数. Whole
                            ' counts skip this lookup.
                            Dim DecAmari As Decimal = Math.Abs(newValue - Math.Truncate(newValue))

                            If DecAmari <> 0 Then
                                Using ENTAPPKOS As New ItsEntity.App個数
                                    Select Case MCADDDFL.GetApp個数(DecAmari, ENTAPPKOS)
                                        Case Returns.STS_Cont
                                        Case Returns.STS_NotFound
                                            If blnIsMessage = True Then
                                                Call .Focus()
                                                .CurrentCell = gcll
                                                SysMsg.MessageID = SysMsg.ID.WAR_2002
                                                SysMsg.MessageItem1 = "個数"
                                                SysMsg.MessageItem2 = Me.Text
                                                Call SysMsg.MessageDsp()
                                            End If
                                            ' An unknown fraction and a lookup error both abort.
                                            ' The message appears only when blnIsMessage is True,
                                            ' so recursive calls stay silent.
                                            Return Returns.ABORT
                                        Case Else
                                            Return Returns.ABORT
                                    End Select
                                End Using
                            End If

                            Select Case True
                                Case True
                                    Dim strNewValue As String = ObjToStr(dr("KONSCD"))
                                    Using ENTFDKIKKFL As New ItsEntity.FDKIKKFL
                                        ' The row's KONSCD must have an FDKIKKFL entry. On a hit,
                                        ' the amount in the same group is revalidated with
                                        ' messages off so its unit and totals follow the new
                                        ' count.
                                        Select Case MCADDDFL.GetFDKIKKFL(strNewValue, ENTFDKIKKFL)
                                            Case Returns.STS_Cont
                                                Call Fnc_CHK_G使用量(strColName, intRIndex, False)
                                            Case Returns.STS_NotFound
                                                ' With no spec entry, the count cell is reset to 0
                                                ' and STS_Rtn is returned, skipping the base-column
                                                ' copy below.
                                                gcll.Value = 0
                                                If blnIsMessage = True Then
                                                    Call .Focus()
                                                    .CurrentCell = gcll
                                                    SysMsg.MessageID = SysMsg.ID.Err_5901
                                                    SysMsg.MessageItem1 = "食品規格未登録"
                                                    SysMsg.MessageItem2 = Me.Text
                                                    Call SysMsg.MessageDsp()
                                                End If
                                                Return Returns.STS_Rtn
                                            Case Else
                                                Return Returns.ABORT
                                        End Select
                                    End Using
                            End Select
                        End Using
                    End If

                    ' When this is the base column, the count is copied into each other group
                    ' whose Pobj対象 rate is non-zero, and each copy is rechecked silently. Array
                    ' index 0–3 maps to columns 1–4. The copies are not the base column, so they
                    ' do not recurse further.
                    If intIdx = Pint基準列 Then
                        For WIndex As Integer = 0 To 3
                            If Pobj対象(WIndex).dec掛率 <> 0 Then
                                If WIndex + 1 <> intIdx Then
                                    Dim WKOS As String = (WIndex + 1).ToString("0")
                                    dr("KONKOSU" & WKOS) = newValue
                                    Call Fnc_CHK_G個数("gcn個数" & WKOS, intRIndex, False)
                                End If
                            End If
                        Next
                    End If

                Finally
                    ' This runs on each exit, committing the row and recomputing the menu even
                    ' when the count was rejected.
                    dr.EndEdit()
                    Call Fnc_DB_Get献立再計算()
                End Try
            End Using

            ' Only a fully accepted count reaches this line and becomes the Tag value.
            gcll.Style.Tag = newValue
        End With

        Return Returns.STS_Cont
    End Function

    ''' <summary>
    ''' 使用量　入力チェック
    ''' </summary>
    ''' <param name="strCName">処理対象列名</param>
    ''' <param name="intRIndex">処理対象行</param>
    ''' <returns></returns>
    Private Function Fnc_CHK_G使用量(ByVal strCName As String, ByVal intRIndex As Integer, ByVal blnIsMessage As Boolean) As Returns
        With gmrGrid1_料理食品一覧
            Dim gcll As GrapeCity.Win.MultiRow.Cell = CType(.Rows(intRIndex), GrapeCity.Win.MultiRow.Section)(strCName)
            Dim Fint_Idx As Integer = ObjToInt(StrRightB(strCName, 1))
            Dim Wstr2 As String = Fint_Idx.ToString("0")
            Dim WDec使用量 As Decimal = ObjToDec(gcll.Value)
            Dim WDecOld使用量 As Decimal = ObjToDec(gcll.Style.Tag)

            ' This uses the same Tag gate as the count check; Fnc_CHK_G個数 zeroes this Tag
            ' beforehand to force a full pass.
            If WDec使用量 = WDecOld使用量 Then Return Returns.STS_Cont

            Using dt As DataTable = CType(.DataSource, DataTable)
                Dim dr As DataRow = dt.Rows(intRIndex)
                Try
                    dr.BeginEdit()
                    dr("TANI" & Wstr2) = String.Empty
                    gcll.Style.Tag = 0D

                    ' With no count in this group, the amount is accepted as is and the spec check
                    ' is skipped. Exit Try still runs the Finally and then falls through to the
                    ' Tag assignment.
                    If ObjToDec(dr("KONKOSU" & Wstr2)) = 0 Then
                        If Fint_Idx = Pint基準列 Then
                            For WIndex As Integer = 0 To 3
                                Dim WKOS As Integer = WIndex + 1
                                Dim WKOS2 As String = WKOS.ToString("0")
                                If Pobj対象(WIndex).dec掛率 <> 0 Then
                                    If WIndex + 1 <> Fint_Idx Then
                                        ' Without a count, the base amount is scaled by each other
                                        ' group's rate, passed to NumRound with 2, and capped at
                                        ' 9999.99; WKOS is reused to hold that 2. For example,
                                        ' 8000 at rate 1.5 gives 12000, which is stored as
                                        ' 9999.99.
                                        Dim WV As Decimal = WDec使用量 * Pobj対象(WIndex).dec掛率
                                        WKOS = 2
                                        Dim WDec量 As Decimal = NumRound(WV, WKOS)
                                        If WDec量 > 9999.99D Then
                                            dr("KONGSUU" & WKOS2) = 9999.99D
                                        Else
                                            dr("KONGSUU" & WKOS2) = WDec量
                                        End If
                                        ' Each scaled group is rechecked with messages off; it is
                                        ' not the base column, so the recursion stops there.
                                        Call Fnc_CHK_G使用量("gcn使用量" & WKOS2, intRIndex, False)
                                    End If

                                End If
                            Next
                        End If
                        Exit Try
                    End If

                    '規格情報有
                    If Fnc_CHK_G使用量_規格情報(strCName, intRIndex, blnIsMessage) <> Returns.STS_Cont Then
                        ' A failed spec check aborts before the Tag is set, while the Finally
                        ' still commits and recomputes.
                        Return Returns.ABORT
                    End If

                    If Fint_Idx = Pint基準列 Then
                        For WIndex As Integer = 0 To 3
                            Dim WKOS As Integer = WIndex + 1
                            Dim WKOS2 As String = WKOS.ToString("0")
                            If Pobj対象(WIndex).dec掛率 <> 0 Then
                                If WIndex + 1 <> Fint_Idx Then
                                    ' With a count present, the amount is copied unchanged rather
                                    ' than scaled by the rate, and each copy goes through its own
                                    ' group's spec check.
                                    dr("KONGSUU" & WKOS2) = WDec使用量
                                    Call Fnc_CHK_G使用量("gcn使用量" & WKOS2, intRIndex, False)
                                End If
                            End If
                        Next
                    End If

                Finally
                    dr.EndEdit()
                    ' After the commit, a parent dish row, if there is one, is refreshed by
                    ' Sub_SET_G料理使用量; a result of -1 means no parent. The menu recalculation
                    ' follows.
                    Dim WIndex As Integer = Fnc_Get_G親料理Index(intRIndex)
                    If WIndex > -1 Then
                        Call Sub_SET_G料理使用量(WIndex)
                    End If
                    Call Fnc_DB_Get献立再計算()
                End Try
            End Using
            ' A successful check and the zero-count path both reach this line and store the
            ' amount.
            gcll.Style.Tag = WDec使用量
        End With
        Return Returns.STS_Cont
    End Function


    ''' <summary>
    ''' 規格情報を使った　使用量　入力チェック
    ''' </summary>
    ''' <param name="strCName">処理対象列名</param>
    ''' <param name="intRIndex">処理対象行</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' 呼び出し条件：規格情報ファイルに対象データがヒットしている
    ''' </remarks>
    Private Function Fnc_CHK_G使用量_規格情報(ByVal strCName As String, ByVal intRIndex As Integer, ByVal blnIsMessage As Boolean) As Returns
        With gmrGrid1_料理食品一覧
            Dim gcll As GrapeCity.Win.MultiRow.Cell = CType(.Rows(intRIndex), GrapeCity.Win.MultiRow.Section)(strCName)
            Dim Fint_Idx As Integer = ObjToInt(StrRightB(strCName, 1))
            Dim Wstr2 As String = Fint_Idx.ToString("0")
            ' This check has no Tag gate, so it runs its lookups on every call.
            Dim WDec使用量 As Decimal = ObjToDec(gcll.Value)

            Using dt As DataTable = CType(.DataSource, DataTable)
                Dim dr As DataRow = dt.Rows(intRIndex)
                Dim strKONSCD As String = ObjToStr(dr("KONSCD"))
                Dim decKOSU As Decimal = ObjToDec(dr("KONKOSU" & Wstr2))
                Dim decGRAM As Decimal

                Using MCADDDFL As New ItsCustom.Master
                    decGRAM = 0
                    ' The spec is looked up with the food code and the per-piece amount: the
                    ' amount divided by the count through NumRound with 7, so 150 over 3 pieces
                    ' gives 50. With a zero count or a zero amount, the raw amount is used.
                    If decKOSU <> 0 AndAlso WDec使用量 <> 0 Then
                        decGRAM = NumRound(WDec使用量 / decKOSU, 7)
                    Else
                        decGRAM = WDec使用量
                    End If

                    Using EntFDKIKKFL As New ItsEntity.FDKIKKFL
                        Select Case MCADDDFL.GetFDKIKKFL(strKONSCD, decGRAM, EntFDKIKKFL)
                            Case Returns.STS_Cont
                                Dim intKIKKBN2 As Integer = ObjToInt(EntFDKIKKFL.KIKCTL)
                                ' When KIKCTL is 0, the food's FODKSDSP from FDFODMST is used
                                ' instead; a food missing from FDFODMST keeps 0.
                                If intKIKKBN2 = 0 Then
                                    '規格が空白の場合は献立変換を適用
                                    Using ENTFDFODMST As New ItsEntity.FDFODMST
                                        Select Case MCADDDFL.GetFDFODMST(strKONSCD, ENTFDFODMST)
                                            Case Returns.STS_Cont
                                                intKIKKBN2 = ENTFDFODMST.FODKSDSP
                                            Case Returns.STS_NotFound
                                                'Do nothing
                                            Case Else
                                                Return Returns.ABORT
                                        End Select
                                    End Using
                                End If

                                Using EntFDHOUKOK As New ItsEntity.FDHOUKOK
                                    ' The chosen value is looked up in category 7 of FDHOUKOK to
                                    ' get the unit name for TANI. KONKIKAK is set only while it is
                                    ' still 0, so the first group to resolve decides it.
                                    Select Case MCADDDFL.GetFDHOUKOK(7, intKIKKBN2, EntFDHOUKOK)
                                        Case Returns.STS_Cont
                                            If ObjToInt(dr("KONKIKAK")) = 0 Then
                                                dr("KONKIKAK") = intKIKKBN2
                                            End If
                                            dr("TANI" & Wstr2) = EntFDHOUKOK.HOUNAME
                                        ' A missing unit name is not an error; TANI stays as the
                                        ' caller cleared it.
                                        Case Returns.STS_NotFound
                                        Case Else
                                            Return Returns.ABORT
                                    End Select
                                End Using

                            Case Returns.STS_NotFound

                                ' No spec for this per-piece amount aborts, with a message only
                                ' when blnIsMessage is True.
                                If blnIsMessage = True Then
                                    Call .Focus()
                                    .CurrentCell = gcll
                                    SysMsg.MessageID = SysMsg.ID.Err_5904
                                    SysMsg.MessageItem1 = "規格情報ファイルにデータ"
                                    SysMsg.MessageItem2 = Me.Text
                                    Call SysMsg.MessageDsp()
                                End If
                                Return Returns.ABORT
                            Case Else
                                Return Returns.ABORT
                        End Select
                    End Using
                End Using
            End Using
        End With
        Return Returns.STS_Cont
    End Function

    ''' <summary>
    ''' 終売区分　存在チェック
    ''' </summary>
    ''' <param name="intRIndex">処理対象行</param>
    ''' <returns></returns>
    Private Function Fnc_CHK_終売区分(ByVal intRIndex As Integer) As Returns
        ' The row's bound values are read through its DataRowView rather than from the grid cells.
        Dim drv As DataRowView = CType(gmrGrid1_料理食品一覧.Rows(intRIndex).DataBoundItem, DataRowView)
        Dim Wstr_Msg As String = String.Empty
        Dim Wstr食品コード As String = ObjToStr(drv("KONSCD"))
        Dim Wstr食品略名 As String = String.Empty

        Using MCADDDFL As New ItsCustom.Master
            'ファイル検索
            Using ENTFDFODMST As New ItsEntity.FDFODMST
                Select Case MCADDDFL.GetFDFODMST(Wstr食品コード, ENTFDFODMST)
                    Case Returns.STS_Cont
                        ' When FODYOBIS2 is 1, the message uses FODRAKNM, or FODNAME when that is
                        ' empty. It is written through ErrorDataEntry rather than shown to the
                        ' user.
                        If ENTFDFODMST.FODYOBIS2 = 1 Then
                            If ENTFDFODMST.FODRAKNM <> String.Empty Then
                                Wstr食品略名 = ENTFDFODMST.FODRAKNM
                            Else
                                Wstr食品略名 = ENTFDFODMST.FODNAME
                            End If
                            Wstr_Msg = "終売区分のある食品(コード：" & Wstr食品コード &
                                       " 略名：" & Wstr食品略名 & ")が含まれています。"
                            Call MCADDDFL.ErrorDataEntry(0, Me.Text, Date.Now, Wstr_Msg)
                        End If
                    ' An unknown food is not reported here, and the spec checks below still run.
                    Case Returns.STS_NotFound
                    Case Else
                        Return Returns.ABORT
                End Select
            End Using

            ' Groups 1–4 are checked in turn. Each group with both values non-zero is looked up by
            ' per-piece amount, so 300 over 2 gives 150.
            For WIndex As Integer = 1 To 4
                Dim WKOS As String = WIndex.ToString("0")

                Dim WDecKOSU As Decimal = ObjToDec(drv("KONKOSU" & WKOS))
                Dim WDecGSUU As Decimal = ObjToDec(drv("KONGSUU" & WKOS))

                ' Only groups with both a count and an amount are checked. The amount is divided
                ' by the count.
                If WDecKOSU <> 0 And WDecGSUU <> 0 Then
                    Dim WDecGRAM As Decimal = 0

                    If WDecKOSU <> 0 AndAlso WDecGSUU <> 0 Then
                        WDecGRAM = NumRound(WDecGSUU / WDecKOSU, 7)
                    Else
                        WDecGRAM = WDecGSUU
                    End If

                    Using WFDKIKKFL As New ItsEntity.FDKIKKFL
                        Select Case MCADDDFL.GetFDKIKKFL(Wstr食品コード, WDecGRAM, WFDKIKKFL)
                            Case Returns.STS_Cont
                                ' A KIKKBN1 of "1" gets a log entry. Several entries can be
                                ' written in one call, and Wstr_Msg keeps the last one.
                                If WFDKIKKFL.KIKKBN1 = "1" Then
                                    Wstr_Msg = "終売区分のある食品規格(食品コード：" & Wstr食品コード &
                                               " 一個あたり容量：" & WDecGRAM.ToString & ")が含まれています。"
                                    Call MCADDDFL.ErrorDataEntry(0, Me.Text, Date.Now, Wstr_Msg)
                                Else
                                    'Do nothing
                                End If
                            Case Returns.STS_NotFound
                                ' A missing spec stops the whole check: that group's amount cell
                                ' is focused and ABORT is returned, so later groups are not
                                ' examined.
                                Call gmrGrid1_料理食品一覧.Focus()
                                gmrGrid1_料理食品一覧.CurrentCell = gmrGrid1_料理食品一覧(intRIndex, "gcn使用量" & WKOS)
                                SysMsg.MessageID = SysMsg.ID.Err_5904
                                SysMsg.MessageItem1 = "規格情報ファイルにデータ"
                                SysMsg.MessageItem2 = Me.Text
                                Call SysMsg.MessageDsp()
                                Return Returns.ABORT
                            Case Else
                                Return Returns.ABORT
                        End Select
                    End Using
                End If
            Next
        End Using

        ' STS_Rtn reports that at least one log entry was written; nothing about it is shown to
        ' the user here.
        If Wstr_Msg <> String.Empty Then
            Return Returns.STS_Rtn
        End If

        Return Returns.STS_Cont
    End Function

#End Region
End Class
