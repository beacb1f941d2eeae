' Handles the menu entry form's Enter processing for the header menu code and reference code, the
' dish rate field, list searches from the header and the detail grid, rebuilding the menu name
' from detail rows, and inserting and moving detail rows. Row-level edits work directly on the
' DataTable bound to the MultiRow grid, and then call helpers that renumber rows, refresh cell
' tags and set cell enablement. The KONRSKBN column decides how rows group: a dish row is followed
' by its dish-inner food rows, and moves and inserts take that grouping into account. When a new
' dish is picked through the search, control passes to the rate field, whose Enter handler expands
' the dish into rows and re-enables the body. Fnc_ControlPracticable keeps a shared busy state so
' a caller can tell when a process is already running.
Option Compare Text
Option Explicit On
Option Strict On

Imports ItsAppBase
Imports ItsControls
Imports ItsEntity
Imports ItsCustom
Imports ItsSearch
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Buttons

Partial Public Class SKYD020_MainF0
    Inherits System.Windows.Forms.Form

#Region "定数"
#End Region
#Region "変数宣言"
    '画面固有変数
#End Region

#Region "コントロール"
#End Region

#Region "プロパティ(状態)"
    '処理の実行状態を規定する変数
    ''' <summary>
    ''' モード変数のセット
    ''' </summary>
    ''' <remarks>既設定時は何もせず、されていないときは実行中にする</remarks>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        ' A Begin call while the state is already On returns On and changes nothing on the form,
        ' so a caller that sees On knows another process is running. A fresh Begin and every End
        ' call return Off.
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then
                Fnc_ControlPracticable = ProcessState.On
                Exit Function
            Else
                _ProcessState = ProcessState.On
                '親フォームのキープレビューを許可する
                KeyPreview = True
                'カーソルを砂時計にする
                Cursor = System.Windows.Forms.Cursors.WaitCursor
                'メッセージ描画
                Refresh()
            End If
        ElseIf enmMode = ProcessMode.[End] Then
            'カーソルを戻す
            Cursor = System.Windows.Forms.Cursors.Default
            ' Lets pending window messages be processed while key preview is still on, before
            ' preview is switched off and the state goes back to Off.
            System.Windows.Forms.Application.DoEvents()
            '親フォームのキープレビューを禁止する
            KeyPreview = False
            _ProcessState = ProcessState.Off
        End If
        Fnc_ControlPracticable = ProcessState.Off
    End Function
#End Region
#Region "ファンクーション"
#Region "Sub_PressEnter_H系"
    ''' <summary>
    ''' 献立コードでEnter処理
    ''' </summary>
    ''' <remarks>献立情報を読込み、コントロールのセットを行う</remarks>
    Private Sub Sub_PressEnter_H献立コード()
        ' The Finally block reselects text on every path, including the early exit for a zero
        ' code.
        Try
            Dim int献立コード As Integer = SysValope.ObjToInt(gcnH献立コード.Value)
            ' A blank or zero code opens the menu list search instead. A selection there writes
            ' the code back and calls this method again.
            If int献立コード = 0 Then
                Sub_ACT_一覧表示()
                Exit Sub
            End If
            ' An existing menu switches to modify mode, enables the body and locks the header
            ' container.
            Select Case Fnc_DB_Read献立情報(Enm参照区分.通常, int献立コード)
                Case SysConst.Returns.Success
                    Penm処理区分 = Enm処理区分.修正
                    '明細フラグ有効
                    Sub_SET_BodyCntEnabeld(True)
                    gctB1献立名称1.Focus()
                    cntHead.Enabled = False

                ' For an unknown code, one blank new row is seeded at index 0. The menu code is
                ' then locked and the reference code field is opened, so the reference step comes
                ' before body entry.
                Case SysConst.Returns.NotFound
                    Penm処理区分 = Enm処理区分.新規
                    '初期行作成
                    Sub_Insert_NewRow(0, Enm料理区分.新規行)
                    gmrGrid1_料理食品一覧.CurrentCellPosition = New CellPosition(0, "gcn料理コード")
                    gcnH参照コード.Enabled = True
                    gcnH参照コード.Focus()
                    gcnH献立コード.Enabled = False
                    '明細フラグ有効
                    Sub_SET_BodyCntEnabeld(True)
                ' Any other read result shows the read-error message and leaves the controls
                ' unchanged.
                Case Else
                    SysMsg.MessageID = SysMsg.ID.MSG2013
                    SysMsg.MessageItem1 = "読込"
                    SysMsg.MessageDsp()
            End Select
        Finally
            SelectText(Me)
        End Try
    End Sub
    ''' <summary>
    ''' 呼出し献立番号でのEnter処理
    ''' </summary>
    ''' <remarks>呼出し献立を読込み、コントロールのセットを行う</remarks>
    Private Sub Sub_PressEnter_H参照コード()
        Try
            Dim int参照コード As Integer = SysValope.ObjToInt(gcnH参照コード.Value)
            ' A zero code, or one that is not found, only clears the field and still goes on to
            ' enable the body. Only a read error stops here without enabling it.
            If int参照コード = 0 Then
                gcnH参照コード.Value = Nothing
            Else
                Select Case Fnc_DB_Read献立情報(Enm参照区分.参照, int参照コード)
                    Case SysConst.Returns.Success
                        Penm処理区分 = Enm処理区分.参照
                    Case SysConst.Returns.NotFound
                        gcnH参照コード.Value = Nothing
                    Case Else
                        SysMsg.MessageID = SysMsg.ID.MSG2013
                        SysMsg.MessageItem1 = "読込"
                        SysMsg.MessageDsp()
                        Exit Sub
                End Select
            End If
            '明細フラグ有効
            Sub_SET_BodyCntEnabeld(True)
            gctB1献立名称1.Focus()
            ' Disabling cntHead freezes the header controls while the body is edited.
            cntHead.Enabled = False
        Finally
            SelectText(Me)
        End Try
    End Sub
#End Region


#Region "Sub_PressEnter_B系"
    ''' <summary>
    ''' 掛率Enter処理
    ''' </summary>
    Private Sub Sub_PressEnter_B料理掛率()
        Dim i As Integer
        Dim dec掛率 As Decimal

        ' The field is entered as a percentage, so 150 becomes a rate of 1.5, which scales the
        ' dish master quantities below.
        dec掛率 = SysValope.ObjToDec(gcnB料理掛率.Value / 100)
        ' The current grid row is the dish row being rebuilt. intSetRow walks forward from it as
        ' child rows are inserted under it.
        Dim intTargetRow As Integer = gmrGrid1_料理食品一覧.CurrentCellPosition.RowIndex
        Dim intSetRow As Integer
        intSetRow = intTargetRow

        '料理の場合料理内をすべて挿入する
        '行のx行がKONRSKBN料理かをチェックしその枝の食品を料理内食品の先頭に挿入自分は削除
        Dim intRYOCODE As Integer = SysValope.ObjToInt(gmrGrid1_料理食品一覧(intTargetRow, "gcn料理コード").Value)

        Dim dt明細 As DataTable = DirectCast(gmrGrid1_料理食品一覧.DataSource, DataTable)
        ' The staple mark is read before the row is removed, so it can be written back onto the
        ' rebuilt dish row.
        Dim intSyu As Integer = SysValope.ObjToInt(dt明細.Rows(intTargetRow).Item("KONSHUSKMARK"))

        Using objMaster As New Master
            Using data料 As New RYOMSTHD
                ' If the dish master is not found, nothing is rebuilt. Only the focus and
                ' rate-field reset at the end of the method run.
                If objMaster.GetRYOMSTHD(intRYOCODE, True, data料) = SysConst.Returns.Success Then
                    '料理マスタデータの存在する場合の処理
                    '料理行に料理内未設定がある場合を考慮
                    '再計算前にDataSource側の行を削除
                    dt明細.Rows.RemoveAt(intTargetRow)
                    '料理内食品削除
                    '残行の先頭が料理内食品なら削除
                    If dt明細.Rows.Count > intTargetRow Then
                        ' With the old dish row removed, its previous dish-inner food rows now
                        ' start at intTargetRow. They are removed one at a time until a row of
                        ' another kind or the end of the table is reached.
                        Do While dt明細.Rows.Count > intTargetRow AndAlso SysValope.ObjToInt(dt明細.Rows(intTargetRow).Item("KONRSKBN")) = Enm料理区分.料理内食品
                            dt明細.Rows.RemoveAt(intTargetRow)
                        Loop
                    Else '行無しは1行挿入
                        ' When the dish was the last row, a blank new row is inserted first. The
                        ' dish row inserted next at the same index pushes it down, so a blank row
                        ' ends up after the rebuilt dish.
                        Sub_Insert_NewRow(intTargetRow, Enm料理区分.新規行)
                    End If

                    Sub_Insert_NewRow(intTargetRow, Enm料理区分.料理)

                    With dt明細.Rows(intTargetRow)
                        .BeginEdit()
                        Try
                            .Item("KONRSCD") = data料.RYORCODE.ToString
                            .Item("KONRCD") = data料.RYORCODE
                            .Item("KONRYORIMEI") = data料.RYOMEISYO
                            .Item("KONRYORIHIRAGANA") = data料.RYOHIRAGANA
                            .Item("KONSHUSKMARK") = intSyu
                            ' KONCYORI takes the first three characters of the code zero-padded to
                            ' seven digits. For example, 1234567 gives 123 and 4567 gives 000.
                            .Item("KONCYORI") = intRYOCODE.ToString("0000000").Substring(0, 3)
                            .Item("KONRYORITU") = dec掛率
                        Finally
                            .EndEdit()
                        End Try
                    End With
                    Sub_SET_GridCellTag(intTargetRow, False)

                    ' Menu names are filled from the dish only outside modify mode, and only when
                    ' FLG_コード上書き is not set. Empty dish names are skipped.
                    If Penm処理区分 <> Enm処理区分.修正 And Not FLG_コード上書き Then
                        '献立名称設定
                        If data料.RYOMEISYO <> String.Empty Then
                            Sub_SET_B1献立名(data料.RYOMEISYO)
                        End If
                        If data料.RYOHIRAGANA <> String.Empty Then
                            '1献立ひらがな
                            Sub_SET_B1ひらがな献立名(data料.RYOHIRAGANA)
                        End If
                    End If

                    Using dt明細内 As New DataTable
                        ' Each dish master detail row becomes a dish-inner food row, inserted
                        ' directly below the previous one and starting at the row after the dish.
                        If objMaster.GetRYOMSTMS_DataTable(intRYOCODE, True, dt明細内) = SysConst.Returns.Success Then
                            Dim strRSCD As String
                            '料理マスタ食治療食最終行まで'一回のSelectで料理内食品挿入まで行う
                            For Each reader As DataRow In dt明細内.Rows
                                intSetRow += 1
                                strRSCD = SysValope.ObjToStr(reader("RYOSCODE"))
                                Sub_Insert_NewRow(intSetRow, Enm料理区分.料理内食品)

                                With dt明細.Rows(intSetRow)
                                    .BeginEdit()
                                    Try
                                        Using data食品 As New FDFODMST
                                            ' A food code missing from the food master still gets
                                            ' a row. The row keeps the code and uses Cstr未登録食品名 as
                                            ' its name.
                                            If objMaster.GetFDFODMST(strRSCD, data食品) = SysConst.Returns.Success Then
                                                .Item("KONRSCD") = data食品.FODKEY
                                                .Item("KONSCD") = data食品.FODKEY
                                                .Item("FODNAME") = data食品.FODNAME

                                            Else
                                                .Item("KONRSCD") = strRSCD
                                                .Item("KONSCD") = strRSCD
                                                .Item("FODNAME") = Cstr未登録食品名
                                            End If
                                        End Using
                                        .Item("KONCYORI") = intRYOCODE.ToString("0000000").Substring(0, 3)
                                        .Item("KONBIRIT") = SysValope.ObjToInt(reader("RYOBIRIT"))
                                        ' Quantity columns 1 to 4 are filled from the matching
                                        ' numbered master columns.
                                        For i = 1 To 4
                                            Dim strVSCI As String = i.ToString("0")
                                            Dim dec個数 As Decimal = SysValope.ObjToDec(reader("RYOKOSUU" & strVSCI))
                                            Dim dec規格 As Decimal = SysValope.ObjToDec(reader("RYOGRSUU" & strVSCI))
                                            .Item("KONKOSU" & strVSCI) = dec個数
                                            ' With no piece count, the quantity is the spec amount
                                            ' times the rate, rounded to two places and capped at
                                            ' 9999.99; for example, 120 at rate 1.5 gives 180.00.
                                            ' With a piece count, the spec amount is copied
                                            ' unscaled and checked against the spec information.
                                            If dec個数 = 0 Then
                                                Dim dec使用量 As Decimal = SysValope.NumRound(dec規格 * dec掛率, 2)
                                                If dec使用量 > 9999.99D Then
                                                    .Item("KONGSUU" & strVSCI) = 9999.99D
                                                Else
                                                    .Item("KONGSUU" & strVSCI) = dec使用量
                                                End If
                                            Else
                                                .Item("KONGSUU" & strVSCI) = dec規格
                                                '20210217 料理挿入で規格、個数がある場合のマスタチェック追加
                                                Fnc_CHK_G使用量_規格情報("gcn使用量" & strVSCI, intSetRow, False)
                                            End If
                                        Next
                                        .Item("KONNETKB") = SysValope.ObjToInt(reader("RYONETKB"))
                                        .Item("KONKIKAK") = SysValope.ObjToInt(reader("RYOTANKK"))
                                        .Item("KONSITASYORI") = SysValope.ObjToStr(reader("RYOSITASYORI"))
                                        .Item("KONTUKURIKATA") = SysValope.ObjToStr(reader("RYOTUKURIKATA"))
                                        .Item("KONRYORITU") = dec掛率
                                    Finally
                                        .EndEdit()
                                    End Try
                                End With
                                Sub_SET_GridCellTag(intSetRow, False)
                            Next
                            ' The dish-level helpers run on the dish row only after all of its
                            ' child rows exist. The menu recalculation and the staple-mark check
                            ' follow them.
                            Sub_SET_G料理使用量(intTargetRow)
                        End If
                    End Using

                    Fnc_DB_Get献立再計算()

                    Fnc_CHK_G主食マーク(intTargetRow)


                End If
            End Using
        End Using
        ' These steps run whether or not the dish was found. The body is re-enabled, the cursor
        ' moves past the dish code cell, and the rate field is cleared and disabled until
        ' Sub_ACT_検索 enables it again for the next new dish.
        Sub_SET_BodyCntEnabeld(True)
        gmrGrid1_料理食品一覧.Focus()
        gmrGrid1_料理食品一覧.CurrentCellPosition = New CellPosition(intTargetRow, "gcn料理コード")
        SelectionActions.MoveToNextCell.Execute(gmrGrid1_料理食品一覧)
        gcnB料理掛率.Value = Nothing
        gcnB料理掛率.Enabled = False
    End Sub
#End Region

#Region "Sub_ACT_検索"
    ''' <summary>
    ''' 一覧検索
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_一覧表示()

        Dim returnValue As SysConst.Returns_Search = SysConst.Returns_Search.Failure

        ' Only the header code field that is still enabled is searched: the menu code first, then
        ' the reference code once a new menu has locked the menu code.
        If gcnH献立コード.Enabled Then
            Using data献立情報 As New KONFLHD
                Using search As New Search
                    returnValue = search.search献立一覧(SysValope.ObjToInt(gcnH献立コード.Value), data献立情報)
                End Using
                If returnValue = SysConst.Returns_Search.Success Then
                    ' A selected menu is written back and its Enter handler runs, as if the code
                    ' had been typed. A cancelled search returns focus to the field.
                    gcnH献立コード.Value = data献立情報.KONKCODE
                    Sub_PressEnter_H献立コード()
                Else
                    gcnH献立コード.Focus()
                End If
            End Using
        ElseIf gcnH参照コード.Enabled Then
            Using data献立情報 As New KONFLHD
                Using search As New Search
                    returnValue = search.search献立一覧(SysValope.ObjToInt(gcnH参照コード.Value), data献立情報)
                End Using
                If returnValue = SysConst.Returns_Search.Success Then
                    ' Same as above for the reference code, which leads into
                    ' Sub_PressEnter_H参照コード.
                    gcnH参照コード.Value = data献立情報.KONKCODE
                    Sub_PressEnter_H参照コード()
                Else
                    gcnH参照コード.Focus()
                End If
            End Using
        End If
        SelectText(Me)

    End Sub


    ''' <summary>
    ''' 検索
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_検索()

        Dim returnValue As SysConst.Returns_Search = SysConst.Returns_Search.Failure

        ' The search that opens depends on the active control and, in the grid, on the name of the
        ' current cell. Any other control opens no search.
        If ActiveControl Is gcnB1献立分類コード Then
            Using data報告書 As New FDHOUKOK
                Using search As New Search
                    returnValue = search.search報告書区分一覧(Enm報告書種類区分.献立分類, data報告書)
                End Using
                If returnValue = SysConst.Returns_Search.Success Then
                    gcnB1献立分類コード.Value = data報告書.HOUCODE
                    gcfB1献立分類名.Text = data報告書.HOUNAME
                End If
            End Using
        ElseIf ActiveControl Is gmrGrid1_料理食品一覧 Then
            Dim index As Integer = DirectCast(gmrGrid1_料理食品一覧.CurrentRow, Section).Index
            If gmrGrid1_料理食品一覧.CurrentCell.Name = "gcn料理コード" Then
                Using data料 As New RYOMSTHD
                    Using search As New Search
                        returnValue = search.search料理一覧(SysValope.ObjToInt(gmrGrid1_料理食品一覧(index, "gcn料理コード").Value).ToString, data料)
                    End Using
                    If returnValue = SysConst.Returns_Search.Success Then
                        ' Picking the dish code already in the cell asks before reloading from the
                        ' dish master, with No as the default. Answering No leaves at once,
                        ' skipping the final SelectText.
                        If data料.RYORCODE = SysValope.ObjToInt(gmrGrid1_料理食品一覧.CurrentCell.Value) Then
                            If MessageBox.Show(Me, "料理マスタから再読み込みします。よろしいですか？", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                                Exit Sub
                            End If
                            ' The style tag is set to -9 only on this confirmed same-code reload,
                            ' and before the value is assigned.
                            gmrGrid1_料理食品一覧.CurrentCell.Style.Tag = -9
                        End If
                        gmrGrid1_料理食品一覧.CurrentCell.Value = data料.RYORCODE
                        If Fnc_CHK_G料理コード(index, True) = SysConst.Returns.Success Then
                            ' For a newly entered dish, the rate field takes over and the body is
                            ' locked. Sub_PressEnter_B料理掛率 then expands the dish and unlocks the
                            ' body.
                            If FLG_New料理 Then
                                '20210219 料理の入力時掛率入力 追加
                                gcnB料理掛率.Enabled = True
                                gcnB料理掛率.Focus()
                                Sub_SET_BodyCntEnabeld(False)
                            Else
                                SelectionActions.MoveToNextCell.Execute(gmrGrid1_料理食品一覧)
                            End If
                        End If
                    End If
                End Using
            ElseIf gmrGrid1_料理食品一覧.CurrentCell.Name = "gct食品コード" Then
                Using data食品 As New FDFODMST
                    Using search As New Search
                        returnValue = search.search食品一覧(SysValope.ObjToStr(gmrGrid1_料理食品一覧(index, "gct食品コード").Value), data食品)
                    End Using
                    If returnValue = SysConst.Returns_Search.Success Then
                        gmrGrid1_料理食品一覧.CurrentCell.Value = data食品.FODKEY
                        ' After a valid food code, the cursor jumps to the staple-mark check box
                        ' for plain food rows, and to the direct-delivery check box for every
                        ' other row kind.
                        If Fnc_CHK_G食品コード(index, True) = SysConst.Returns.Success Then
                            '主食、直送
                            If SysValope.ObjToInt(DirectCast(gmrGrid1_料理食品一覧.CurrentRow.DataBoundItem, DataRowView).Row("KONRSKBN")) = Enm料理区分.食品 Then
                                gmrGrid1_料理食品一覧.CurrentCellPosition = New CellPosition(index, "chk主食マーク")
                            Else
                                gmrGrid1_料理食品一覧.CurrentCellPosition = New CellPosition(index, "chk直送区分")
                            End If
                        End If
                    End If
                End Using
            ElseIf gmrGrid1_料理食品一覧.CurrentCell.Name = "gcn調理形態" Then
                Using data報告書 As New FDHOUKOK
                    Using search As New Search
                        returnValue = search.search報告書区分一覧(Enm報告書種類区分.調理形態, data報告書)
                    End Using
                    If returnValue = SysConst.Returns_Search.Success Then
                        gmrGrid1_料理食品一覧.CurrentCell.Value = data報告書.HOUCODE
                        If Fnc_CHK_G調理形態(index, True) = SysConst.Returns.Success Then
                            SelectionActions.MoveToNextCell.Execute(gmrGrid1_料理食品一覧)
                        End If
                    End If
                End Using
            ElseIf gmrGrid1_料理食品一覧.CurrentCell.Name.StartsWith("gcn使用量") Then
                Using dataKIKAKU As New FDKIKKFL
                    Using search As New Search
                        ' Usage cells search the spec list for the row's food code. The chosen
                        ' amount is capped at 9999.99, the same cap used for the rate-scaled
                        ' quantities.
                        returnValue = search.search食品規格一覧(SysValope.ObjToStr(gmrGrid1_料理食品一覧(index, "gct食品コード").Value), dataKIKAKU)
                    End Using
                    If returnValue = SysConst.Returns_Search.Success Then
                        If dataKIKAKU.KIKIKOSURYO > 9999.99D Then
                            gmrGrid1_料理食品一覧.CurrentCell.Value = 9999.99D
                        Else
                            gmrGrid1_料理食品一覧.CurrentCell.Value = dataKIKAKU.KIKIKOSURYO
                        End If
                        Fnc_CHK_G使用量(gmrGrid1_料理食品一覧.CurrentCell.Name, index, True)
                    End If
                End Using
            End If
        End If
        SelectText(Me)

    End Sub

#End Region
#Region "Sub_ACT_献立名再構築"
    ''' <summary>
    ''' 明細より献立名再構築
    ''' </summary>
    Private Sub Sub_ACT_献立名再構築()
        ' Header names are cleared first and then rebuilt from the grid rows in display order.
        With Pobjヘッダー
            .str献立名称1 = String.Empty
            .str献立名称2 = String.Empty
            .strひらがな献立名1 = String.Empty
            .strひらがな献立名2 = String.Empty
        End With
        Dim r As DataRowView


        For Each gr As Row In gmrGrid1_料理食品一覧.Rows
            r = DirectCast(gr.DataBoundItem, DataRowView)

            ' Only food and dish rows add names, and empty names are skipped. Food rows use the
            ' abbreviated names from the food master, while dish rows use the names stored on the
            ' row. All other row kinds are ignored.
            Select Case SysValope.ObjToInt(r("KONRSKBN"))
                Case Enm料理区分.食品

                    Dim strSCD As String = SysValope.ObjToStr(r("KONSCD"))
                    Using objMaster As New Master
                        Using data食品 As New FDFODMST
                            If objMaster.GetFDFODMST(strSCD, data食品) = SysConst.Returns.Success Then
                                If data食品.FODRAKNM <> String.Empty Then
                                    Sub_SET_B1献立名(data食品.FODRAKNM)
                                End If
                                If data食品.FODHIRARYAK <> String.Empty Then
                                    Sub_SET_B1ひらがな献立名(data食品.FODHIRARYAK)
                                End If
                            End If
                        End Using
                    End Using

                Case Enm料理区分.料理

                    Dim strRM As String = SysValope.ObjToStr(r("KONRYORIMEI"))
                    If strRM <> String.Empty Then
                        Sub_SET_B1献立名(strRM)
                    End If

                    Dim strRH As String = SysValope.ObjToStr(r("KONRYORIHIRAGANA"))
                    If strRH <> String.Empty Then
                        Sub_SET_B1ひらがな献立名(strRH)
                    End If

            End Select

        Next
        gctB1献立名称1.Focus()
        SelectText(Me)
    End Sub
#End Region

#Region "Sub_ACT_行移動"
    ''' <summary>
    ''' 行移動
    ''' </summary>
    Private Sub Sub_ACT_行移動(ByVal intSetIndex As Integer)
        ' Choosing the selected source row itself just leaves move mode, with no change.
        If intSetIndex = PintMoveSelectRow Then
            Sub_ACT_行移動モード切替(False)
            Exit Sub
        End If

        Dim idx移動行挿入行index As Integer
        Dim idx移動元削除行 As Integer = PintMoveSelectRow

        ' When moving up, the copy is inserted above the source, which pushes the source down one
        ' row. So the row to delete is one index lower, e.g. source 5 deleted at 6.
        If PintMoveSelectRow > intSetIndex Then
            idx移動元削除行 = PintMoveSelectRow + 1
        End If
        Dim idx移動後フォーカス行 As Integer = intSetIndex

        Try
            gmrGrid1_料理食品一覧.SuspendLayout()
            Dim dt明細 As DataTable = DirectCast(gmrGrid1_料理食品一覧.DataSource, DataTable)
            Select Case SysValope.ObjToInt(dt明細.Rows(PintMoveSelectRow).Item("KONRSKBN"))

                Case Enm料理区分.料理

                    '移動元行event制御不能、直接Value変更不能
                    '再計算前にDataSource側の行移動
                    idx移動行挿入行index = Fnc_Get_G料理内食品LastIndex(intSetIndex) + 1

                    '料理内食品行移動
                    idx移動後フォーカス行 = idx移動行挿入行index - 1
                    ' Moving down, each pass copies the row now at the source index, inserts it at
                    ' the fixed insertion point and deletes the source; e.g. dish 1 with child 2
                    ' moved to target 4 gives 0,3,4,dish,child. Moving up, the rows are copied by
                    ' loop index, and both the insertion index and the delete index advance by one
                    ' per row.
                    For intNewRow As Integer = PintMoveSelectRow To Fnc_Get_G料理内食品LastIndex(PintMoveSelectRow)
                        Dim i As Integer = PintMoveSelectRow
                        If PintMoveSelectRow > intSetIndex Then i = intNewRow
                        Dim newRow As DataRow = dt明細.NewRow()
                        newRow.ItemArray = dt明細.Rows(i).ItemArray
                        dt明細.Rows.InsertAt(newRow, idx移動行挿入行index)     '行の挿入
                        dt明細.Rows.RemoveAt(idx移動元削除行)                  '行の削除
                        If PintMoveSelectRow > intSetIndex Then
                            idx移動行挿入行index += 1
                            idx移動元削除行 += 1
                        End If
                    Next

                Case Enm料理区分.料理内食品

                    ' A dish-inner food row may move only within its own parent dish. Otherwise a
                    ' message is shown and the table is untouched, but renumbering and the mode
                    ' reset below still run.
                    If Fnc_Get_G親料理コード(PintMoveSelectRow) <> Fnc_Get_G親料理コード(intSetIndex) Then
                        SysMsg.MessageID = SysMsg.ID.MSG2014
                        SysMsg.MessageItem1 = "料理内食品は同一料理内でのみ移動可能です。"
                        SysMsg.MessageItem2 = Me.Text
                        SysMsg.MessageDsp()
                    Else
                        ' The row is placed right after the target row in either direction. The
                        ' delete index has already been adjusted for upward moves.
                        idx移動行挿入行index = intSetIndex + 1
                        Dim newRow1 As DataRow = dt明細.NewRow()

                        newRow1.ItemArray = dt明細.Rows(PintMoveSelectRow).ItemArray
                        dt明細.Rows.InsertAt(newRow1, idx移動行挿入行index)     '行の挿入
                        dt明細.Rows.RemoveAt(idx移動元削除行)                  '行の削除
                    End If

                Case Else  '献立行、新規行
                    ' A single row of any other kind is placed after the index from
                    ' Fnc_Get_G料理内食品LastIndex for the target, and focus goes to the row before it.
                    idx移動行挿入行index = Fnc_Get_G料理内食品LastIndex(intSetIndex) + 1
                    idx移動後フォーカス行 = idx移動行挿入行index - 1

                    Dim newRow As DataRow = dt明細.NewRow()
                    newRow.ItemArray = dt明細.Rows(PintMoveSelectRow).ItemArray
                    dt明細.Rows.InsertAt(newRow, idx移動行挿入行index)     '行の挿入
                    dt明細.Rows.RemoveAt(idx移動元削除行)                  '行の削除

            End Select

            ' After the table changes, sequence numbers, cell tags and cell enablement are
            ' refreshed, with -1 as the row argument, before focus is set.
            Sub_SET_GridシーケンスNo()
            Sub_SET_GridCellTag(-1, False)
            Sub_SET_GridCellEnabled(-1)
            ' Focus goes to the dish code cell when that cell is visible on the focus row,
            ' otherwise to the food code cell.
            If DirectCast(gmrGrid1_料理食品一覧.Rows(idx移動後フォーカス行), Section)("gcn料理コード").Visible Then
                gmrGrid1_料理食品一覧.CurrentCellPosition = New CellPosition(idx移動後フォーカス行, "gcn料理コード")
            Else
                gmrGrid1_料理食品一覧.CurrentCellPosition = New CellPosition(idx移動後フォーカス行, "gct食品コード")
            End If
        Finally
            ' Layout resumes even if a move throws. Move mode is ended after the Finally block
            ' only when no exception escaped.
            gmrGrid1_料理食品一覧.ResumeLayout()
        End Try
        Sub_ACT_行移動モード切替(False)
    End Sub
#End Region

#Region "Sub_ACT_行移動モード切替"
    ''' <summary>
    ''' 行移動切替処理
    ''' </summary>
    Private Sub Sub_ACT_行移動モード切替(ByVal blnIsStart As Boolean)

        ' The selected source row is reset to -1 both when entering and when leaving move mode.
        PintMoveSelectRow = -1

        ' While moving, the move button is disabled and shown in the selection color. Leaving move
        ' mode restores it, and the buttons are reevaluated in both cases.
        If blnIsStart Then
            gmrGrid1_料理食品一覧.Focus()
            gcb行移動_S2.Enabled = False
            gcb行移動_S2.BackColor = SysColor.SelectionItemBackColorR
            Sub_SET_Buttons()
        Else
            gmrGrid1_料理食品一覧.Focus()
            gcb行移動_S2.Enabled = True
            gcb行移動_S2.BackColor = SysColor.SpecialBackColor2
            Sub_SET_Buttons()
        End If
    End Sub
#End Region

#Region "Sub_ACT_行挿入"
    ''' <summary>
    ''' 行挿入
    ''' </summary>
    Private Sub Sub_ACT_行挿入()
        Try
            ' The current cell edit is committed to the grid before the row count is checked and
            ' the rows shift.
            gmrGrid1_料理食品一覧.CommitEdit()
            ' At CintMax_行数 rows or more, a message is shown and nothing is inserted. Finally
            ' still reselects text.
            If gmrGrid1_料理食品一覧.RowCount >= CintMax_行数 Then
                SysMsg.MessageID = SysMsg.ID.MSG2014
                SysMsg.MessageItem1 = "献立の明細は最大" & CintMax_行数.ToString & "件です。"
                SysMsg.MessageItem2 = Me.Text
                SysMsg.MessageDsp()
                Exit Sub
            End If
            Dim idx挿入位置 As Integer = DirectCast(gmrGrid1_料理食品一覧.CurrentRow, Section).Index

            '挿入行の区分を選択削除行から取得

            If SysValope.ObjToInt(DirectCast(gmrGrid1_料理食品一覧.CurrentRow.DataBoundItem, DataRowView).Row("KONRSKBN")) = Enm料理区分.料理内食品 Then
                Sub_Insert_NewRow(idx挿入位置, Enm料理区分.料理内食品)
            Else
                Sub_Insert_NewRow(idx挿入位置, Enm料理区分.新規行)
            End If
            ' The current cell is cleared before the new position is set. Focus then goes to the
            ' dish code cell if visible, else to the food code cell.
            gmrGrid1_料理食品一覧.CurrentCell = Nothing
            If DirectCast(gmrGrid1_料理食品一覧.Rows(idx挿入位置), Section)("gcn料理コード").Visible Then
                gmrGrid1_料理食品一覧.CurrentCellPosition = New CellPosition(idx挿入位置, "gcn料理コード")
            Else
                gmrGrid1_料理食品一覧.CurrentCellPosition = New CellPosition(idx挿入位置, "gct食品コード")
            End If
            gmrGrid1_料理食品一覧.Focus()

        Finally
            SelectText(Me)
        End Try
    End Sub
#End Region


#End Region


End Class
