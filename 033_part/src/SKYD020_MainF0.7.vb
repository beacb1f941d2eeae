' Button handlers for a form built around a MultiRow grid that is bound to a DataTable, whose rows
' are classified by the KONRSKBN column as 料理, 料理内食品 or 新規行. Most handlers first commit any
' pending cell edit, then confirm through SysMsg or AskMsg, then read grid or header values and
' pass them into a modal child form. Each handler ends by putting focus back on a control and
' calling SelectText. Shared form state drives the modes: Penm処理区分, FLG_ひらがな表示, Pobjヘッダー, and the
' Enabled flags of cntHead and gcnB料理掛率. The register, delete and cancel handlers all reset the
' screen in the same order: clear the header, clear the body, enable the header, focus the top
' control, then disable the body controls. Option Compare Text makes every string comparison here
' case-insensitive.
Option Compare Text

Imports GrapeCity.Win
Imports GrapeCity.Win.MultiRow
Imports ItsAppBase
Imports ItsCustom
Imports ItsEntity

Partial Public Class SKYD020_MainF0
    Inherits System.Windows.Forms.Form

#Region "メンバー定義域"

#End Region

#Region "メソッド定義域（基本）"


#End Region

#Region "アクション処理定義域（個々）"


    ''' <summary>
    ''' 行削除ボタン処理.
    ''' </summary>
    Private Sub Sub_ACT_行削除()

        ' The Finally block refocuses the grid and reselects text on every exit, including the
        ' early Returns for the last row and for a declined confirmation.
        Try

            ' This same index is then used on DT.Rows, so the code relies on grid rows and
            ' DataTable rows staying in the same order.
            Dim intGridRowｶﾚﾝﾄ As Integer = Me.gmrGrid1_料理食品一覧.CurrentRow.Index

            '最終行は削除不可 
            If intGridRowｶﾚﾝﾄ = Me.gmrGrid1_料理食品一覧.RowCount - 1 Then
                ' The bottom row can never be deleted. With RowCount 5, current index 4 is
                ' refused, and nothing has changed yet at this point.
                SysMsg.MessageID = SysMsg.ID.Information_2014
                SysMsg.MessageItem1 = "最終行を削除することはできません。"
                SysMsg.MessageItem2 = Me.Text
                SysMsg.MessageDsp()
                Return
            End If

            ' The row is tinted while the question is shown. It is reset to the G color only on
            ' cancel, because on OK the row is removed anyway.
            Me.gmrGrid1_料理食品一覧.Rows(intGridRowｶﾚﾝﾄ).BackColor = SysColor.SelectionItemBackColorR

            SysMsg.MessageID = SysMsg.ID.Question_3902
            SysMsg.MessageItem1 = "明細削除"
            SysMsg.MessageItem2 = Me.Text
            If SysMsg.MessageDsp() <> DialogResult.OK Then
                ' 戻るなら行ハイライト解除
                Me.gmrGrid1_料理食品一覧.Rows(intGridRowｶﾚﾝﾄ).BackColor = SysColor.SelectionItemBackColorG
                Return
            End If

            '一覧操作用にデータテーブル生成
            Dim DT As DataTable = CType(Me.gmrGrid1_料理食品一覧.DataSource, DataTable)

            'カレント行の区分を取得してdatatableから削除
            Dim int行区分 As Integer = SysValope.ObjToInt(DT.Rows(intGridRowｶﾚﾝﾄ)("KONRSKBN"))
            ' The row type decides how many rows go. A 料理 row takes its following food rows with
            ' it, a food row triggers a parent recalculation, and any other type removes just the
            ' one row.
            Select Case int行区分
                Case Enm料理区分.料理  '料理の場合

                    ' After the removal, the rows below shift up, so the same index now points at
                    ' the next row. The loop therefore keeps deleting at one fixed index.
                    DT.Rows.RemoveAt(intGridRowｶﾚﾝﾄ) '指定された料理行を削除

                    '削除した料理に属している食品行を削除
                    Do While DT.Rows.Count > intGridRowｶﾚﾝﾄ AndAlso SysValope.ObjToInt(DT.Rows(intGridRowｶﾚﾝﾄ)("KONRSKBN")) = Enm料理区分.料理内食品
                        ' Example: a 料理 row at 2 with food rows at 3 and 4 and another 料理 at 5
                        ' gives three removals at index 2, leaving the second dish at 2.
                        DT.Rows.RemoveAt(intGridRowｶﾚﾝﾄ)
                    Loop
                    ' If the removals ran to the end of the table, a 新規行 row is inserted at the
                    ' index. Later lines read Rows(intGridRowｶﾚﾝﾄ) and need a row to exist there.
                    If DT.Rows.Count = intGridRowｶﾚﾝﾄ Then Sub_Insert_NewRow(intGridRowｶﾚﾝﾄ, Enm料理区分.新規行)

                Case Enm料理区分.料理内食品  '食品の場合

                    ' The parent index is looked up before the food row is removed, while the row
                    ' is still in place. A result of -1 skips the quantity recalculation.
                    Dim intGridRow料理 As Integer = Fnc_Get_G親料理Index(intGridRowｶﾚﾝﾄ)
                    DT.Rows.RemoveAt(intGridRowｶﾚﾝﾄ) '該当行を削除

                    If intGridRow料理 > -1 Then
                        '料理の量を再計算
                        Sub_SET_G料理使用量(intGridRow料理)
                    End If

                ' Any other KONRSKBN value removes only this row, with no cascade and no
                ' recalculation.
                Case Else   'その他（てか-1）
                    DT.Rows.RemoveAt(intGridRowｶﾚﾝﾄ)

            End Select

            'シーケンス番号振り直し
            Sub_SET_GridシーケンスNo()

            ' The cell tags are rebuilt for every remaining row: True for 新規行 rows, False for all
            ' others. Indexes shifted after the deletion, so the old tags no longer line up.
            For intGridRow As Integer = 0 To Me.gmrGrid1_料理食品一覧.RowCount - 1
                ' 料理行にタグを設置
                If SysValope.ObjToInt(DT.Rows(intGridRow)("KONRSKBN")) = Enm料理区分.新規行 Then
                    Call Sub_SET_GridCellTag(intGridRow, True)
                Else
                    Call Sub_SET_GridCellTag(intGridRow, False)
                End If
            Next

            ' It passes -1 instead of a specific row index.
            Call Sub_SET_GridCellEnabled(-1)

            ' The totals are recalculated only after all row removals and renumbering are done.
            Call Fnc_DB_Get献立再計算()

            ' The cursor stays at the same index, which now holds the row that followed the
            ' deleted one. It lands on the dish-code cell if that cell is visible, otherwise on
            ' the food-code cell.
            If Me.gmrGrid1_料理食品一覧.Rows(intGridRowｶﾚﾝﾄ)("gcn料理コード").Visible = True Then
                Me.gmrGrid1_料理食品一覧.CurrentCellPosition = New MultiRow.CellPosition(intGridRowｶﾚﾝﾄ, "gcn料理コード")
            Else
                Me.gmrGrid1_料理食品一覧.CurrentCellPosition = New MultiRow.CellPosition(intGridRowｶﾚﾝﾄ, "gct食品コード")
            End If

        Finally
            '再度GIRDにフォーカスを行う
            Me.gmrGrid1_料理食品一覧.Focus()
            ' Runs even when the handler exits early.
            Call ItsControls.ControlSettings.SelectText(Me)
        End Try

    End Sub

    ''' <summary>
    ''' 分析ボタン処理.
    ''' </summary>
    Private Sub Sub_ACT_分析()

        ' The edit is committed first so a value still being typed reaches the DataTable before
        ' the recalculation and before the dialog reads anything.
        Call gmrGrid1_料理食品一覧.CommitEdit()

        '再計算させる
        Call Fnc_DB_Get献立再計算()

        ' The Using block disposes the analysis form once its modal ShowDialog returns.
        Using win As New SKYD020_MainF2
            '分析処理
            win.献立コード = SysValope.ObjToInt(gcnH献立コード.Value)
            'この計算ではカレントの対象フラグが0-3フラグなので1-4にしないと4=同月の扱いになる
            win.対象区分 = Pint対象フラグ + 1
            'コンボボックスの原材料が2米飯の時だけ
            If cmb主食区分.Text.Substring(0, 1) = "2" Then
                win.米飯フラグ = True
            Else
                win.米飯フラグ = False
            End If
            win.ShowDialog()
        End Using

        ' After the dialog closes, focus goes to the first menu-name box whichever grid cell was
        ' current before.
        gctB1献立名称1.Focus()
        Call ItsControls.ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' アレルギー表示ボタン処理.
    ''' </summary>
    Private Sub Sub_ACT_アレルギー表示()

        ' Unlike the analysis and instruction handlers, this one calls no CommitEdit before
        ' handing the grid's DataSource table to the dialog.
        Using win As New SKYD020_MainF1

            'データテーブルを作成
            Dim DT As DataTable = CType(Me.gmrGrid1_料理食品一覧.DataSource, DataTable)
            '各画面へ
            win.料理食品一覧データ = DT
            win.ShowDialog()

        End Using

        gctB1献立名称1.Focus()
        Call ItsControls.ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' 前コード、後コードキー処理.
    ''' </summary>
    ''' <param name="int読込区分">前レコードか後レコードかの区分</param>
    Private Sub Sub_ACT_前後(ByVal int読込区分 As Enm読込区分)

        ' Holds the outcome of the record read, which selects one of three branches below.
        Dim Returns As SysConst.Returns

        ' 画面にある献立コード格納
        Dim int献立コード As Integer = SysValope.ObjToInt(Me.gcnH献立コード.Value)

        ' レコード読込
        Returns = Fnc_DB_Read献立情報(int読込区分, int献立コード)
        Select Case Returns
            ' On a successful read, the screen switches to edit mode. The rate field is cleared
            ' and disabled, the body is enabled, and the header is locked.
            Case SysConst.Returns.Normal
                ' 前レコードの場合（処理区分を「修正」に）
                Penm処理区分 = Enm処理区分.修正

                Me.gcnB料理掛率.Value = Nothing
                Me.gcnB料理掛率.Enabled = False

                ' 画面項目制御
                Call Sub_SET_BodyCntEnabeld(True)

                gctB1献立名称1.Focus()

                ' 料理情報操作へのコントロール遷移制限
                Me.cntHead.Enabled = False

            ' Nothing exists in the requested direction. The message ID is chosen by direction,
            ' and any other direction value falls to Information_5904.
            Case SysConst.Returns.Not_Exist
                Select Case int読込区分
                    Case Enm読込区分.前コード
                        SysMsg.MessageID = SysMsg.ID.Information_5902
                    Case Enm読込区分.次コード
                        SysMsg.MessageID = SysMsg.ID.Information_5903
                    Case Else
                        SysMsg.MessageID = SysMsg.ID.Information_5904
                End Select
                SysMsg.MessageItem1 = "料理情報"
                SysMsg.MessageItem2 = Me.Text
                SysMsg.MessageDsp()
                ' Focus falls back in this order: the header code if the header is usable, then
                ' the rate field if a copy is waiting for its rate, otherwise the menu name.
                If Me.cntHead.Enabled = True Then ' ヘッダー操作可能なら
                    gcnH献立コード.Focus()
                ElseIf Me.gcnB料理掛率.Enabled = True Then ' 複写時 掛け率入力後にカーソル遷移
                    gcnB料理掛率.Focus()
                Else
                    gctB1献立名称1.Focus()
                End If

            ' Any result other than Normal or Not_Exist is reported as a read error, and focus is
            ' left where it was.
            Case Else
                SysMsg.MessageID = SysMsg.ID.Error_2013
                SysMsg.MessageItem1 = "読込"
                SysMsg.MessageDsp()
        End Select
        Call ItsControls.ControlSettings.SelectText(Me)


    End Sub

    ''' <summary>
    ''' 料理作成ボタン処理.
    ''' </summary>
    Private Sub Sub_ACT_料理作成()

        ' 現在表示中のセルのデータをGrid内フィールドにコミットする。
        Me.gmrGrid1_料理食品一覧.CommitEdit() ' ｸﾞﾘｯﾄﾞ一覧のカレントセルを処理確定させる

        ' The Row object is kept so the cursor can be put back on the same row index after the
        ' child form closes.
        Dim drvRow As Row = Me.gmrGrid1_料理食品一覧.CurrentRow
        ' The bound DataRowView lets the columns be read by field name rather than by grid cell
        ' name.
        Dim drvCurrent As DataRowView = CType(drvRow.DataBoundItem, DataRowView)
        Using win As New SKYD010_MainF0

            Dim intNum As Integer = 0
            ' Only a 料理 row passes its KONRCD to the dish screen. Any other row type passes 0.
            If (SysValope.ObjToInt(drvCurrent("KONRSKBN")) = Enm料理区分.料理) Then
                intNum = SysValope.ObjToInt(drvCurrent("KONRCD"))
            End If

            win.IN_料理コード = intNum

            win.ShowDialog()

        End Using

        Me.gmrGrid1_料理食品一覧.Focus()

        ' The current cell is restored only when the row shows a dish-code cell. Otherwise the
        ' grid just gets focus.
        If drvRow("gcn料理コード").Visible = True Then
            gmrGrid1_料理食品一覧.CurrentCellPosition = New MultiRow.CellPosition(drvRow.Index, "gcn料理コード")
        End If

        Call ItsControls.ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' 食品作成ボタン処理.
    ''' </summary>
    Private Sub Sub_ACT_食品作成()

        ' 現在表示中のセルのデータをGrid内フィールドにコミットする。
        Me.gmrGrid1_料理食品一覧.CommitEdit() ' ｸﾞﾘｯﾄﾞ一覧のカレントセルを処理確定させる

        ' The row type and food code are read from the bound data row after the commit.
        Dim drvCurrent As DataRowView = CType(gmrGrid1_料理食品一覧.CurrentRow.DataBoundItem, DataRowView)

        Using win As New SKYS040_MainF0
            Dim str食品コード As String = String.Empty ' 食品コード

            ' Every row type except 料理 passes its KONSCD. A 料理 row passes an empty string.
            If SysValope.ObjToInt(drvCurrent("KONRSKBN")) <> Enm料理区分.料理 Then
                str食品コード = SysValope.ObjToStr(drvCurrent("KONSCD"))
            End If

            win.IN_食品コード = str食品コード

            win.ShowDialog()
        End Using

        Me.gmrGrid1_料理食品一覧.Focus()

        Call ItsControls.ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' 規格作成ボタン処理.
    ''' </summary>
    Private Sub Sub_ACT_規格作成()

        ' 現在表示中のセルのデータをGrid内フィールドにコミットする。
        Me.gmrGrid1_料理食品一覧.CommitEdit() ' ｸﾞﾘｯﾄﾞ一覧のカレントセルを処理確定させる

        ' This reads the displayed cell value, not the bound data row. An empty code skips the
        ' dialog entirely.
        Dim str食品コード As String = SysValope.ObjToStr(gmrGrid1_料理食品一覧.CurrentRow("gct食品コード").Value)

        If str食品コード <> String.Empty Then
            Using win As New SKYS041_MainF0
                win.IN_食品コード = str食品コード
                win.ShowDialog()
            End Using
        End If


        Me.gmrGrid1_料理食品一覧.Focus()

        Call ItsControls.ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' 登録ボタン処理.
    ''' </summary>
    Private Sub Sub_ACT_登録()

        ' 中断処理があった時は登録処理をキャンセルする
        If FLG_登録中断 Then
            ' The flag is consumed here: one press of the button is swallowed, and the next press
            ' registers normally.
            FLG_登録中断 = False ' 中断フラグを下ろす

            ' 掛け率があれば掛け率にカーソルを置いておく
            If Me.gcnB料理掛率.Enabled = True Then
                gcnB料理掛率.Focus()
            Else

                Me.gmrGrid1_料理食品一覧.Focus()

            End If
            Call ItsControls.ControlSettings.SelectText(Me)
            Exit Sub
        End If

        ' ボディ部入力チェック
        If Fnc_CHK_Body() <> SysConst.Returns.Normal Then Exit Sub

        ' 音敵(DB)データ設定処理。リターン値が処理失敗だったらメッセージ表示後処理中断
        If Fnc_DB_Set献立情報() <> SysConst.Returns.Normal Then
            ' Save failure: ID 2009 is used in 修正 mode and 2008 in every other mode. They are
            ' assigned as raw numbers, not as SysMsg.ID members.
            Dim Msgid As Integer
            '処理区分によって違うメッセージを表示
            If Penm処理区分 = Enm処理区分.修正 Then
                Msgid = 2009
            Else
                Msgid = 2008
            End If
            SysMsg.MessageID = Msgid
            SysMsg.MessageDsp()
            Exit Sub
        End If


        ' 登録成功なら画面初期化処理
        If OUT_献立コード = 0 Then
            ' Only the first successful save sets the outgoing code. Example: saving 120 and later
            ' 130 leaves OUT_献立コード at 120.
            OUT_献立コード = SysValope.ObjToInt(Me.gcnH献立コード.Value)
        End If
        ' The reset order matters: both areas are cleared, then the header is re-enabled before
        ' the top control takes focus, and the body is disabled last.
        Call Sub_CLR_Head(False) ' ヘッダー初期化
        Call Sub_CLR_Body() ' ボディ初期化

        ' 料理情報操作へのコントロール遷移制限
        Me.cntHead.Enabled = True
        ' Focus is set after cntHead is enabled, because a control inside a disabled container
        ' cannot take focus.
        PobjTopControl.Focus()
        ' 画面項目制御
        Call Sub_SET_BodyCntEnabeld(False)

        Call ItsControls.ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' 削除ボタン処理.
    ''' </summary>
    Private Sub Sub_ACT_削除()

        ' The Finally block makes SelectText run on all three exits: cancel, failed delete and
        ' success.
        Try

            SysMsg.MessageID = SysMsg.ID.Question_2907
            SysMsg.MessageItem1 = String.Empty
            SysMsg.MessageItem2 = Me.Text
            If SysMsg.MessageDsp() <> DialogResult.OK Then
                ' On cancel, nothing is deleted, and the cursor goes back to the menu name.
                gctB1献立名称1.Focus()
                Exit Sub
            End If

            ' 削除処理
            If Fnc_DB_Delete料理情報() <> SysConst.Returns.Normal Then Exit Sub

            ' 成功なら画面初期化処理
            Call Sub_CLR_Head(False) ' ヘッダー初期化
            ' Same reset sequence as after a successful registration.
            Call Sub_CLR_Body() ' ボディ初期化

            ' 料理情報操作へのコントロール遷移制限
            Me.cntHead.Enabled = True
            PobjTopControl.Focus()

            ' 画面項目制御
            Call Sub_SET_BodyCntEnabeld(False)

        Finally
            Call ItsControls.ControlSettings.SelectText(Me)
        End Try
    End Sub

    ''' <summary>
    ''' 取消ボタン処理.
    ''' </summary>
    Private Sub Sub_ACT_取消()

        ' 行移動モード中なら抜ける
        If Me.gcb行移動_S2.BackColor = SysColor.SelectionItemBackColorR Then
            ' While the row-move button shows the R color, cancel only leaves move mode. No
            ' confirmation is asked and nothing is cleared.
            Call Sub_ACT_行移動モード切替(False)
            Exit Sub
        End If

        ' Only an OK answer resets the screen. Any other answer keeps all entered data.
        If AskMsg.MessageDsp(AskMsg.種別.取消確認, Me.Text) = DialogResult.OK Then
            ' 初期化処理
            Call Sub_CLR_Head(False) ' ヘッダー初期化
            Call Sub_CLR_Body() ' ボディ初期化

            ' 料理情報操作へのコントロール遷移制限
            Me.cntHead.Enabled = True
            PobjTopControl.Focus()
            ' 画面項目制御
            Call Sub_SET_BodyCntEnabeld(False)
        Else
            ' 中止なら現在フォーカスのあるコントロールに飛ぶ
            If Me.gcnH参照コード.Enabled = True Then ' ヘッダー参照系フォーカスがあるなら
                ' Focus falls back in this order: the header lookup code, then the menu name, then
                ' the rate. If none of them is enabled, focus is left where it is.
                gcnH参照コード.Focus()
            ElseIf Me.gctB1献立名称1.Enabled = True Then
                gctB1献立名称1.Focus()
            ElseIf Me.gcnB料理掛率.Enabled = True Then
                gcnB料理掛率.Focus()
            End If
        End If
        Call ItsControls.ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' 終了ボタン処理.
    ''' </summary>
    Private Sub Sub_ACT_終了()

        'フォーカス遷移のためにグリッドチェックは済
        FLG_Gridチェック済 = True

        ' Close starts the form's normal closing sequence, with the grid-check flag already set.
        Close()

    End Sub

    ''' <summary>
    ''' 指示書入力ボタン処理
    ''' </summary>
    Private Sub Sub_ACT_指示書入力()

        ' A grid holding exactly one row is treated as having no detail lines, and the instruction
        ' form is not opened.
        If gmrGrid1_料理食品一覧.RowCount = 1 Then

            SysMsg.MessageID = SysMsg.ID.Information_3005
            SysMsg.MessageItem1 = "明細がありません。"
            SysMsg.MessageItem2 = Me.Text
            SysMsg.MessageDsp()

            Exit Sub
        End If
        ' The commit comes after the row check, so the table passed on includes the current cell's
        ' value.
        Call gmrGrid1_料理食品一覧.CommitEdit()

        Using win As New SKYD020_MainF3


            'データテーブルを作成
            Dim DT As DataTable = CType(Me.gmrGrid1_料理食品一覧.DataSource, DataTable)

            ' The names come from the values stored in Pobjヘッダー, not from what the text boxes
            ' currently show.
            win.献立コード = SysValope.ObjToInt(gcnH献立コード.Value)
            win.献立名称1 = Pobjヘッダー.str献立名称1
            win.献立名称2 = Pobjヘッダー.str献立名称2
            '再格納
            win.料理食品一覧データ = DT
            win.ShowDialog()

        End Using

        gctB1献立名称1.Focus()
        Call ItsControls.ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' 料理検索食品指定.
    ''' </summary>
    Private Sub Sub_ACT_料理検索食品指定()

        ' The result starts as Cancel, so when the dialog is not shown or is closed without a
        ' choice, only the refocus path runs.
        Dim returns料理検索 As SysConst.Returns_Search = SysConst.Returns_Search.Cancel
        ' 入力値チェック＆料理マスタ検索処理
        Dim int行インデックス As Integer = gmrGrid1_料理食品一覧.CurrentRow.Index
        ' The search only runs when the cursor is on a dish-code cell. On any other cell, the
        ' handler just reselects text.
        If gmrGrid1_料理食品一覧.CurrentCell.Name = "gcn料理コード" Then
            ' The master entity is created outside the dialog's Using, so it still holds the
            ' chosen record after the dialog is disposed.
            Using ryomsthd As New RYOMSTHD
                Using win As New SKYD020_MainF4
                    win.検索結果 = ryomsthd
                    win.ShowDialog()
                    returns料理検索 = win.処理結果
                End Using
                ' Enter確定。続くロジック
                If returns料理検索 = SysConst.Returns_Search.Determination Then
                    ' The chosen code is written into the cell and then validated with the second
                    ' argument True. Nothing further happens if validation does not return Normal.
                    gmrGrid1_料理食品一覧.CurrentCell.Value = ryomsthd.RYORCODE
                    If Fnc_CHK_G料理コード(int行インデックス, True) = SysConst.Returns.Normal Then
                        ' For a new dish, the body is disabled and the cursor moves to the rate
                        ' field for input. Otherwise the cursor simply advances to the next cell.
                        If FLG_New料理 = True Then
                            Me.gcnB料理掛率.Enabled = True
                            Me.gcnB料理掛率.Focus()
                            Call Sub_SET_BodyCntEnabeld(False)
                        Else
                            SelectionActions.MoveToNextCell.Execute(Me.gmrGrid1_料理食品一覧)
                        End If
                    End If
                Else
                    ' A cancelled search returns focus to the grid without touching the cell.
                    Me.gmrGrid1_料理食品一覧.Focus()
                End If
            End Using
        End If

        Call ItsControls.ControlSettings.SelectText(Me)

    End Sub


    ''' <summary>
    ''' 漢字ひらがな切替押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_漢字ひらがな切替()

        ' The commit keeps a pending grid edit from being lost while the row visibility changes
        ' below.
        Call gmrGrid1_料理食品一覧.CommitEdit()

        ' The text boxes are first saved into the slot for the mode being left, and only then is
        ' the flag flipped. Example: in kanji mode, typed names go to str献立名称1/2 and the flag
        ' becomes True.
        If Me.FLG_ひらがな表示 = True Then

            'ひらがな表示だったら漢字をpobj退避にセット
            Me.Pobjヘッダー.strひらがな献立名1 = Me.gctB1献立名称1.Text
            Me.Pobjヘッダー.strひらがな献立名2 = Me.gctB1献立名称2.Text
            Me.FLG_ひらがな表示 = False
        Else
            Me.Pobjヘッダー.str献立名称1 = Me.gctB1献立名称1.Text
            Me.Pobjヘッダー.str献立名称2 = Me.gctB1献立名称2.Text
            Me.FLG_ひらがな表示 = True
        End If

        'ひらがな表示にきりかえ
        If Me.FLG_ひらがな表示 = True Then
            ' Now the boxes load the slot for the new mode, and the caption gains a second line
            ' marking hiragana.
            Me.gccB1献立名_S2.Text = "献 立 名" & SysConst.Chars.CrLf & "(ひらがな)"
            Me.gctB1献立名称1.Text = Pobjヘッダー.strひらがな献立名1
            Me.gctB1献立名称2.Text = Pobjヘッダー.strひらがな献立名2
        Else
            Me.gccB1献立名_S2.Text = "献 立 名"
            Me.gctB1献立名称1.Text = Pobjヘッダー.str献立名称1
            Me.gctB1献立名称2.Text = Pobjヘッダー.str献立名称2
        End If

        ' Only 料理 rows swap which name cell is visible. Food and new rows keep their current
        ' layout.
        For Each Row As Row In gmrGrid1_料理食品一覧.Rows
            Dim DV As DataRowView = CType(Row.DataBoundItem, DataRowView)
            Select Case SysValope.ObjToInt(DV("KONRSKBN"))
                Case Enm料理区分.料理
                    Row("gct料理名").Visible = Not Me.FLG_ひらがな表示
                    Row("gctひらがな料理名").Visible = Me.FLG_ひらがな表示
            End Select
        Next

        Call ItsControls.ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' 料理登録ボタン処理.
    ''' </summary>
    Private Sub Sub_ACT_料理登録()

        Dim int料理コード As Integer = 0
        Dim str料理名 As String = String.Empty
        Dim bln新規検索 As Boolean = False
        gmrGrid1_料理食品一覧.CommitEdit()
        ' The row index is captured before the Try, so the Finally can always move the cursor back
        ' to this row's dish-name cell.
        Dim int行インデックス As Integer = gmrGrid1_料理食品一覧.CurrentCellPosition.RowIndex


        ' The row's type, code and names are read once up front, before any dialog or save can
        ' change the row.
        Dim drvCurrent As DataRowView = CType(gmrGrid1_料理食品一覧.CurrentRow.DataBoundItem, DataRowView)
        Dim int行区分 As Integer = SysValope.ObjToInt(drvCurrent("KONRSKBN"))
        Dim int料理コード_一時 As Integer = SysValope.ObjToInt(drvCurrent("KONRCD"))
        Dim str料理名_一時 As String = SysValope.ObjToStr(drvCurrent("KONRYORIMEI"))
        Dim strひらがな_一時 As String = SysValope.ObjToStr(drvCurrent("KONRYORIHIRAGANA"))

        Try
            ' 料理行でないときは抜ける
            If int行区分 <> Enm料理区分.料理 Then
                Return
            End If

            SysMsg.MessageID = SysMsg.ID.Question_4007
            SysMsg.MessageItem1 = str料理名_一時 & "を料理マスターに登録"
            SysMsg.MessageItem2 = Me.Text
            ' Only Cancel aborts. Any other dialog result goes on to the code search.
            If SysMsg.MessageDsp() = System.Windows.Forms.DialogResult.Cancel Then
                Return
            End If

            ' 料理コードの最終コードをさがす
            Dim str料理コード As String = SysValope.StrLeftB(int料理コード_一時.ToString("0000000"), 3)
            For intindex As Integer = SysValope.ObjToInt(SysValope.StrRightB(int料理コード_一時.ToString("0000000"), 4)) + 1 To 9999
                Dim int料理コード既存 As Integer = SysValope.ObjToInt(str料理コード & intindex.ToString("0000"))
                ' Each candidate code gets its own master lookup, and the first code reported
                ' Not_Exist is taken. A serial of 9999 makes the range empty, so nothing is
                ' probed.
                Using win As New ItsCustom.Master
                    Using ryomsthd As New RYOMSTHD
                        If win.GetRYOMSTHD(int料理コード既存, True, ryomsthd) = SysConst.Returns.Not_Exist Then
                            ' マスターが存在しない時はその料理コードを使用する
                            int料理コード = int料理コード既存
                            Exit For
                        End If
                    End Using
                End Using
            Next

            ' When no free code turned up, the current code is kept and the naming dialog is
            ' forced.
            If int料理コード = 0 Then
                int料理コード = int料理コード_一時
                bln新規検索 = True
            End If

            ' 料理コードブレイク判定
            Dim returns料理検索 As SysConst.Returns

            ' 料理名検索処理
            returns料理検索 = Fnc_DB_GetRYOMSTHDbyMEISYO(str料理名_一時)

            ' The name lookup decides the next step. Normal means the name is already taken, so
            ' the user must confirm a name. Not_Exist keeps the current name. Any other result
            ' aborts.
            Select Case returns料理検索
                Case SysConst.Returns.Normal
                    ' 料理名ブレイク
                    bln新規検索 = True
                Case SysConst.Returns.Not_Exist
                    str料理名 = str料理名_一時
                Case Else
                    Exit Sub
            End Select

            ' The dialog is prefilled with the candidate code and the current name, and both may
            ' be changed. Any result other than OK aborts before anything is saved.
            If bln新規検索 = True Then
                ' 料理名入力
                Using win As New SKYD020_MainF5
                    win.新料理コード = int料理コード
                    win.新料理名 = str料理名_一時

                    If win.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                        Exit Sub
                    End If
                    int料理コード = win.新料理コード
                    str料理名 = win.新料理名
                End Using
            End If

            ' The save gets both the row's old code and the new code. If it fails, the handler
            ' stops before the dish screen opens.
            If Fnc_DB_Set料理登録(int行インデックス, int料理コード_一時, int料理コード, str料理名, strひらがな_一時) <> SysConst.Returns.Normal Then Exit Sub

            ' 料理作成へ遷移
            Using win As New SKYD010_MainF0

                win.IN_料理コード = int料理コード

                win.ShowDialog()

            End Using

            ' The master is read again after that screen closes. The grid row is updated only when
            ' the record now exists; otherwise the row keeps its old values.
            Using win As New ItsCustom.Master
                Using ryomsthd As New RYOMSTHD
                    If win.GetRYOMSTHD(int料理コード, True, ryomsthd) = SysConst.Returns.Normal Then
                        ' The three field writes are wrapped in BeginEdit/EndEdit. EndEdit sits in
                        ' a Finally, so the edit is ended even if an assignment throws.
                        drvCurrent.BeginEdit()
                        Try
                            drvCurrent("KONRCD") = int料理コード
                            drvCurrent("KONRYORIMEI") = ryomsthd.RYOMEISYO
                            drvCurrent("KONRYORIHIRAGANA") = ryomsthd.RYOHIRAGANA
                        Finally
                            drvCurrent.EndEdit()
                        End Try
                        ' The row now carries a registered code, so its tag is set to False like
                        ' any other non-new row.
                        Call Sub_SET_GridCellTag(int行インデックス, False)
                    End If
                End Using
            End Using

        Finally
            ' Runs on every exit path, including the early ones, and relies on int行インデックス still
            ' being a valid row.
            Me.gmrGrid1_料理食品一覧.Focus()

            Me.gmrGrid1_料理食品一覧.CurrentCellPosition = New MultiRow.CellPosition(int行インデックス, "gct料理名")
            Call ItsControls.ControlSettings.SelectText(Me)

        End Try

    End Sub

    ''' <summary>
    ''' 注意点ボタン押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_注意点()

        Using win As New SKYD020_MainF6
            win.献立コード = SysValope.ObjToInt(Me.gcnH献立コード.Value)
            win.献立名称1 = Pobjヘッダー.str献立名称1
            win.献立名称2 = Pobjヘッダー.str献立名称2
            win.注意事項 = Pobjヘッダー.str注意事項
            win.ShowDialog()
            ' The notes are copied back after every close, whatever button ended the dialog.
            Pobjヘッダー.str注意事項 = win.注意事項 '注意点を退避
        End Using

        Me.gctB1献立名称1.Focus()
        Call ItsControls.ControlSettings.SelectText(Me)


    End Sub

    ''' <summary>
    ''' グラフ表示
    ''' </summary>
    Private Sub Sub_ACT_グラフ表示()

        'Gridの値があればでグラフに渡す
        If Me.gmrGrid1_料理食品一覧.RowCount <> 1 Then

            ' In kanji mode, the box texts are saved first. In hiragana mode, the stored kanji
            ' names are used as they are.
            If Me.FLG_ひらがな表示 = False Then
                '漢字入力のままならPOBJへ退避
                Me.Pobjヘッダー.str献立名称1 = Me.gctB1献立名称1.Text
                Me.Pobjヘッダー.str献立名称2 = Me.gctB1献立名称2.Text
            End If

            ' The edit is committed and the totals recalculated, so the arrays copied below
            ' reflect the current grid.
            Call gmrGrid1_料理食品一覧.CommitEdit()
            '再計算しに内部で利用する
            Call Fnc_DB_Get献立再計算()

            Using win As New SKYD020_EC0

                '各情報を渡すためのオブジェクトの生成
                Dim Cls As New SKYD020_EC0.clsヘッダー

                ' The two names are joined with a full-width space.
                Cls.献立名 = Pobjヘッダー.str献立名称1 & "　" & Pobjヘッダー.str献立名称2
                Cls.表示対象 = Me.Pint対象フラグ

                'ヘッダー情報を退避
                Dim str対象名称(3) As String
                ' Dim (3) gives four elements, 0 to 3, one per target. Each loop below fills all
                ' four.
                For intindex As Integer = 0 To 3

                    str対象名称(intindex) = Pobj対象(intindex).str名称
                Next
                Cls.対象名称 = str対象名称

                '献立合計結果を退避
                Dim Pobj成分2(3) As SKYD020_EC0.成分Info
                ' The totals are copied field by field into the export form's own struct. Any
                ' 成分Info field not listed keeps its default value.
                For intindex As Integer = 0 To 3

                    Pobj成分2(intindex).dec1エネルギー = Pobj成分(intindex).dec1エネルギー
                    Pobj成分2(intindex).dec3蛋白質_植物性 = Pobj成分(intindex).dec3蛋白質_植物性
                    Pobj成分2(intindex).dec4蛋白質_動物性 = Pobj成分(intindex).dec4蛋白質_動物性
                    Pobj成分2(intindex).dec5脂質_動物性 = Pobj成分(intindex).dec5脂質_動物性
                    Pobj成分2(intindex).dec6脂質_植物性 = Pobj成分(intindex).dec6脂質_植物性
                    Pobj成分2(intindex).dec10無機質_カルシウム = Pobj成分(intindex).dec10無機質_カルシウム
                    Pobj成分2(intindex).dec12無機質_鉄 = Pobj成分(intindex).dec12無機質_鉄
                    Pobj成分2(intindex).dec16レチノール当量 = Pobj成分(intindex).dec16レチノール当量
                    Pobj成分2(intindex).dec17ビタミン_Ｂ１ = Pobj成分(intindex).dec17ビタミン_Ｂ１
                    Pobj成分2(intindex).dec18ビタミン_Ｂ２ = Pobj成分(intindex).dec18ビタミン_Ｂ２
                    Pobj成分2(intindex).dec19ビタミン_Ｃ = Pobj成分(intindex).dec19ビタミン_Ｃ
                    Pobj成分2(intindex).dec20塩分相当量 = Pobj成分(intindex).dec20塩分相当量
                    Pobj成分2(intindex).dec21植物繊維_水溶性 = Pobj成分(intindex).dec21植物繊維_水溶性
                    Pobj成分2(intindex).dec22植物繊維_不溶性 = Pobj成分(intindex).dec22植物繊維_不溶性
                    Pobj成分2(intindex).dec25マグネシウム = Pobj成分(intindex).dec25マグネシウム
                    Pobj成分2(intindex).dec26亜鉛 = Pobj成分(intindex).dec26亜鉛
                Next


                '目標値を退避
                Dim Pobj目標2(3) As SKYD020_EC0.成分Info
                ' The targets are copied with the same field list as the totals, so both arrays
                ' line up field for field.
                For intindex As Integer = 0 To 3

                    Pobj目標2(intindex).dec1エネルギー = Pobj目標(intindex).dec1エネルギー
                    Pobj目標2(intindex).dec3蛋白質_植物性 = Pobj目標(intindex).dec3蛋白質_植物性
                    Pobj目標2(intindex).dec4蛋白質_動物性 = Pobj目標(intindex).dec4蛋白質_動物性
                    Pobj目標2(intindex).dec5脂質_動物性 = Pobj目標(intindex).dec5脂質_動物性
                    Pobj目標2(intindex).dec6脂質_植物性 = Pobj目標(intindex).dec6脂質_植物性
                    Pobj目標2(intindex).dec10無機質_カルシウム = Pobj目標(intindex).dec10無機質_カルシウム
                    Pobj目標2(intindex).dec12無機質_鉄 = Pobj目標(intindex).dec12無機質_鉄
                    Pobj目標2(intindex).dec16レチノール当量 = Pobj目標(intindex).dec16レチノール当量
                    Pobj目標2(intindex).dec17ビタミン_Ｂ１ = Pobj目標(intindex).dec17ビタミン_Ｂ１
                    Pobj目標2(intindex).dec18ビタミン_Ｂ２ = Pobj目標(intindex).dec18ビタミン_Ｂ２
                    Pobj目標2(intindex).dec19ビタミン_Ｃ = Pobj目標(intindex).dec19ビタミン_Ｃ
                    Pobj目標2(intindex).dec20塩分相当量 = Pobj目標(intindex).dec20塩分相当量
                    Pobj目標2(intindex).dec21植物繊維_水溶性 = Pobj目標(intindex).dec21植物繊維_水溶性
                    Pobj目標2(intindex).dec22植物繊維_不溶性 = Pobj目標(intindex).dec22植物繊維_不溶性
                    Pobj目標2(intindex).dec25マグネシウム = Pobj目標(intindex).dec25マグネシウム
                    Pobj目標2(intindex).dec26亜鉛 = Pobj目標(intindex).dec26亜鉛
                Next

                '重量・価格を退避
                Dim Obj対象(3) As SKYD020_EC0.重量価格Info
                For intS As Integer = 0 To 3

                    ' The target index becomes the column suffix. intS 0 reads gcn献立価格1 and
                    ' gcn献立重量1, and intS 3 reads the columns ending in 4.
                    Dim str対象 As String = (intS + 1).ToString("0")
                    With Me.gmrGrid2_合計
                        ' Only row 0 of the totals grid is read.
                        Obj対象(intS).dec価格 = SysValope.ObjToDec(.Rows(0).Item("gcn献立価格" & str対象).Value)
                        Obj対象(intS).dec重量 = SysValope.ObjToDec(.Rows(0).Item("gcn献立重量" & str対象).Value)
                    End With
                Next


                'エクセル書き込み処理
                Dim returns As SysConst.Returns = win.Export(Cls, Pobj成分2, Pobj目標2, Obj対象)
            End Using


            ' Focus returns to the menu name only when the export branch ran. With a single grid
            ' row, the handler does nothing at all.
            Me.gctB1献立名称1.Focus()

            Call ItsControls.ControlSettings.SelectText(Me)
        End If
    End Sub

#End Region


End Class
