' Handles a menu composition screen: it validates the header and the dish/food grid, saves the
' menu, exports a composition sheet, and fills grid rows from nutrient-ordered dish or food
' searches. Sub_ACT_構成プレビュー first calls Fnc_CHK_Body, which runs the header check and then
' Fnc_CHK_Grid, whose per-row checks stop at the first failure after moving focus to the bad cell.
' The grid's last row is never validated, because every row loop ends at RowCount - 2. The checks
' write into the bound DataTable rows and into form-level state such as Pobjヘッダー.int主食カウンタ and
' FLG_New料理, which later steps read. Option Compare Text makes the string comparisons here
' case-insensitive, including the Select Case on combo text.
Option Compare Text

Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports ItsControls
Imports ItsControls.ControlSettings
Imports ItsCustom
Imports ItsEntity
Imports ItsSearch
Imports GrapeCity.Win.MultiRow

Partial Public Class SKYD020_MainF0
    Inherits System.Windows.Forms.Form

#Region "定数定義"
    '------献立メニューの1食料理品用-----
#End Region

#Region "変数定義"
#End Region

#Region "ｼｽﾃﾑ定数定義"
    ''' <summary>
    ''' Runs three stages in order: validation, then the save, then the export. A failure in
    ''' validation or the save exits before anything is exported. Once the export stage has been
    ''' reached, focus always returns to the first menu name field and its text is selected.
    ''' </summary>
    Private Sub Sub_ACT_構成プレビュー()
        '入力データチェック（詳細）
        If Fnc_CHK_Body() <> Returns.RetOK Then
            ' The checks shown here display their own message and move focus before they fail. A
            ' grid with no data rows fails without any message.
            Exit Sub
        End If

        '------------------------------------------------------
        '献立メニューデータを更新(ログレコード＆未登録品も）
        '------------------------------------------------------
        Dim retRtn As Returns
        retRtn = Fnc_DB_Set献立情報()
        If retRtn <> Returns.RetOK Then
            ' Any non-OK save result aborts. In edit mode message 2009 is shown; otherwise 2008 is
            ' shown, which the comment below treats as a duplicate registration.
            If Penm処理区分 = Enm処理区分.修正 Then
                '修正の場合、リターンが０以外はエラーストップ
                SysMsg.MessageID = 2009
                SysMsg.MessageDsp()
            Else
                '登録の場合、リターンが０以外は２重登録
                SysMsg.MessageID = 2008
                SysMsg.MessageDsp()
            End If

            Exit Sub
        End If

        '------------------------------------------------------
        '献立構成票（家庭栄養）印刷処理
        '------------------------------------------------------
        ' 配合内訳も印刷しますか
        Dim intSIHA As Integer = _Enm_KeySel.no
        Dim intCode献立 As Integer = SysValope.ObjToInt(gcnH献立コード.Value)
        SysMsg.MessageID = 4902
        SysMsg.MessageItem1 = "配合内訳も印刷"
        SysMsg.MessageItem2 = Me.Text
        If SysMsg.MessageDsp() = System.Windows.Forms.DialogResult.Yes Then
            intSIHA = _Enm_KeySel.Yes
        End If

        ' Both tables are disposed when the block ends, whichever branch runs.
        Using dptOutput As New DataTable, dptSMTHD As New DataTable
            retRtn = Fnc_DB_Get献立登録表(dptOutput, intSIHA)
            Select Case retRtn
                Case Returns.RetOK
                    ' A missing standard-value table (RetNG_NOTFOUND) is tolerated, and the export
                    ' proceeds with an empty dptSMTHD. Any other failure shows 2013 and skips the
                    ' export.
                    retRtn = Fnc_DB_GetFDKIJUN(dptSMTHD)
                    If retRtn <> Returns.RetOK AndAlso retRtn <> Returns.RetNG_NOTFOUND Then
                        '異常が発生しました	[%1]
                        SysMsg.MessageID = 2013
                        SysMsg.MessageItem1 = "基準値データの読込"
                        SysMsg.MessageDsp()
                    Else
                        Using objHoukoku As New Com01_EC0
                            Dim retExport As Returns = objHoukoku.Export(dptOutput, dptSMTHD)
                            ' A failed export shows no message here, and the flow still goes on to
                            ' refocus the name field.
                            If retExport <> Returns.RetOK Then
                                'ｶｽﾀﾑ帳票(Excel)実行時に異常が発生しました。	[%1]
                            End If
                        End Using
                    End If
                ' The output query found no rows, so message 1903 is shown with the form title.
                Case Returns.RetNG_NOTFOUND
                    'データが存在しません。	[%1]
                    SysMsg.MessageID = 1903
                    SysMsg.MessageItem2 = Me.Text
                    SysMsg.MessageDsp()
                Case Else
                    '異常が発生しました	[%1]
                    SysMsg.MessageID = 2013
                    SysMsg.MessageItem1 = "出力データの読込"
                    SysMsg.MessageDsp()
            End Select
        End Using

        '献立名をフォーカスセット
        gctB1献立名称1.Focus()
        '選択
        SelectText(Me)
    End Sub

    ''' <summary>
    ''' 栄養素順食品順検索ボタン押下処理（詳細部コンボ用）
    ''' </summary>
    Private Sub Sub_ACT_栄養素順食品リスト(ByVal sender As Object)
        Dim intSortSQL As Integer
        ' Each nutrient button maps to a fixed sort key for the search; for example, iron gives
        ' 12. The two protein buttons give 4 and 3, and the two fiber buttons give 21 and 22. A
        ' sender not listed leaves the key at 0.
        If sender Is gcbB3エネルギー Then
            intSortSQL = 1
        ElseIf sender Is gcbB3蛋白1 Then
            intSortSQL = 4
        ElseIf sender Is gcbB3蛋白2 Then
            intSortSQL = 3
        ElseIf sender Is gcbB3脂質 Then
            intSortSQL = 5
        ElseIf sender Is gcbB3カルシウム Then
            intSortSQL = 10
        ElseIf sender Is gcbB3マグネシウム Then
            intSortSQL = 25
        ElseIf sender Is gcbB3鉄 Then
            intSortSQL = 12
        ElseIf sender Is gcbB3亜鉛 Then
            intSortSQL = 26
        ElseIf sender Is gcbB3レチノール当量 Then
            intSortSQL = 16
        ElseIf sender Is gcbB3ビタミンB1 Then
            intSortSQL = 17
        ElseIf sender Is gcbB3ビタミンB2 Then
            intSortSQL = 18
        ElseIf sender Is gcbB3ビタミンC Then
            intSortSQL = 19
        ElseIf sender Is gcbB3塩分 Then
            intSortSQL = 20
        ElseIf sender Is gcbB3繊維1 Then
            intSortSQL = 21
        ElseIf sender Is gcbB3繊維2 Then
            intSortSQL = 22
        End If
        Dim SrchName As String
        ' The search title is the button caption. The fiber buttons prefix "食物", so a caption C
        ' becomes "食物C".
        If sender Is gcbB3繊維1 Or sender Is gcbB3繊維2 Then
            SrchName = "食物" & CType(sender, GrapeCity.Win.Buttons.GcButton).Text
        Else
            SrchName = CType(sender, GrapeCity.Win.Buttons.GcButton).Text
        End If

        gmrGrid1_料理食品一覧.Focus()

        Dim RtnData As Returns_Search = Returns_Search.RtnOK
        Dim intRIndex As Integer = gmrGrid1_料理食品一覧.CurrentCellPosition.RowIndex
        ' The row's KONRSKBN chooses between the dish search and the food search. Every other
        ' kind, including food-in-dish rows, takes the food branch.
        Dim dpvRecord As DataRowView = gmrGrid1_料理食品一覧.CurrentRow.DataBoundItem
        If SysValope.ObjToInt(dpvRecord.Item("KONRSKBN")) = CInt(Enm料理区分.料理) Then
            ' 料理マスタの選択
            '----------------------------
            ' 検索処理の呼び出し
            '----------------------------
            Dim intRYOCODE As Integer = SysValope.ObjToInt(gmrGrid1_料理食品一覧(intRIndex, "gcn料理コード").Value)
            Dim intSrchRYORCODE As Integer
            Using TcSearch As New Search
                '料理マスタ検索
                RtnData = TcSearch.search栄養素順料理リスト(intRYOCODE, Pint対象フラグ + 1, intSortSQL, SrchName, Pint栄養価表示方法, intSrchRYORCODE)
            End Using
            ' 取得データの表示設定
            If RtnData = Returns_Search.RtnOK Then
                '選択した料理を表示
                gmrGrid1_料理食品一覧.CurrentCell.Value = intSrchRYORCODE

                ' The chosen code is validated with messages. When that check marked the code as a
                ' new dish (FLG_New料理), the dish multiplier is enabled and focused and the other
                ' body controls are disabled; otherwise focus moves to the next cell.
                If Fnc_CHK_G料理コード(intRIndex, True) = Returns.RetOK Then
                    If FLG_New料理 Then
                        gcnB料理掛率.Enabled = True
                        gcnB料理掛率.Focus()
                        Call Sub_SET_BodyCntEnabeld(False)
                    Else
                        SelectionActions.MoveToNextCell.Execute(gmrGrid1_料理食品一覧)
                    End If
                End If
            End If
        Else
            ' 食品マスタの選択
            '----------------------------
            '検索データ取得
            '----------------------------
            Dim strSCODE As String = SysValope.ObjToStr(gmrGrid1_料理食品一覧(intRIndex, "gct食品コード").Value)
            Dim strKoti食品コード As String = String.Empty
            Using TcSearch As New Search
                ' The food search starts from the row's current food code and returns the chosen
                ' code in strKoti食品コード.
                RtnData = TcSearch.search栄養素順食品リスト(strSCODE, intSortSQL, SrchName, Pint栄養価表示方法, strKoti食品コード)
            End Using
            ' 取得データの表示設定
            If RtnData = Returns_Search.RtnOK Then
                '食品マスタ読込
                '選択した食品を表示
                gmrGrid1_料理食品一覧.CurrentCell.Value = strKoti食品コード
                ' After validation, plain food rows jump to the staple mark column and other rows
                ' to the direct-delivery column. KONRSKBN is read again from the same row view
                ' after the check.
                If Fnc_CHK_G食品コード(intRIndex, True) = Returns.RetOK Then
                    '個数のフォーカスセットへ
                    If SysValope.ObjToInt(dpvRecord.Item("KONRSKBN")) = CInt(Enm料理区分.食品) Then
                        gmrGrid1_料理食品一覧.CurrentCellPosition = New CellPosition(intRIndex, "chk主食マーク")
                    Else
                        gmrGrid1_料理食品一覧.CurrentCellPosition = New CellPosition(intRIndex, "chk直送区分")
                    End If
                End If
            End If
        End If
    End Sub
#End Region

#Region "内部関数"
    ''' <summary>
    ''' Requires at least one row besides the grid's last row; for example, RowCount 1 fails. It
    ''' then checks the header and then the grid.
    ''' </summary>
    Private Function Fnc_CHK_Body() As Returns
        If gmrGrid1_料理食品一覧.RowCount <= 1 Then
            Return Returns.RetError
        End If

        ' ヘッダーチェック
        If Fnc_CHK_Body1() <> Returns.RetOK Then
            Return Returns.RetError
        End If
        ' グリッドデータチェック
        If Fnc_CHK_Grid() <> Returns.RetOK Then
            Return Returns.RetError
        End If

        Return Returns.RetOK
    End Function
#End Region

#Region "非ｼｽﾃﾑ関数"

#Region "ヘッダーチェック"
    ''' <summary>
    ''' ヘッダーチェック 
    ''' </summary>
    ''' <returns> 0 : 正常．-1 ：異常</returns>
    Private Function Fnc_CHK_Body1() As Returns
        ' Only one pair of header name fields is written per call, the hiragana pair or the
        ' regular pair, depending on FLG_ひらがな表示.
        If FLG_ひらがな表示 Then
            Pobjヘッダー.strひらがな献立名1 = gctB1献立名称1.Text()
            Pobjヘッダー.strひらがな献立名2 = gctB1献立名称2.Text()
        Else
            Pobjヘッダー.str献立名称1 = gctB1献立名称1.Text()
            Pobjヘッダー.str献立名称2 = gctB1献立名称2.Text()
        End If

        If Fnc_CHK_B1献立分類コード(True) <> Returns.RetOK Then
            Return Returns.RetError
        End If

        Return Returns.RetOK
    End Function

    ''' <summary>
    ''' 献立分類コードチェック
    ''' </summary>
    ''' <param name="blnIsMessage">ブール値</param>
    Private Function Fnc_CHK_B1献立分類コード(ByVal blnIsMessage As Boolean) As Returns
        ' A category code of 0 means no category and passes. The name label is cleared first, so a
        ' stale name never remains. An unknown code shows question marks in the label and returns
        ' RetError, with a message only when blnIsMessage is set.
        Dim intKonTBNRCD As Integer = SysValope.ObjToInt(gcnB1献立分類コード.Value)

        gcfB1献立分類名.Text = String.Empty
        If intKonTBNRCD <> 0 Then
            Using tcMAster As New Master
                Using objFDHOUKOK As New FDHOUKOK
                    If tcMAster.GetFDHOUKOK(Enm報告書種類区分.献立分類, intKonTBNRCD, objFDHOUKOK) = Returns.RetOK Then
                        gcfB1献立分類名.Text = objFDHOUKOK.HOUNAME
                    Else
                        gcfB1献立分類名.Text = "？？？？？？"
                        If blnIsMessage Then
                            'エラーメッセージ
                            gcnB1献立分類コード.Focus()
                            SysMsg.MessageID = 1002
                            SysMsg.MessageItem1 = "未登録の献立分類コードです。" + SysConst.Chars.CrLf + "再入力してください。"
                            SysMsg.MessageItem2 = Me.Text
                            SysMsg.MessageDsp()
                        End If
                        Return Returns.RetError
                    End If
                End Using
            End Using
        End If

        Return Returns.RetOK
    End Function
#End Region

#Region "グリッドデータチェック"
    ''' <summary>
    ''' グリッドデータチェック 
    ''' </summary>
    ''' <returns> 0 : 正常．-1 ：異常</returns>
    Private Function Fnc_CHK_Grid() As Returns
        ' CommitEdit pushes any in-progress cell edit into its value, so the checks below read the
        ' latest input.
        gmrGrid1_料理食品一覧.CommitEdit()

        Dim intRIndex As Integer
        ' Per-row checks run in a fixed order: kind, name, hiragana name, codes, cooking form,
        ' then quantities. The first failure returns RetError.
        For intRIndex = 0 To gmrGrid1_料理食品一覧.RowCount - 2
            With gmrGrid1_料理食品一覧.Rows(intRIndex)
                ' 料理区分コード
                If Fnc_CHK_G料理区分名コンボ(intRIndex, True) <> Returns.RetOK Then
                    Return Returns.RetError
                End If
                ' 料理名
                If Fnc_CHK_G料理名(intRIndex) <> Returns.RetOK Then
                    Return Returns.RetError
                End If
                ' ひらがな料理名
                If Fnc_CHK_Gひらがな料理名(intRIndex) <> Returns.RetOK Then
                    Return Returns.RetError
                End If
                ' 料理コード
                Dim celCheck As Cell = .Cells("gcn料理コード")
                ' Code cells are checked only when visible. A visible dish code of 0, or a visible
                ' empty food code, fails with message 1002.
                If celCheck.Visible = True AndAlso SysValope.ObjToInt(celCheck.Value) = 0 Then
                    'コード未入力
                    gmrGrid1_料理食品一覧.Focus()
                    gmrGrid1_料理食品一覧.CurrentCell = celCheck
                    SysMsg.MessageID = 1002
                    SysMsg.MessageItem1 = "コードが未入力です。"
                    SysMsg.MessageItem2 = Me.Text
                    SysMsg.MessageDsp()
                    Return Returns.RetError
                End If
                ' 食品コード
                celCheck = .Cells("gct食品コード")
                If celCheck.Visible = True AndAlso SysValope.ObjToStr(celCheck.Value) = String.Empty Then
                    'コード未入力
                    gmrGrid1_料理食品一覧.Focus()
                    gmrGrid1_料理食品一覧.CurrentCell = celCheck
                    SysMsg.MessageID = 1002
                    SysMsg.MessageItem1 = "コードが未入力です。"
                    SysMsg.MessageItem2 = Me.Text
                    SysMsg.MessageDsp()
                    Return Returns.RetError
                End If
                ' 調理形態名
                celCheck = .Cells("gcn調理形態")
                ' The cooking form is checked only when the cell is editable, and 0 counts as
                ' missing.
                If Not celCheck.ReadOnly AndAlso SysValope.ObjToInt(celCheck.Value) = 0 Then
                    gmrGrid1_料理食品一覧.Focus()
                    gmrGrid1_料理食品一覧.CurrentCell = celCheck
                    SysMsg.MessageID = 1904
                    SysMsg.MessageItem1 = "調理形態コードなしエラー"
                    SysMsg.MessageItem2 = Me.Text
                    SysMsg.MessageDsp()
                    Return Returns.RetError
                End If
                ' 個数、使用量（1から4まで）
                For i As Integer = 1 To 4
                    ' The suffix builds column names gcn個数1 to gcn個数4 and gcn使用量1 to gcn使用量4, and
                    ' each quantity/usage pair is checked in turn.
                    Dim strIsSuffix As String = i.ToString("0")
                    '個数チェック
                    If Fnc_CHK_G個数("gcn個数" & strIsSuffix, intRIndex, True) <> Returns.RetOK Then
                        Return Returns.RetError
                    End If
                    '使用量チェック
                    If Fnc_CHK_G使用量("gcn使用量" & strIsSuffix, intRIndex, True) <> Returns.RetOK Then
                        Return Returns.RetError
                    End If
                Next
            End With
        Next

        ' 主食の確認
        Pobjヘッダー.int主食カウンタ = 0
        For intRIndex = 0 To gmrGrid1_料理食品一覧.RowCount - 2
            With gmrGrid1_料理食品一覧(intRIndex, "chk主食マーク")
                If .Visible = True AndAlso CType(.EditedFormattedValue, Boolean) Then
                    ' .Valueではなく.EditedFormattedValueを使用しないとコンボボックスの型の関係で取得できません
                    Select Case Fnc_CHK_G主食マーク(intRIndex)
                        Case Returns.RetOK
                            Pobjヘッダー.int主食カウンタ = intRIndex + 1
                            Exit For
                        Case Returns.RetWriteNG
                            Return Returns.RetError
                        Case Else
                            Return Returns.RetError
                    End Select
                End If
            End With
        Next intRIndex
        '主食区分が７の場合チェック不要
        If cmb主食区分.Text.Substring(0, 1) <> "7" Then
            If Pobjヘッダー.int主食カウンタ = 0 Then
                ' ヘッダのエラーにしたいので
                gmrGrid1_料理食品一覧.Focus()
                gmrGrid1_料理食品一覧.CurrentCell = gmrGrid1_料理食品一覧(0, "chk主食マーク")
                SysMsg.MessageID = 5901
                SysMsg.MessageItem1 = "主食がありません。確認ください。"
                SysMsg.MessageItem2 = Me.Text
                SysMsg.MessageDsp()
                Return Returns.RetError
            End If
        End If

        '2.終売食品チェック
        Dim isTuiho As Boolean = False
        Dim retcode As Returns
        ' Discontinued-item warnings are gathered across all rows and reported once after the
        ' loop. Any other non-OK result stops with an error.
        For i As Integer = 0 To gmrGrid1_料理食品一覧.RowCount - 2
            retcode = Fnc_CHK_終売区分(i)
            Select Case retcode
                Case Returns.RetOK
                Case Returns.RetWarning
                    isTuiho = True
                Case Else
                    Return Returns.RetError
            End Select
        Next

        ' The warning is shown, but the function still returns RetOK, so the caller carries on
        ' with the save.
        If isTuiho Then
            SysMsg.MessageID = 5901
            SysMsg.MessageItem1 = "終売区分のある食品が含まれています。" & SysConst.Chars.CrLf & "システム管理処理メニューのメッセージ表示画面確認後、" & SysConst.Chars.CrLf & "エラーを修正解決してください。"
            SysMsg.MessageItem2 = Me.Text
            SysMsg.MessageDsp()
        End If

        Return Returns.RetOK
    End Function

    ''' <summary>
    ''' Boodyグリッドの料理区分コンボボックスチェック
    ''' </summary>
    ''' <param name="intRIndex">対象行番号</param>
    ''' <param name="blnCommit">コミットフラグ</param>
    Private Function Fnc_CHK_G料理区分名コンボ(ByVal intRIndex As Integer, ByVal blnCommit As Boolean) As Returns
        ' Hidden combos pass. Otherwise the combo text is validated and, when blnCommit is set,
        ' written as KONRSKBN and KONRSKBNMEI into the DataTable row at the same index as the grid
        ' row.
        With gmrGrid1_料理食品一覧
            Dim celKBN As Cell = .Rows(intRIndex)("cmb料理区分名")
            If Not celKBN.Visible Then
                Return Returns.RetOK
            End If

            Dim strKBN As String
            strKBN = SysValope.ObjToStr(celKBN.Value)
            Using dptMovF0 As DataTable = .DataSource
                Dim drwMovF0 As DataRow = dptMovF0.Rows(intRIndex)
                Try
                    ' BeginEdit and EndEdit sit in Try/Finally, so the row edit is closed even
                    ' when an error branch returns early.
                    drwMovF0.BeginEdit()

                    Select Case strKBN
                        Case Enm料理区分.食品.ToString
                            If blnCommit Then
                                drwMovF0.Item("KONRSKBN") = Enm料理区分.食品
                                drwMovF0.Item("KONRSKBNMEI") = Enm料理区分.食品.ToString
                            End If

                        Case Enm料理区分.料理.ToString
                            If blnCommit Then
                                drwMovF0.Item("KONRSKBN") = Enm料理区分.料理
                                drwMovF0.Item("KONRSKBNMEI") = Enm料理区分.料理.ToString
                            End If

                        ' Any text other than the food or dish names is treated as food-in-dish.
                        ' Row 0 is always rejected for this kind.
                        Case Else
                            If intRIndex = 0 Then
                                .Focus()
                                .CurrentCell = celKBN
                                SysMsg.MessageID = 2014
                                SysMsg.MessageItem1 = "この位置に料理内食品を挿入できません。"
                                SysMsg.MessageItem2 = Me.Text
                                SysMsg.MessageDsp()
                                Return Returns.RetError
                            End If

                            ' Rejected when the data row above is a plain food. Because And binds
                            ' before OrElse, the new-row test pairs with the current combo text
                            ' test as one operand.
                            If SysValope.ObjToInt(dptMovF0.Rows(intRIndex - 1).Item("KONRSKBN")) = Enm料理区分.食品 OrElse _
                               SysValope.ObjToInt(dptMovF0.Rows(intRIndex - 1).Item("KONRSKBN")) = Enm料理区分.新規行 And _
                               SysValope.ObjToStr(.Rows(intRIndex)("cmb料理区分名").Value) = Enm料理区分.食品.ToString Then

                                .Focus()
                                .CurrentCell = celKBN
                                SysMsg.MessageID = 2014
                                SysMsg.MessageItem1 = "料理内食品は食品の下に挿入できません。"
                                SysMsg.MessageItem2 = Me.Text
                                SysMsg.MessageDsp()

                                Return Returns.RetError
                            End If

                            If blnCommit Then
                                drwMovF0.Item("KONRSKBN") = Enm料理区分.料理内食品
                                ' Food-in-dish rows store "↑" as their kind name instead of an
                                ' enum name.
                                drwMovF0.Item("KONRSKBNMEI") = "↑"
                            End If
                    End Select
                Finally
                    drwMovF0.EndEdit()
                End Try
            End Using

            ' Cell enabled states are refreshed only when committing, which is when the row's kind
            ' may have been rewritten.
            If blnCommit Then
                ' 有効無効
                Sub_SET_GridCellEnabled(intRIndex)
            End If
        End With

        Return Returns.RetOK
    End Function

    ''' <summary>
    ''' 料理コードチェック
    ''' </summary>
    ''' <param name="intRIndex">行インデックス</param>
    ''' <param name="blnIsMessage">ブール値</param>
    ''' <returns>処理結果</returns>
    Private Function Fnc_CHK_G料理コード(ByVal intRIndex As Integer, ByVal blnIsMessage As Boolean) As Returns
        ' The code cell's Style.Tag holds the last code this check processed, and an unchanged
        ' code only clears FLG_New料理. A changed code rewrites the bound row: KONRSCD gets the
        ' code, the food code, names and cooking form are cleared, FLG_NEW becomes 1, and
        ' FLG_New料理 becomes True.
        Dim intRYORCODE As Integer
        With gmrGrid1_料理食品一覧
            With .Rows(intRIndex)("gcn料理コード")
                If Not .Visible Then
                    Return Returns.RetOK
                End If

                intRYORCODE = SysValope.ObjToInt(.Value)
                If intRYORCODE <> SysValope.ObjToInt(.Style.Tag) Then
                    Using dptCHk As DataTable = gmrGrid1_料理食品一覧.DataSource
                        ' 行情報の書き込み
                        Dim drwCHk As DataRow = dptCHk.Rows(intRIndex)
                        Try
                            drwCHk.BeginEdit()
                            drwCHk.Item("KONRSCD") = intRYORCODE.ToString
                            drwCHk.Item("KONSCD") = String.Empty
                            drwCHk.Item("KONRYORIMEI") = String.Empty
                            drwCHk.Item("KONRYORIHIRAGANA") = String.Empty
                            drwCHk.Item("KONCYORI") = 0
                            drwCHk.Item("FLG_NEW") = 1
                            FLG_New料理 = True
                            ' While processing, the tag is -9, so an early warning or error return
                            ' leaves a tag that differs from the entered code (unless that code is
                            ' -9) and the next call repeats the check.
                            .Style.Tag = -9
                            'マスタからデータ読込
                            Using tcMaster As New Master
                                Using objRYOMSTHD As New RYOMSTHD
                                    ' A code found in the master needs nothing more here, and the
                                    ' tag becomes the code. A code not found is not an error: grid
                                    ' editing is ended and a dish search opens, seeded with the
                                    ' typed code.
                                    Select Case tcMaster.GetRYOMSTHD(intRYORCODE, True, objRYOMSTHD)
                                        Case Returns.RetOK
                                        Case Returns.RetNG_NOTFOUND
                                            ' エラーではない
                                            EditingActions.EndEdit.Execute(Me.gmrGrid1_料理食品一覧)
                                            Try
                                                ' 検索処理の呼び出し
                                                Dim RtnData As Returns_Search = Returns_Search.RtnOK
                                                Using TcSearch As New Search
                                                    RtnData = TcSearch.search料理一覧(intRYORCODE.ToString, objRYOMSTHD)
                                                End Using
                                                ' 取得データの表示設定
                                                If RtnData = Returns_Search.RtnOK Then
                                                    '選択した料理を表示
                                                    intRYORCODE = objRYOMSTHD.RYORCODE
                                                    ' The code chosen in the search replaces the typed
                                                    ' one in KONRCD and KONRSCD, and later becomes the
                                                    ' tag.
                                                    drwCHk.Item("KONRCD") = objRYOMSTHD.RYORCODE
                                                    drwCHk.Item("KONRSCD") = intRYORCODE.ToString
                                                    drwCHk.Item("KONSCD") = String.Empty

                                                Else
                                                    ' When the search does not return RtnOK, a nonzero
                                                    ' code gets the unregistered-name placeholder in
                                                    ' both name columns, and RetWarning is returned with
                                                    ' the tag left at -9. The Finally blocks still
                                                    ' restart grid editing and end the row edit.
                                                    If intRYORCODE <> 0 Then
                                                        '未登録料理名
                                                        drwCHk.Item("KONRYORIMEI") = Cstr未登録食品名
                                                        drwCHk.Item("KONRYORIHIRAGANA") = Cstr未登録食品名
                                                    End If

                                                    Return Returns.RetWarning

                                                End If

                                            Finally
                                                EditingActions.BeginEdit.Execute(Me.gmrGrid1_料理食品一覧)
                                            End Try

                                        Case Else
                                            ' Any other master result returns RetError, again
                                            ' leaving the tag at -9.
                                            Return Returns.RetError
                                    End Select
                                End Using
                            End Using
                        Finally
                            drwCHk.EndEdit()
                        End Try
                    End Using

                    .Style.Tag = intRYORCODE
                Else
                    FLG_New料理 = False
                End If

            End With
        End With

        Return Returns.RetOK
    End Function

    ''' <summary>
    ''' 料理名チェック
    ''' </summary>
    Private Function Fnc_CHK_G料理名(ByVal intRIndex As Integer) As Returns
        With gmrGrid1_料理食品一覧.Rows(intRIndex)("gct料理名")
            If Not .Visible Then
                Return Returns.RetOK
            End If

            ' A blank or whitespace-only name is filled from PstrBuff料理名. This check returns RetOK
            ' on every path, so it never blocks validation.
            If SysValope.ObjToStr(.Value).Trim = String.Empty Then
                .Value = PstrBuff料理名
            End If
        End With

        Return Returns.RetOK
    End Function

    ''' <summary>
    ''' ひらがな料理名チェック
    ''' </summary>
    Private Function Fnc_CHK_Gひらがな料理名(ByVal intRIndex As Integer) As Returns
        With gmrGrid1_料理食品一覧.Rows(intRIndex)("gctひらがな料理名")
            If Not .Visible Then
                Return Returns.RetOK
            End If

            ' Same as the dish name check, using PstrBuffひらがな料理名 for a blank hiragana name.
            If SysValope.ObjToStr(.Value).Trim = String.Empty Then
                .Value = PstrBuffひらがな料理名
            End If
        End With

        Return Returns.RetOK
    End Function
#End Region

#End Region

End Class
