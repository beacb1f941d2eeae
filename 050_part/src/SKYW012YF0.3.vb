' Drives the detail grid and the header lookups of an order-data editing form. The grid events
' record a cell's value when it is entered, enable the list and bulk-change buttons by cell name,
' and start bulk updates when a changed unit price or supplier cell is left in food-order or
' estimate-class-order mode. Fnc_ACT_読込 checks the header, can ask for confirmation, reads the
' order data, and then moves input from the header to the grid. Sub_ACT_検索 opens a lookup dialog
' chosen by the sender control, writes the chosen code back, runs the matching check routine and
' moves focus. Option Compare Text makes the string comparisons below case-insensitive, so bulk
' changes treat food codes that differ only in case as equal.
Option Compare Text
Option Strict Off
Option Explicit On

Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysMsg
Imports ItsAppBase.SysValope
Imports ItsControls.ControlSettings
Imports ItsEntity
Imports ItsSearch
Imports GrapeCity.Win.Editors

Partial Public Class SKYW012YF0
    Inherits System.Windows.Forms.Form

#Region "明細Event"

    ''' <summary>
    ''' editingControl_DoubleClick EVENT
    ''' </summary>
    Private Sub editingControl_DoubleClick(ByVal sender As Object, e As EventArgs)
        ' エディットモードのDoubleClickは イベントを分解し EndEditの後処理としてコーディングできる
        Dim strCellName As String
        ' The sender here is the editing control hosted inside the cell, so the lookup column is
        ' taken from the grid's current cell position. Sub_ACT_検索 then receives this editing
        ' control, which is not a header control, so it takes its grid branch.
        strCellName = gmrGrid.CurrentCellPosition.CellName
        Try
            Select Case strCellName
                ' These five lookup columns must stay the same as the lists in
                ' gmrGrid_CellDoubleClick and in the list-button enabling of gmrGrid_CellEnter.
                ' Otherwise a double click and the list button would offer different lookups.
                Case "gct食品コード", "gcn規格容量",
                     "gcn仕入先コード", "gcn発注群コード", "gcn納入先コード"
                    ' プレバイ検索（B-NAME検索）
                    Call Sub_ACT_検索(sender)
            End Select
        Catch ex As Exception
            ' An exception raised by a lookup or by the check routine it calls is shown through
            ' ErrMsgDsp, so it does not escape the event handler.
            ErrMsgDsp(ex)
        End Try
    End Sub


    ''' <summary>
    ''' gmrGrid_CellClick EVENT
    ''' </summary>
    Private Sub gmrGrid_CellClick(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellEventArgs) Handles gmrGrid.CellClick
        Try
            ' Clicks are ignored unless range-specification mode is on. Sub_ACT_食品範囲集計 switches
            ' that mode on and off, and each call flips it.
            If Not 食品範囲指定モード Then Exit Sub

            Call Sub_ACT_範囲指定()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' gmrGrid_CellDoubleClick EVENT
    ''' </summary>
    Private Sub gmrGrid_CellDoubleClick(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellEventArgs) Handles gmrGrid.CellDoubleClick
        Dim strCellName As String
        Dim CNT行 As Integer
        Dim CNT列 As Integer

        With gmrGrid
            CNT行 = e.RowIndex
            CNT列 = e.CellIndex

            ' The double click is acted on only when it lands on the current cell. A double click
            ' whose row or cell index differs from the current position returns without opening a
            ' lookup, so no code is written into a cell the user did not select.
            If CNT行 <> .CurrentCellPosition.RowIndex OrElse
               CNT列 <> .CurrentCellPosition.CellIndex Then
                Exit Sub
            End If
        End With

        strCellName = e.CellName
        ' The same five columns open the same lookups as a double click in edit mode. Here the
        ' name comes from the event arguments rather than from the current position.
        Select Case strCellName
            Case "gct食品コード", "gcn規格容量",
                 "gcn仕入先コード", "gcn発注群コード", "gcn納入先コード"
                ' プレバイ検索（B-NAME検索）
                Call Sub_ACT_検索(sender)
        End Select
    End Sub

    ''' <summary>
    ''' gmrGrid_CellEnter EVENT
    ''' </summary>
    Private Sub gmrGrid_CellEnter(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellEventArgs) Handles gmrGrid.CellEnter

        ' The cell's raw value is captured on every cell entry, before any edit can change it.
        Pobjセル変更前値 = gmrGrid.CurrentCell.Value

        ' 検索が可なのはグリッドのコードのHeadに項目のある[見積分類/仕入先/食品/納税先]の時
        gcb一括変更.Enabled = False
        gcb一覧照会.Enabled = False
        ' Both buttons were just disabled, so moving from a lookup column to any other column
        ' leaves them off. The list button is re-enabled for all five lookup columns.
        Select Case e.CellName
            Case "gct食品コード", "gcn規格容量", "gcn仕入先コード",
                 "gcn発注群コード", "gcn納入先コード"
                gcb一覧照会.Enabled = True
        End Select

        ' 一括変更が可なのはグリッドに3つのコード項目[仕入先/食品/規格]のHeadに項目のある時
        Select Case e.CellName
            ' Bulk change is offered for only three of the lookup columns. For example, entering
            ' gcn発注群コード enables the list button but leaves the bulk-change button disabled.
            Case "gct食品コード", "gcn規格容量", "gcn仕入先コード"
                gcb一括変更.Enabled = True
        End Select

        Select Case e.CellName
            ' The previous price and supplier code are refreshed only when these particular cells
            ' are entered. gmrGrid_CellLeave compares the value against them when the same cell is
            ' left, so a change is detected per visit.
            Case "gcn発注単価"
                ' 発注単価の一括変更用に確保
                Pdec変更前発注単価 = ObjToDec(gmrGrid.Rows(e.RowIndex).Cells("gcn発注単価").Value)

            Case "gcn仕入先コード"
                Pint変更前仕入先コード = ObjToInt(gmrGrid.Rows(e.RowIndex).Cells("gcn仕入先コード").Value)
        End Select
    End Sub

    ''' <summary>
    ''' gmrGrid_CellLeave EVENT
    ''' </summary>
    Private Sub gmrGrid_CellLeave(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellEventArgs) Handles gmrGrid.CellLeave

        Select Case e.CellName
            Case "gct食品コード", "gcn規格容量", "gcn仕入先コード",
                 "gcn発注群コード", "gcn納入先コード"
        End Select
        ' Bulk propagation happens only in food order and estimate-class order. In use-date order
        ' and supplier order, edits to the price or supplier change only that row.
        If 実行モード = 実行区分.食品順 OrElse
           実行モード = 実行区分.見積分類順 Then
            Select Case e.CellName
                Case "gcn発注単価"
                    ' The comparison uses the converted numbers. For example, if the price was 120
                    ' on entry and is still 120 on leaving, nothing happens. If it was changed to
                    ' 150, the bulk price routine runs for this row index.
                    If Pdec変更前発注単価 <> ObjToDec(gmrGrid.Rows(e.RowIndex).Cells("gcn発注単価").Value) Then
                        ' 該当食品が複数件あれば一括変更の確認ダイヤルogを表示
                        Call Sub_ACT_発注単価一括変更(e.RowIndex)
                    End If
                Case "gcn仕入先コード"
                    ' Works the same way for the supplier code. If the code was 100 on entry and
                    ' is 205 on leaving, the supplier bulk change runs. If it is unchanged,
                    ' nothing happens.
                    If Pint変更前仕入先コード <> ObjToInt(gmrGrid.Rows(e.RowIndex).Cells("gcn仕入先コード").Value) Then
                        ' 仕入先コードが変更されたので設定した仕入先コードを一括変更する
                        Call Sub_ACT_仕入先一括変更(e.RowIndex)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' gmrGrid_KeyDown EVENT
    ''' </summary>
    Private Sub gmrGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles gmrGrid.KeyDown

        Select Case e.KeyCode
            Case Keys.Enter
                ' On the last row, Enter gets no custom handling, and the key is left to the
                ' grid's default processing.
                If gmrGrid.CurrentCellPosition.RowIndex = gmrGrid.RowCount - 1 Then
                    Exit Select
                End If
                ' On a read-only cell, Enter moves either down a row or to the next cell,
                ' depending on parameter PARKBN10 being 1. On an editable cell, it starts editing
                ' with the existing text selected.
                If gmrGrid.CurrentCell.ReadOnly Then
                    If Pobjパラメータ00.PARKBN10 = 1 Then
                        ' Enterキーで一行下に下移動
                        GrapeCity.Win.MultiRow.SelectionActions.MoveToNextRow.Execute(gmrGrid)
                    Else
                        ' Enterキーで列移動
                        GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell.Execute(gmrGrid)
                    End If
                Else
                    ' 編集モード
                    gmrGrid.BeginEdit(True)
                End If
        End Select

    End Sub


    ''' <summary>
    ''' gmrGrid_CellPainting EVENT
    ''' </summary>
    Private Sub gmrGrid_CellPainting(sender As Object, e As GrapeCity.Win.MultiRow.CellPaintingEventArgs) Handles gmrGrid.CellPainting

        ' The "Then Else Exit Sub" form continues only when both indexes are non-negative and the
        ' row lies between the first and last displayed rows. Any other cell being painted returns
        ' at once.
        If e.RowIndex >= 0 AndAlso
           e.CellIndex >= 0 AndAlso
           e.RowIndex >= gmrGrid.Rows.GetFirstRow(GrapeCity.Win.MultiRow.MultiRowElementStates.Displayed) AndAlso
           e.RowIndex <= gmrGrid.Rows.GetLastRow(GrapeCity.Win.MultiRow.MultiRowElementStates.Displayed) Then Else Exit Sub

        ' Rows inside the selected range Pint範囲選択RowFR to Pint範囲選択RowTO keep the style they
        ' already have, so the read-only colour below does not paint over them while range mode is
        ' on.
        If 食品範囲指定モード AndAlso
           e.RowIndex >= Pint範囲選択RowFR AndAlso
           e.RowIndex <= Pint範囲選択RowTO Then
            Exit Sub
        End If

        'ReadOnly背景色
        With e.CellStyle
            ' Read-only status is taken from the template's cell, not from the painted row's cell.
            ' The colour is assigned only when it differs, which avoids setting the same value on
            ' every paint.
            If gmrGrid.Template.Row.Cells(e.CellIndex).ReadOnly = True Then
                If .BackColor <> SysColor.ReadOnlyBackColor Then .BackColor = SysColor.ReadOnlyBackColor
            End If
        End With
    End Sub

#End Region

    Private Sub Sub_Dispose()
    End Sub

    ''' <summary>
    ''' フォームの才灰製御
    ''' </summary>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState
        '-----------------------------------------------------------------------
        ' 処理　：フォームの編集関連Status
        '-----------------------------------------------------------------------
        Select Case enmMode
            ' This acts as a busy guard. Begin returns On when processing is already on, telling
            ' the caller another process is running. A first Begin turns the state on and falls
            ' through to return Off.
            Case ProcessMode.Begin
                If _ProcessState = ProcessState.On Then
                    Return ProcessState.On
                End If
                _ProcessState = ProcessState.On

                KeyPreview = True

                Me.Cursor = Cursors.WaitCursor
                ' The wait cursor is shown and the form repainted before the caller starts its
                ' long-running work, so the user sees the busy state.
                Me.Refresh()

            Case ProcessMode.End
                Me.Cursor = Cursors.Default
                ' Pending window messages are processed before KeyPreview and the busy state are
                ' reset.
                Application.DoEvents()

                KeyPreview = False

                _ProcessState = ProcessState.Off

        End Select
        Return ProcessState.Off
    End Function

    ''' <summary>
    ''' 明細の取得SQL命令を発行する
    ''' </summary>
    Private Function Fnc_ACT_読込(ByVal bln確認メッセージ表示 As Boolean) As Returns
        '-----------------------------------------------------------------------
        ' 引数　：ByVal bln確認メッセージ表示:True=表示
        '-----------------------------------------------------------------------

        ' 読込条件のチェック
        If Fnc_CHK_Head() <> Returns.Normal Then
            ' A failed header check returns Critical before any confirmation or database read.
            Return Returns.Critical
        End If

        ' 処理日付の確認を行う
        If bln確認メッセージ表示 Then

            ' 処理日付の確認を行う
            MessageID = ID.MSG3904
            ' Only the first message item depends on the mode. A mode not listed leaves
            ' MessageItem1 at whatever value it already had.
            Select Case 実行モード
                Case 実行区分.使用日順
                    MessageItem1 = "日付範囲"
                Case 実行区分.食品順, 実行区分.見積分類順
                    MessageItem1 = "食品範囲"
                Case 実行区分.仕入先順
                    MessageItem1 = "仕入先"
            End Select
            MessageItem2 = Fnc_Get_TitleText()
            ' Any answer other than OK returns Cancel, and no data is read.
            If MessageDsp() <> Windows.Forms.DialogResult.OK Then
                Return Returns.Cancel
            End If

        End If

        ' 案内メッセージに表示
        gcr案内メッセージ.Text = "明細処理中... しばらくお待ちください。"
        ' Repainting here lets the guidance text appear before the database read blocks the form.
        Me.Refresh()

        ' 発注データの読込処理を実行
        Select Case Fnc_DB_Read発注データ()

            ' Conditions (no matching data) is handled like success, so the grid is still enabled
            ' and the header locked. The user can then enter new detail rows.
            Case Returns.Normal, Returns.Conditions
                '-------------------------------
                ' 処理成功、または該当データ無し

                ' 削除した行KEYを記録するListを初期化
                PList削除行KEY = New List(Of strc削除行KEY)

                gmrGrid.Enabled = True          ' 発注データの入力を可にする

                ' 最初の項目にフォーカスをセット
                If gmrGrid.RowCount > 1 Then
                    ' With more than one row, focus starts on the food code of the first row.
                    ' Otherwise it starts on the use-date cell of row 0.
                    gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(0, "gct食品コード")
                Else
                    gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(0, "gcd使用日")
                End If

                ' The header is disabled after loading, so the read conditions cannot change while
                ' the details are being edited.
                cntHead.Enabled = False         ' コントロールヘッダの入力を不可にする
                ' 案内メッセージに表示
                gcr案内メッセージ.Text = "明細の項目を訂正できます。"


            ' On failure, only MessageID and its item are set; nothing is displayed here. Critical
            ' is returned to the caller.
            Case Else
                '-------------
                ' 処理失敗

                'データの読込に失敗しました。
                MessageID = ID.MSG1004
                MessageItem1 = "データの読込"
                Return Returns.Critical          ' 処理ＴＲを戻す処理

        End Select
        Return Returns.Normal
    End Function

    ''' <summary>
    ''' 食品範囲集計ボタンが『クリック』される
    ''' </summary>
    Private Sub Sub_ACT_食品範囲集計()
        食品範囲指定モード = Not 食品範囲指定モード

    End Sub

    ''' <summary>
    ''' 同じ食品の中で仕入先が同じモノをまとめて一括変更する
    ''' </summary>
    Private Sub Sub_ACT_仕入先一括変更()
        '-----------------------------------------------------------------------
        ' 引数　：なし
        ' 戻値　：なし
        '-----------------------------------------------------------------------

        ' 一括変更の確認を行う
        MessageID = ID.MSG3905
        ' Nothing in the grid is changed unless the user confirms with OK.
        MessageItem1 = "仕入先の一括変更を行います。"
        MessageItem2 = Fnc_Get_TitleText()
        If MessageDsp() <> Windows.Forms.DialogResult.OK Then

            Exit Sub

        End If

        ' The previous food code starts empty and the previous supplier at -1. With these starting
        ' values, the first row always takes the Else branch and becomes the first reference
        ' supplier.
        Dim strNext食品CD As String = String.Empty
        Dim Int前仕入先CD As Integer = -1

        ' データの中で同じ食品で同じ仕入先があるか表示されている順番に確認していく
        For II As Integer = 0 To gmrGrid.RowCount - 1

            ' Rows are walked in display order, and each row is compared only with the row
            ' directly above it.
            Dim strKEY As String = ObjToStr(gmrGrid.Rows(II).Cells("gct食品コード").Value)

            ' 『食品CODEがセット』されている
            ' 『DB仕入先コードがセット』されている
            Dim Int仕入先CD As Integer = ObjToInt(gmrGrid.Rows(II).Cells("gcn仕入先コード").Value)
            ' Within each run of consecutive rows with the same food code, the first row's
            ' supplier is copied to the rest. For example, A/10, A/20, B/30, B/40 becomes A/10,
            ' A/10, B/30, B/30. Non-adjacent rows such as A/10, B/30, A/50 are left unchanged.
            If strKEY = strNext食品CD AndAlso Int前仕入先CD <> -1 Then

                ' コードが同じだとその仕入先に一括変更
                gmrGrid.Rows(II).Cells("gcn仕入先コード").Value = Int前仕入先CD
                ' Each overwritten row is re-checked so its supplier-dependent display matches the
                ' new code.
                Fnc_CHK_B仕入先コード(II, False)

            Else
                ' A row whose food code differs from the one above becomes the new reference. Its
                ' supplier code is copied to the following rows with the same code.
                Int前仕入先CD = Int仕入先CD

            End If
            strNext食品CD = strKEY

        Next II

    End Sub

    ''' <summary>
    ''' 対象仕入先の前後を表示する
    ''' </summary>
    Private Sub Sub_ACT_対象仕入先前後(ByVal enm取得区分 As 取得区分,
                                 ByVal blnMessageDsp As Boolean)

        ' The current header supplier code is the base from which the previous or next supplier is
        ' fetched.
        Dim Int仕入先CODE As Integer = ObjToInt(gcn仕入先コード.Value)
        ' Nothing assigned to an Integer gives 0.
        Dim Int対象仕入先CODE As Integer = Nothing

        ' 対象仕入先の前後をＤＢから読み込む
        If Fnc_DB_Get対象仕入先情報(Int仕入先CODE, enm取得区分, Int対象仕入先CODE) <> Returns.Normal Then

            ' 該当データが無かった   
            Select Case enm取得区分

                ' When no next or previous supplier exists, the header value is left unchanged.
                ' The message is shown only when blnMessageDsp is True.
                Case 取得区分.次
                    If blnMessageDsp Then

                        '該当データがこれ以降ありません。
                        MessageID = ID.MSG5903
                        MessageItem1 = "仕入先"
                        MessageItem2 = Fnc_Get_TitleText()
                        MessageDsp()

                    End If

                Case 取得区分.前
                    If blnMessageDsp Then

                        '該当データがこれ以前にありません。
                        MessageID = ID.MSG5902
                        MessageItem1 = "仕入先"
                        MessageItem2 = Fnc_Get_TitleText()
                        MessageDsp()

                    End If

            End Select

        Else
            ' 対象仕入先のコードが[新たに]セットされた
            gcn仕入先コード.Value = Int対象仕入先CODE  ' 画面に表示
            ' The new code is written to the header and checked so its name is shown before any
            ' reread.
            Fnc_CHK_H仕入先コード(False)                'NAME（入力チェック含む）

            ' This branch uses the grid's row count at this moment, before any reread.
            If gmrGrid.RowCount = 0 Then
                ' 該当仕入先に該当データが無い場合コードにフォーカス
                gcn仕入先コード.Focus()
            Else
                ' The reread uses the new header code without the confirmation dialog.
                Fnc_ACT_読込(False)
            End If

        End If
        ' 項目選択
        Call SelectText(Me)

    End Sub


    ''' <summary>
    ''' 検索 ボタンが『クリック』される
    ''' </summary>
    Private Sub Sub_ACT_検索(sender As System.Windows.Forms.Control)

        ' Starting at Critical means that a branch which exits before calling a lookup leaves
        ' nothing written back.
        Dim enmReturn As Returns_Search = Returns_Search.Critical
        ' Header部設定済での項目検索
        If cntHead.Contains(sender) Then
            Select Case True
                ' With Select Case True, the first Case whose reference comparison holds is run.
                ' The branch is therefore chosen by which control raised the search.
                Case sender Is gcnグループ    ' 該当のコードセット

                    ' search報告書区分一覧 is called with 42 here, and with 6 for estimate classes and
                    ' order groups further down.
                    Using objEntity As New FDHOUKOK
                        Using objSearch As New Search
                            ' 対象データを表示（集金グループ）
                            enmReturn = objSearch.search報告書区分一覧(42, objEntity)
                        End Using
                        ' キャンセルが入力されたかを返す
                        If enmReturn = Returns_Search.Normal Then
                            ' コード画面に表示
                            gcnグループ.Value = objEntity.HOUCODE
                            ' NAME（入力チェック含む）の表示
                            Fnc_CHK_Hグループ(False)

                            ' 検索画面からの戻り場合は、画面の検証が行われない為
                            SelectNextControl(gcnグループ, True, True, True, True)
                        End If
                    End Using

                Case sender Is gcn学校コード

                    Using objEntity As New FDSCHOOLHD
                        Using objSearch As New Search
                            ' 対象データを表示
                            enmReturn = objSearch.search学校一覧(objEntity)
                        End Using
                        ' キャンセルが入力されたかを返す
                        If enmReturn = Returns_Search.Normal Then
                            ' コード画面に表示
                            gcn学校コード.Value = objEntity.SCHCODE
                            ' NAME（入力チェック含む）の表示
                            Fnc_CHK_H学校コード(False)

                            ' 検索画面からの戻り場合は、画面の検証が行われない為
                            SelectNextControl(gcn学校コード, True, True, True, True)
                        End If
                    End Using

                Case sender Is gcd使用日FR    ' 該当のコードセット

                    ' If the current FR value is not a valid date, the calendar opens on
                    ' 1900-01-01.
                    Dim DTEトレース As Date = #01/01/1900#
                    Dim DTE初期値 As Date
                    If ObjTryToDate(gcd使用日FR.Value, DTE初期値) <> Returns.Normal Then
                        DTE初期値 = #01/01/1900#
                    End If

                    Using objSearch As New Search

                        ' When parameter PARKBN8 is 1, the overload that also takes a display
                        ' condition is used. Otherwise the plain calendar is used.
                        If Pobjパラメータ01.PARKBN8 = 1 Then
                            ' 範囲検索が可
                            '（実行モードのダイヤログにて制御）
                            enmReturn = objSearch.search日付選択画面(DTE初期値, SKYDATE1F0.Enm表示条件.入力終了, DTEトレース)

                        Else
                            ' 対象データを表示
                            enmReturn = objSearch.search日付選択画面(DTE初期値, DTEトレース)
                        End If

                    End Using
                    ' キャンセルが入力されたかを返す
                    If enmReturn = Returns_Search.Normal Then
                        ' コード画面に表示
                        gcd使用日FR.Value = DTEトレース

                        ' 検索画面からの戻り場合は、画面の検証が行われない為
                        SelectNextControl(gcd使用日FR, True, True, True, True)
                    End If

                Case sender Is gcd使用日TO    ' 該当のコードセット

                    ' The TO lookup is seeded from the FR date, not from the current TO value, so
                    ' the calendar opens at the start of the range.
                    Dim DTEトレース As Date = #01/01/1900#  ' トレース用
                    Dim DTE初期開始日 As Date               ' 開始日を初期値として表示
                    If ObjTryToDate(gcd使用日FR.Value, DTE初期開始日) <> Returns.Normal Then
                        DTE初期開始日 = #01/01/1900#
                    End If
                    Using objSearch As New Search

                        If Pobjパラメータ01.PARKBN8 = 1 Then
                            ' 範囲検索が可
                            '（実行モードのダイヤログにて制御）
                            enmReturn = objSearch.search日付選択画面(DTE初期開始日, SKYDATE1F0.Enm表示条件.入力終了, DTEトレース)

                        Else
                            ' 対象データを表示
                            enmReturn = objSearch.search日付選択画面(DTE初期開始日, DTEトレース)
                        End If

                    End Using
                    ' キャンセルが入力されたかを返す
                    If enmReturn = Returns_Search.Normal Then
                        ' コード画面に表示
                        gcd使用日TO.Value = DTEトレース

                        ' 検索画面からの戻り場合は、画面の検証が行われない為
                        If 実行モード = 実行区分.使用日順 Then
                            ' In use-date order, TO is the last header item, so Sub_最終項目KeyEnter
                            ' runs. Exit Sub then also skips the SelectText(Me) at the end of this
                            ' method.
                            Call Sub_最終項目KeyEnter()
                            Exit Sub
                        Else
                            SelectNextControl(gcd使用日TO, True, True, True, True)
                        End If
                    End If

                Case sender Is gct食品コードFR OrElse sender Is gct食品コードTO   ' 該当のコードセット

                    ' 発注食品情報一覧
                    Using objEntity As New FDFODMST
                        Dim Str食品コードFr As String = String.Empty
                        Dim Str食品コードTo As String = String.Empty

                        ' When the use-date header is visible, both dates must parse. If either
                        ' does not, Exit Select leaves the lookup unopened and the Using block
                        ' still disposes the entity.
                        If cnt使用日.Visible Then
                            ' 見出し使用日の有り

                            Dim DTE使用日FR As Date
                            Dim DTE使用日TO As Date
                            If ObjTryToDate(gcd使用日FR.Value, DTE使用日FR) <> Returns.Normal Then
                                Exit Select
                            End If
                            If ObjTryToDate(gcd使用日TO.Value, DTE使用日TO) <> Returns.Normal Then
                                Exit Select
                            End If

                            ' 対象データを表示
                            Using objSearch As New Search
                                ' The dialog fills both FR and TO outputs, but only the field
                                ' matching the sender is written below.
                                enmReturn = objSearch.search発注食品情報一覧(DTE使用日FR, DTE使用日TO, Str食品コードFr, Str食品コードTo)
                            End Using

                        Else
                            ' 見出し使用日の無し

                            Using objSearch As New Search
                                enmReturn = objSearch.search発注食品情報一覧(Str食品コードFr, Str食品コードTo)
                            End Using

                        End If

                        ' キャンセルが入力されたかを返す
                        If enmReturn = Returns_Search.Normal Then
                            ' コード画面に表示
                            Select Case True
                                Case sender Is gct食品コードFR
                                    gct食品コードFR.Text = Str食品コードFr
                                    ' NAME（入力チェック含む）の表示
                                    Fnc_CHK_H食品コードFR(False)
                                Case sender Is gct食品コードTO
                                    gct食品コードTO.Text = Str食品コードTo
                                    ' NAME（入力チェック含む）の表示
                                    Fnc_CHK_H食品コードTO(False)
                            End Select

                            ' Only the TO field in food order counts as the last header item.
                            ' Choosing a code for FR moves on to the next control instead.
                            If 実行モード = 実行区分.食品順 AndAlso sender Is gct食品コードTO Then
                                Call Sub_最終項目KeyEnter()
                                Exit Sub
                            Else
                                ' 検索画面からの戻り場合は、画面の検証が行われない為
                                SelectNextControl(sender, True, True, True, True)
                            End If
                        End If
                    End Using

                ' Both estimate-class fields open the same category list and differ only in which
                ' field and check routine receive the code.
                Case sender Is gcn見積分類FR OrElse sender Is gcn見積分類TO  ' 該当のコードセット

                    Using objEntity As New FDHOUKOK
                        Using objSearch As New Search
                            ' 対象データを表示（見積分類）
                            enmReturn = objSearch.search報告書区分一覧(6, objEntity)
                        End Using
                        ' キャンセルが入力されたかを返す
                        If enmReturn = Returns_Search.Normal Then
                            ' コード画面に表示
                            ' NAME（入力チェック含む）の表示
                            Select Case True
                                Case sender Is gcn見積分類FR
                                    gcn見積分類FR.Value = objEntity.HOUCODE
                                    Fnc_CHK_H見積分類FR(False)
                                Case sender Is gcn見積分類TO
                                    gcn見積分類TO.Value = objEntity.HOUCODE
                                    Fnc_CHK_H見積分類TO(False)
                            End Select

                            ' As with food codes, only TO in estimate-class order finishes header
                            ' entry.
                            If 実行モード = 実行区分.見積分類順 AndAlso sender Is gcn見積分類TO Then
                                Call Sub_最終項目KeyEnter()
                                Exit Sub
                            Else
                                ' 検索画面からの戻り場合は、画面の検証が行われない為
                                SelectNextControl(sender, True, True, True, True)
                            End If
                        End If
                    End Using
                ' In supplier order, the supplier code is the last header item, so choosing one
                ' finishes header entry.
                Case sender Is gcn仕入先コード    ' 該当のコードセット

                    Using objEntity As New FDSIRMST
                        Using objSearch As New Search
                            ' 対象データを表示
                            enmReturn = objSearch.search仕入先一覧(objEntity)
                        End Using
                        ' キャンセルが入力されたかを返す
                        If enmReturn = Returns_Search.Normal Then
                            ' コード画面に表示
                            gcn仕入先コード.Value = objEntity.SIRCODE
                            ' NAME（入力チェック含む）の表示
                            Fnc_CHK_H仕入先コード(False)

                            If 実行モード = 実行区分.仕入先順 Then
                                Call Sub_最終項目KeyEnter()
                                Exit Sub
                            Else
                                ' 検索画面からの戻り場合は、画面の検証が行われない為
                                SelectNextControl(gcn仕入先コード, True, True, True, True)
                            End If
                        End If
                    End Using

            End Select


        Else
            ' MultiRow内で設定されている場合
            Select Case gmrGrid.CurrentCell.Name
                ' In the grid branch, the lookup is chosen by the current cell's name, not by the
                ' sender.
                Case "gct食品コード"
                    ' 食品コード マスタ

                    Using objEntity As New FDFODMST
                        Using objSearch As New Search
                            ' The food code currently in the row seeds the food search.
                            Dim Str検索食品 As String = ObjToStr(gmrGrid.GetValue(gmrGrid.CurrentCellPosition.RowIndex, "gct食品コード"))
                            ' 対象データを表示
                            enmReturn = objSearch.search食品一覧(Str検索食品, objEntity)
                        End Using
                        If enmReturn = Returns_Search.Normal Then        ' キャンセルが入力されたかを返す

                            ' 対象のコードをそのまま移送する
                            gmrGrid.CurrentCell.Value = objEntity.FODKEY
                            ' The row is checked immediately after the code is written, because
                            ' returning from the dialog does not run grid validation.
                            Fnc_CHK_B食品コード(gmrGrid.CurrentCellPosition.RowIndex, False, True)

                            ' The flag is set after the row check and before focus returns to the
                            ' grid.
                            FLG_Gridチェック済 = True
                            gmrGrid.Focus()

                            ' After a successful pick, the same Enter-style movement as in
                            ' gmrGrid_KeyDown is applied, depending on PARKBN10.
                            If Pobjパラメータ00.PARKBN10 = 1 Then
                                ' Enterキーで一行下に下移動
                                GrapeCity.Win.MultiRow.SelectionActions.MoveToNextRow.Execute(gmrGrid)
                            Else
                                ' Enterキーで列移動
                                GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell.Execute(gmrGrid)
                            End If
                        End If

                    End Using

                Case "gcn規格容量"
                    ' 規格 マスタ

                    Using objEntity As New FDKIKKFL
                        ' The spec lookup needs the row's food code, with spaces trimmed. When it
                        ' is empty, no dialog opens and the cell is left unchanged.
                        Dim Str検索食品 As String = ObjToStr(gmrGrid.Rows(gmrGrid.CurrentCellPosition.RowIndex).Cells("gct食品コード").Value).Trim
                        ' 検索状態の取得
                        If Str検索食品 <> String.Empty Then
                            ' 規格一覧
                            Using objSearch As New Search
                                enmReturn = objSearch.search食品規格一覧(Str検索食品, objEntity)
                            End Using
                            If enmReturn = Returns_Search.Normal Then        ' キャンセルが入力されたかを返す

                                ' 対象のコードをそのまま移送する
                                gmrGrid.CurrentCell.Value = objEntity.KIKIKOSURYO
                                ' The spec value is written and the row is re-checked. Focus and
                                ' movement then follow the same pattern as for food codes.
                                Fnc_CHK_B規格容量(gmrGrid.CurrentCellPosition.RowIndex, False, False)

                                FLG_Gridチェック済 = True
                                gmrGrid.Focus()

                                If Pobjパラメータ00.PARKBN10 = 1 Then
                                    ' Enterキーで一行下に下移動
                                    GrapeCity.Win.MultiRow.SelectionActions.MoveToNextRow.Execute(gmrGrid)
                                Else
                                    ' Enterキーで列移動
                                    GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell.Execute(gmrGrid)
                                End If
                            End If

                        End If

                    End Using

                Case "gcn仕入先コード"
                    ' 仕入先コード マスタ

                    Using objEntity As New FDSIRMST
                        Using objSearch As New Search
                            ' 対象データを表示
                            enmReturn = objSearch.search仕入先一覧(objEntity)
                        End Using
                        If enmReturn = Returns_Search.Normal Then        ' キャンセルが入力されたかを返す


                            ' 対象のコードをそのまま移送する
                            gmrGrid.CurrentCell.Value = objEntity.SIRCODE
                            ' The supplier chosen for the row is checked for that row only. No
                            ' bulk change is triggered from here.
                            Fnc_CHK_B仕入先コード(gmrGrid.CurrentCellPosition.RowIndex, False)

                            FLG_Gridチェック済 = True
                            gmrGrid.Focus()

                            If Pobjパラメータ00.PARKBN10 = 1 Then
                                ' Enterキーで一行下に下移動
                                GrapeCity.Win.MultiRow.SelectionActions.MoveToNextRow.Execute(gmrGrid)
                            Else
                                ' Enterキーで列移動
                                GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell.Execute(gmrGrid)
                            End If
                        End If

                    End Using

                ' Order groups use the same category list, 6, as the estimate-class header fields.
                Case "gcn発注群コード"
                    ' 発注群 マスタ

                    Using objEntity As New FDHOUKOK
                        Using objSearch As New Search
                            ' 対象データを表示（見積分類）
                            enmReturn = objSearch.search報告書区分一覧(6, objEntity)
                        End Using
                        If enmReturn = Returns_Search.Normal Then        ' キャンセルが入力されたかを返す

                            ' 対象のコードをそのまま移送する
                            gmrGrid.CurrentCell.Value = objEntity.HOUCODE
                            Fnc_CHK_B発注群コード(gmrGrid.CurrentCellPosition.RowIndex, False)

                            FLG_Gridチェック済 = True
                            gmrGrid.Focus()

                            If Pobjパラメータ00.PARKBN10 = 1 Then
                                ' Enterキーで一行下に下移動
                                GrapeCity.Win.MultiRow.SelectionActions.MoveToNextRow.Execute(gmrGrid)
                            Else
                                ' Enterキーで列移動
                                GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell.Execute(gmrGrid)
                            End If
                        End If

                    End Using

                ' The delivery-destination lookup uses the same school list as the header school
                ' code.
                Case "gcn納入先コード"
                    ' 納入先 マスタ

                    Using objEntity As New FDSCHOOLHD
                        Using objSearch As New Search
                            ' 対象データを表示
                            enmReturn = objSearch.search学校一覧(objEntity)
                        End Using
                        If enmReturn = Returns_Search.Normal Then        ' キャンセルが入力されたかを返す


                            ' 対象のコードをそのまま移送する
                            gmrGrid.CurrentCell.Value = objEntity.SCHCODE
                            ' The delivery destination is checked with the same argument pattern
                            ' as the food code before focus returns.
                            Fnc_CHK_B納入先コード(gmrGrid.CurrentCellPosition.RowIndex, False, True)

                            FLG_Gridチェック済 = True
                            gmrGrid.Focus()

                            If Pobjパラメータ00.PARKBN10 = 1 Then
                                ' Enterキーで一行下に下移動
                                GrapeCity.Win.MultiRow.SelectionActions.MoveToNextRow.Execute(gmrGrid)
                            Else
                                ' Enterキーで列移動
                                GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell.Execute(gmrGrid)
                            End If
                        End If

                    End Using
            End Select
        End If

        ' 項目選択
        Call SelectText(Me)
    End Sub


End Class
