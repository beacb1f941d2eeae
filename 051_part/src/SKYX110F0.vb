' Drives an entry screen for bid unit prices. The header takes a district, a target year and month
' and an order-group checkbox, and Enter on that checkbox loads matching rows through the stored
' procedure SKYX110S000Get入札単価マスタ into the MultiRow grid gmrGrid. The user then inserts, edits,
' looks up or deletes rows before saving. Grid rows live in a DataTable bound to gmrGrid, and the
' keys of deleted rows collect in dtDeleteData; a save sends both tables to SKYX110S100Set入札単価データ
' in one call. Each button click, and each function key routed through GcShortcut1 as a button
' click, goes through Fnc_ControlPracticable so only one action runs at a time. The current cell's
' row, index and name are cached on CellEnter, and searching, button state, Enter-key movement and
' focus restoration after dialogs all read that cache. Option Compare Text makes every string
' comparison in the class a text comparison rather than a binary one, so case is ignored, for
' example.
Option Compare Text
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.InputMan
Imports ItsAppBase
Imports ItsControls
Imports ItsCustom
Imports ItsEntity

''' <summary>
''' [SKYX110] 決定単価入力/選択フォーム
''' </summary>
''' <remarks>
''' </remarks>
Public Class SKYX110F0

#Region "定数"
    ''' <summary>
    ''' 年月下限
    ''' </summary>
    ''' <remarks></remarks>
    Public Const CintMinYear = 2000
    ''' <summary>
    ''' 入力チェック用定数 規格容量
    ''' </summary>
    ''' <remarks></remarks>
    Private Const Cint規格容量1 As Integer = 1
    ''' <summary>
    ''' Fnc_CHK_規格容量 accepts the capacities 1 and 1000 even when the food-spec master lookup finds
    ''' no matching row.
    ''' </summary>
    Private Const Cint規格容量1000 As Integer = 1000
#End Region

    ''=========================================================================
    ''プロパティ
    ''=========================================================================
#Region "プロパティ"
    ''-------------------------------------------------------------------------
    ''プロパティ 実行パラメータ
    ''-------------------------------------------------------------------------
    Public Property コマンドライン引数() As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(ByVal value As String())
            _コマンドライン引数 = value
        End Set
    End Property
#End Region

    ''=========================================================================
    ''列挙体
    ''=========================================================================
#Region "列挙体"

    ''' <summary>
    ''' Passed to Fnc_ControlPracticable. Begin tries to take the single-action lock and End
    ''' releases it.
    ''' </summary>
    Private Enum ProcessMode
        [End] = 0
        Begin = 1
    End Enum
    ''' <summary>
    ''' On means another action is already running. Off is both the idle state and the result of a
    ''' successful Begin, so callers go ahead only on Off.
    ''' </summary>
    Private Enum ProcessState
        Off = 0
        [On] = 1
    End Enum

#End Region

    ''=========================================================================
    ''変数
    ''=========================================================================
#Region "変数"
    ''-------------------------------------------------------------------------
    ''プロセス制御
    ''-------------------------------------------------------------------------
    ''実行パラメータ
    ''
    ''-------------------------------------------------------------------------
    Private _コマンドライン引数() As String
    ''-------------------------------------------------------------------------
    ''変数 処理状態
    ''-------------------------------------------------------------------------
    Private _ProcessState As ProcessState

    '----------------------------------------------------------------------------
    'フォーム制御
    '----------------------------------------------------------------------------
    '入力コントロール処理
    Private PobjTopControl As Control

    ''フラグ：新規行の挿入か判定
    Private blnFlg As Boolean = True

    ''データテーブル（削除行用）
    Private dtDeleteData As DataTable

    ''' <summary>
    ''' When True the grid is used for entry: the action buttons are shown, the grid is loaded in
    ''' Default view and focus moves into it after a load. When False the buttons are hidden, the
    ''' grid uses Row view and focus returns to the header.
    ''' </summary>
    Private blnKbn As Boolean = True

    'Gridの選択中のセルのRowIndex,ColumnIndex保持用
    Public intRIndex As Integer = 0
    ''' <summary>
    ''' intRIndex, intCIndex and strCName are refreshed on every CellEnter. FormClosing, delete,
    ''' cancel and declined saves use intRIndex and strCName to put the cursor back after a dialog.
    ''' Insert and delete also overwrite intRIndex with the row they work on.
    ''' </summary>
    Public intCIndex As Integer = 0
    ''' <summary>
    ''' Holds one of the GridCell名 cell names. The Enter handler, the search dispatcher,
    ''' double-click and Sub_SET_Button all branch on it, so it must be current before any of them
    ''' runs.
    ''' </summary>
    Public strCName As String = ""

#End Region

#Region "列挙子"
    ''' <summary>
    ''' Cell indexes passed to GetValue and SetValue for reading and writing grid cells by position.
    ''' They need not match the DataTable column order; for example 入札区分 is 14 here but is the
    ''' second column of the table.
    ''' </summary>
    Private Enum EnmGridCIndex As Integer
        入札区分 = 14
        入札区分名 = 2
        食品CD = 6
        食品名 = 3
        規格容量 = 0
        一個容量 = 15
        入数 = 7
        規格名 = 4
        単価 = 1
        業者CD = 13
        業者名 = 8
        有効期限 = 9
        産地区分 = 10
        産地 = 5
        メーカー名 = 11
        摘要 = 12
    End Enum

#End Region

#Region "定数"
    ''' <summary>
    ''' A typed 有効期限 must fall in this range, or Fnc_CHK_有効期限 rejects it with MSG_006.
    ''' </summary>
    Private Const CdtmMinDate As Date = #1/1/2000#
    Private Const CdtmMaxDate As Date = #12/31/9999#

    ''' <summary>
    ''' Column names for the grid DataTable, for the delete table and for the new rows built in
    ''' Sub_ACT_挿入.
    ''' </summary>
    Private Class 入札単価列名
        Public Const 年月 = "NTANYMD"
        Public Const 入札区分 = "NTANNYUSATU"
        Public Const 名称 = "HOUNAME"
        Public Const 食品CD = "NTANFCODE"
        Public Const 規格容量 = "NTANYORYO"
        Public Const 一個容量 = "NTANIKOYORYO"
        Public Const 地区CD = "NTANTIKU"
        Public Const 食品名称 = "FODNAME"
        Public Const 規格名称 = "KIKMEISO"
        Public Const 単価 = "NTANTANKA"
        Public Const 業者CD = "NTANGCODE"
        Public Const 業者名 = "NTANGNAME"
        Public Const 業者食品CD = "NTANGFCODE"
        Public Const 有効期限 = "NTANYUKO"
        Public Const 産地区分コード = "NTANYOBI1"
        Public Const 産地名 = "NTANSANTI"
        Public Const メーカー名 = "NTANMAKER"
        Public Const 摘要 = "NTANTEKIYO"
        Public Const 入数 = "KIKIRISU"
    End Class

    ''' <summary>
    ''' Cell names used with CellPosition and Rows(i)(name). editingControl_KeyDown compares
    ''' strCName with the same texts written as literals, so renaming a cell means changing both
    ''' places.
    ''' </summary>
    Private Class GridCell名
        Public Const 入札区分 = "gcn入札区分"
        Public Const 入札区分名 = "gct入札区分名"
        Public Const 食品CD = "gct食品コード"
        Public Const 規格容量 = "gcn規格容量"
        Public Const 単価 = "gcn単価"
        Public Const 業者CD = "gcn業者CD"
        Public Const 有効期限 = "gcd有効期限"
        Public Const 産地区分 = "gcn産地区分"
        Public Const 産地 = "gct産地"
        Public Const メーカー名 = "gctメーカー名"
        Public Const 摘要 = "gct摘要"
    End Class
    ''' <summary>
    ''' Names the bound-table column that Fnc_CHK_有効期限 writes when the expiry cell is empty. It
    ''' holds the same text as 入札単価列名.有効期限.
    ''' </summary>
    Private Class GridDT列名
        Public Const 有効期限 = "NTANYUKO"

    End Class

    ''' <summary>
    ''' Texts placed in SysMsg.MessageItem1 by the grid checks. Each check pairs its text with
    ''' message ID _001E and then moves the cursor to the offending cell.
    ''' </summary>
    Private Class OpeMsg
        Public Const MSG_001 As String = "食品コードを入力してください。"
        Public Const MSG_002 As String = "入力した食品CDの食品情報は登録されていません。"
        Public Const MSG_003 As String = "入力した規格容量は登録されていません。"
        Public Const MSG_004 As String = "同一の食品・規格容量のデータがすでに入力されています。"
        Public Const MSG_005 As String = "入力した業者CDの業者情報は登録されていません。"
        Public Const MSG_006 As String = "正しい有効期限を入力してください。"
        Public Const MSG_007 As String = "正しい産地区分を入力してください。"
        Public Const MSG_008 As String = "食品CDと規格容量が入力されていない行が存在します。"
        Public Const MSG_009 As String = "規格容量を入力してください。"
    End Class

#End Region

    ''' <summary>
    ''' [Form]フォームフラグ用変数
    ''' </summary>
    ''' <remarks></remarks>
    Private FLG_Gridチェック済 As Boolean
    ''' <summary>
    ''' [Form]フォームフラグ用変数
    ''' </summary>
    ''' <remarks></remarks>
    Private FLG_起動エラー As Boolean = False

    ''' <summary>Fキー処理フラグ</summary>
    Private FLG_Fkey As Boolean = True

    ''' <summary>
    ''' F10キー状態保持フラグ
    ''' </summary>
    Private isF10_Processed As Boolean = False

    ''' <summary>
    ''' F10ボタン処理 ProcessKeyPreview Overrideメソッド
    ''' </summary>
    ''' <param name="m"></param>
    ''' <returns></returns>
    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean

        'キーDownイベントはフォーカスがないと発生しないため、ProcessKeyPreviewオーバーライドメソッドにて実装

        If m.WParam = CType(Keys.F10, IntPtr) AndAlso '// F10キーの場合
            isF10_Processed = False AndAlso '// 処理実施直後ではない場合
            m.Msg = &H104 Then '// WM_SYSKEYDOWNイベントの場合

            ' Closing goes through Sub_ACT_終了 so the grid validation flag is set before
            ' Form_FormClosing asks for confirmation.
            Sub_ACT_終了() '//終了処理実行

        End If

        ' Reset on every previewed message, so a True value set by GcShortcut1_ShortcutKeyDown
        ' lasts only until the next key message passes through here. After that, a later F10 press
        ' can close the form again.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)                       '//システムへデフォルトの処理を行うよう投げる

    End Function

#Region "Formイベント"

    ''' <summary>
    ''' Form_Load (フォームロード処理)
    ''' </summary>
    ''' -------------------------------------------------------------------------
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Order matters here. Sub_INI_Grid creates dtDeleteData before Sub_CLR_Body clears its
        ' rows, and Fnc_CLR_Title_INIT fills the year and month before focus lands on gcn対象年.
        Try

            '// ------------------------------------------
            '//共通プログラム初期処理
            '// ------------------------------------------
            If Fnc_INI_Program() <> SysConst.Returns.OK Then
                ' The flag lets Form_FormClosing close without asking for confirmation.
                FLG_起動エラー = True
                Me.Close()
            End If

            'フォーム設定反映
            ControlSettings.SetIniForm(Me, Me.GcStylePlus1)

            'ショートカットキー設定
            Sub_INI_Shortcut()

            '// フォームタイトルセット 
            Me.Text = Common.FormTitle

            'Grid初期設定
            Sub_INI_Grid()

            'コントロールクリア
            Sub_CLR_Head(True)
            Sub_CLR_Body()

            'タイトル部を初期化する
            Fnc_CLR_Title_INIT()

            ' The screen starts in header mode: header and buttons are enabled, and the grid stays
            ' disabled until a load or an empty result enables it.
            Me.cntHead.Enabled = True
            Me.cntButtons1.Enabled = True
            Me.gmrGrid.Enabled = False
            ' Show is called before Focus because a control on a form that is not yet visible
            ' cannot take focus.
            Me.Show()

            Me.Focus()

            'ボタン内の文字を設定
            Sub_SET_Button()

            'Enter処理設定
            PobjTopControl = Me.gcn対象年

            ' PobjTopControl is the header control that Sub_ACT_取消 and Sub_ACT_読込 send focus back
            ' to.
            PobjTopControl.Focus()

            ControlSettings.SelectText(Me)

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Form_KeyDown (フォームキーダウンイベント)
    ''' </summary>
    ''' -------------------------------------------------------------------------
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' The form-level KeyDown for keys aimed at child controls is raised only while
            ' KeyPreview is True. Fnc_ControlPracticable turns KeyPreview on between Begin and
            ' End, so every key pressed during an action is marked handled here.
            e.Handled = True

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Form_FormClosing (フォームクロージングイベント)
    ''' </summary>
    ''' -------------------------------------------------------------------------
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Nothing runs when an earlier handler has already cancelled the close.
        Try


            '強制クローズ以外の処理
            If e.Cancel = False Then

                '// 起動エラー時は、問い合わせ無しでフォームクローズ
                If FLG_起動エラー = True Then
                    ' After a startup failure the form closes without the confirmation prompt.
                    Sub_Dispose()
                    Exit Sub
                End If

                '// 終了時メッセージ表示
                If AskMsg.MessageDsp(AskMsg.種別.終了時, Me.Text) = DialogResult.OK Then
                    Sub_Dispose()
                Else
                    ' Cancelling keeps the form open. When the grid is enabled, the cursor returns
                    ' to the cell cached by gmrGrid_CellEnter.
                    e.Cancel = True

                    'キャンセルした場合はフォーカス処理を行う
                    If Me.gmrGrid.Enabled = True Then
                        Me.gmrGrid.Focus()
                        gmrGrid.CurrentCellPosition = New CellPosition(Me.intRIndex, Me.strCName)
                    End If
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Form_Resize (フォームリサイズイベント)
    ''' </summary>
    ''' -------------------------------------------------------------------------
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub


#End Region


#Region "ステータスバーイベント"

    Private Sub GcStylePlus1_StyleChanged(sender As Object, e As GrapeCity.Win.Components.StyleChangedEventArgs) Handles GcStylePlus1.StyleChanged


        Try
            Dim theme = e.ThemeState

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "コントロールイベント"
    ''' <summary>
    ''' Panel_Enter (共通パネルEnter処理)
    ''' </summary>
    ''' -------------------------------------------------------------------------
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub Panel_Enter(ByVal sender As Object, ByVal e As System.EventArgs)



    End Sub

    ''' <summary>
    ''' Head_Controls_Enter (ヘッダーコントロールEnter処理)
    ''' </summary>
    ''' -------------------------------------------------------------------------
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub Head_Controls_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcnH地区CD.Enter, gcn対象年.Enter, gcn対象月.Enter, chk発注群.Enter
        ' Entering any header control makes Sub_SET_Button disable every action except 終了.
        Try

            Call Sub_SET_Button()

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Head_Controls_KeyDown (ヘッダーKeyDown処理）
    ''' </summary>
    ''' -------------------------------------------------------------------------
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub Head_Controls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcnH地区CD.KeyDown, gcn対象年.KeyDown, gcn対象月.KeyDown, chk発注群.KeyDown
        Try
            ' Enter walks the header in the order year, month, checkbox, and Enter on the checkbox
            ' loads the data. If the year or month check fails, focus stays on that control.
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                '対象年
                If sender Is Me.gcn対象年 Then
                    ' Only a zero year is rejected at this point, without a message. The lower
                    ' bound CintMinYear is checked by Fnc_CHK_Head when loading.
                    If Fnc_CHK_対象年() <> SysConst.Returns.OK Then
                        Exit Sub
                    End If
                    Me.gcn対象月.Focus()
                End If

                '対象月
                If sender Is Me.gcn対象月 Then
                    If Fnc_CHK_対象月() <> SysConst.Returns.OK Then
                        Exit Sub
                    End If
                    Me.chk発注群.Focus()
                End If
                '発注群
                If sender Is Me.chk発注群 Then
                    ' The load runs directly from the key handler rather than through
                    ' Fnc_ControlPracticable, so the busy lock is not taken for it.
                    Call Sub_ACT_読込()
                End If

            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub


    ''' <summary>
    ''' gmrGrid_Enter (Grid Enter処理)
    ''' </summary>
    ''' -------------------------------------------------------------------------
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub gmrGrid_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gmrGrid.Enter


        Try
            Call Sub_SET_Button()

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' gmrGrid_CellEnter (Grid CellEnter処理)
    ''' </summary>
    ''' -------------------------------------------------------------------------
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>コントロール変更時に「CurrentCell.RowIndex、ColumnIndex」が
    ''' 更新されるタイミングで行う処理
    ''' </remarks>
    Private Sub gmrGrid_CellEnter(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellEventArgs) Handles gmrGrid.CellEnter
        Try

            ' Later code reads these cached values instead of CurrentCellPosition. They must be
            ' updated before Sub_SET_Button runs, because it decides whether 検索 is enabled from
            ' strCName.
            Me.intRIndex = gmrGrid.CurrentCellPosition.RowIndex
            Me.intCIndex = gmrGrid.CurrentCellPosition.CellIndex
            Me.strCName = gmrGrid.CurrentCellPosition.CellName

            Call Sub_SET_Button()

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Grid値チェック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gmrGrid_CellValidating(sender As Object, e As GrapeCity.Win.MultiRow.CellValidatingEventArgs) Handles gmrGrid.CellValidating
        Try
            ' When a GcButton has focus the handler returns at once, so clicking a toolbar button
            ' does not commit the cell first.
            Dim objLastCntl As Control = Me.ActiveControl
            'ボタンにフォーカスがある場合はエラーチェックを行わない
            If TypeOf objLastCntl Is GrapeCity.Win.Buttons.GcButton Then
                Exit Sub
            End If

            '// エラーチェック済みの場合
            If Me.FLG_Gridチェック済 = True Then
                ' One-shot flag. The Enter handlers and Sub_ACT_終了 set it after committing
                ' themselves, so the validation that follows skips its own commit. It is cleared
                ' here for the next time.
                Me.FLG_Gridチェック済 = False
            Else
                ' In every other case the pending edit is committed, so the typed value reaches
                ' the bound DataTable before the cell is left.
                Me.gmrGrid.CommitEdit()

            End If



        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Attaches editingControl_KeyDown to whichever editing control the grid shows, because keys
    ''' typed while editing go to that control rather than to gmrGrid.KeyDown.
    ''' </summary>
    Private Sub gmrGrid_EditingControlShowing( _
                          ByVal sender As Object, _
                          ByVal e As EditingControlShowingEventArgs) _
                              Handles gmrGrid.EditingControlShowing

        Try
            Dim targetControl As Control = e.Control
            ' Exit Try leaves the handler without attaching anything.
            If targetControl Is Nothing Then Exit Try

            ' いったんイベントハンドラの登録を解除します。
            '※重複してイベントハンドラが呼び出されないようにするためです。
            RemoveHandler targetControl.KeyDown, AddressOf editingControl_KeyDown

            ' KeyDown イベントハンドラを追加します。
            AddHandler targetControl.KeyDown, AddressOf editingControl_KeyDown

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    'Enterキー移動メソッド呼び出し（行ったり来たり複数の列でキー操作できます）
    Private Sub editingControl_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            ' Enter commits the edit and then moves according to the cached cell name. Cells that
            ' have a master check move on only when the check passes; otherwise the check has
            ' already placed the cursor on the failing cell. A cell not listed, such as gcn規格容量,
            ' is committed but the cursor does not move.
            If e.KeyCode = Keys.Enter Then
                ' Set before CommitEdit so the CellValidating raised by the move does not commit a
                ' second time.
                Me.FLG_Gridチェック済 = True

                ' Enterキーによるオートスクロールを行わないようにします。
                e.Handled = True
                Me.gmrGrid.CommitEdit()

                Select Case Me.strCName
                    ' These literals must stay equal to the GridCell名 constants.
                    Case "gct入札区分名"
                        ' 次のセルへ
                        SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                    Case "gct食品コード"
                        If Fnc_CHK_食品CD(intRIndex) = SysConst.Returns.OK Then
                            ' 次のセルへ
                            SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                        End If
                    Case "gcn単価"
                        SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                    Case "gcn業者CD"
                        If Fnc_CHK_業者(Me.intRIndex) = SysConst.Returns.OK Then
                            SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                        End If
                    Case "gcd有効期限"
                        If Fnc_CHK_有効期限(Me.intRIndex) = SysConst.Returns.OK Then
                            SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                        End If
                    Case "gcn産地区分"
                        If Fnc_CHK_産地区分(Me.intRIndex) = SysConst.Returns.OK Then
                            SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                        End If
                    Case "gct産地"
                        SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                    Case "gctメーカー名"
                        SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                    Case "gct摘要"
                        ' Enter on 摘要 in the last row moves focus to the 更新 button instead of
                        ' wrapping around. For example, with 3 rows, row index 2 goes to 更新 while
                        ' rows 0 and 1 move to the next cell.
                        If Me.intRIndex = Me.gmrGrid.RowCount - 1 Then
                            Me.gcb更新.Focus()
                            Exit Sub
                        Else
                            SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                        End If

                End Select
            Else
                '/// ↑アシスト（ROWLEAVEトリガーに相当）
                If TypeOf sender Is GcTextBoxEditingControl Or TypeOf sender Is GcNumberEditingControl Then
                    Select Case e.KeyCode
                        Case Keys.Up
                            e.Handled = True
                            SelectionActions.MoveUp.Execute(Me.gmrGrid)
                        Case Keys.Down
                            e.Handled = True
                            SelectionActions.MoveDown.Execute(Me.gmrGrid)
                        Case Keys.Left
                            e.Handled = True
                            SelectionActions.MoveLeft.Execute(Me.gmrGrid)
                        Case Keys.Right
                            e.Handled = True
                            SelectionActions.MoveRight.Execute(Me.gmrGrid)
                    End Select
                End If
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''Enterキー移動メソッド呼び出し（行ったり来たり複数の列でキー操作できません）
    Private Sub gmrGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles gmrGrid.KeyDown
        ' Handles Enter when no editor is open. Only 入札区分名 advances from here; on other cells
        ' Enter just commits and sets the validation flag.
        Try
            ' Enterキーによるオートスクロールを行わない場合
            If e.KeyCode = Keys.Enter Then
                Me.FLG_Gridチェック済 = True
                ' Enterキーによるオートスクロールを行わないようにします。
                e.Handled = True
                Me.gmrGrid.CommitEdit()

                If Me.strCName = "gct入札区分名" Then
                    ' 次のセルへ
                    SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                End If

            Else
                '/// ↑アシスト（ROWLEAVEトリガーに相当）
                If TypeOf sender Is GcTextBoxEditingControl Or TypeOf sender Is GcNumberEditingControl Then
                    Select Case e.KeyCode
                        Case Keys.Up
                            e.Handled = True
                            SelectionActions.MoveUp.Execute(Me.gmrGrid)
                        Case Keys.Down
                            e.Handled = True
                            SelectionActions.MoveDown.Execute(Me.gmrGrid)
                        Case Keys.Left
                            e.Handled = True
                            SelectionActions.MoveLeft.Execute(Me.gmrGrid)
                        Case Keys.Right
                            e.Handled = True
                            SelectionActions.MoveRight.Execute(Me.gmrGrid)
                    End Select
                End If
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' gmrGrid_CellDoubleClick (Grid CellDoubleClick処理)
    ''' </summary>
    ''' -------------------------------------------------------------------------
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub gmrGrid_CellDoubleClick(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellEventArgs) Handles gmrGrid.CellDoubleClick
        ' Goes by the cached strCName rather than the event data. These five cells are the ones
        ' for which Sub_SET_Button enables 検索, and Sub_ACT_検索 has a branch for each. The search
        ' runs without the Fnc_ControlPracticable lock.
        Try
            '入札区分名
            '食品CD
            '規格容量
            '業者CD
            '産地区分
            If Me.strCName = GridCell名.入札区分名 _
            OrElse Me.strCName = GridCell名.食品CD _
            OrElse Me.strCName = GridCell名.規格容量 _
            OrElse Me.strCName = GridCell名.業者CD _
            OrElse Me.strCName = GridCell名.産地区分 Then
                Call Sub_ACT_検索()
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' ProcessCmdKey処理
    ''' </summary>
    ''' -------------------------------------------------------------------------
    ''' <param name="msg">イベント情報</param>
    ''' <param name="keyData">Keys列挙型キー情報</param>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#Region "共通ボタンメニューイベント"

    ''' <summary>
    ''' gcb挿入_Click (挿入ボタンクリック時処理)
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub gcb挿入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb挿入.Click

        Try
            ' Begin returns On only when another action already holds the lock. This click is then
            ' dropped and End is not called, so the running action keeps its lock.
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Call Sub_ACT_挿入()

            Finally
                ' Finally releases the lock and puts focus back on the grid, even if the insert
                ' throws.
                Me.Fnc_ControlPracticable(ProcessMode.End)
                Me.gmrGrid.Focus()
            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' gcb検索_Click (検索ボタンクリック時処理)
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub gcb検索_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb検索.Click

        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Me.FLG_Fkey = True
                Call Sub_ACT_検索()
            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)
                Me.gmrGrid.Focus()
            End Try


        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub


    ''' <summary>
    ''' gcb更新_Click (更新ボタンクリック時処理)
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub gcb更新_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb更新.Click

        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                ' Focus is not moved here because Sub_ACT_登録 positions it itself: in the header
                ' after a save, or on the cached cell after a declined confirmation.
                Call Sub_ACT_登録()

            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' gcb削除_Click (削除ボタンクリック時処理)
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub gcb削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb削除.Click

        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Me.FLG_Fkey = True
                Call Sub_ACT_行削除()

            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)

                Me.gmrGrid.Focus()

                '最終行を消した時用処理
                If Me.gmrGrid.RowCount > 0 Then
                    ' intRIndex still holds the index of the deleted row. For a middle row, the
                    ' cursor therefore lands on the row that moved up into its place. This step is
                    ' skipped when the grid is now empty.
                    gmrGrid.CurrentCellPosition = New CellPosition(Me.intRIndex, Me.strCName)
                End If

            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' gcb再試_Click (取消ボタンクリック時処理)
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub gcb再試_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb再試.Click

        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Me.FLG_Fkey = False
                ' True makes Sub_ACT_取消 ask for confirmation before it clears anything.
                Call Sub_ACT_取消(True)

            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub


    ''' <summary>
    ''' gcb終了_Click (終了ボタンクリック時処理)
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub gcb終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb終了.Click

        Try
            ' Closing does not check the Fnc_ControlPracticable lock, so 終了 is handled even while
            ' another action holds it.
            Call Sub_ACT_終了()


        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub


#End Region

#Region "起動"
    ''' <summary>
    ''' Fnc_INI_Program（初期処理）
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Fnc_INI_Program() As SysConst.Returns

        ' Always OK with this body, so the startup-error branch in Form_Load is never taken.
        Return SysConst.Returns.OK

    End Function

    ''' <summary>
    ''' Sub_INI_Shortcut（ショートカットキー設定）
    ''' </summary>
    ''' <remarks>
    ''' フォーム制御にショートカットコントロールを使用する
    ''' </remarks>
    Private Sub Sub_INI_Shortcut()

        '' ''ショートカットキー
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F4)
        ' Each key registered here maps to a button in GcShortcut1_ShortcutKeyDown. A key added
        ' here without a case there would only be marked handled.
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F5)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F6)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F7)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F9)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F10)

    End Sub

    ''' <summary>
    ''' Sub_INI_Grid(Gridコントロール初期化)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_Grid()


        ControlSettings.SetIniGrid_Entry(New SKYX110T0, Me.gmrGrid)

        'Enterキー挙動設定
        With gmrGrid
            ' Enterキーの標準ショートカットを削除します。
            .ShortcutKeyManager.Unregister(Keys.Enter)
            ' Enterキーでセル編集を開始するように登録します。
            .ShortcutKeyManager.Register(EditingActions.BeginEdit, Keys.Enter)
        End With

        ' データテーブルを作成
        Using dtbGrid As DataTable = Fnc_Create_GridDataTable()
            ' Binds an empty table with the full column set so inserts work before any load.
            ' Sub_SET_Display later replaces it with the read result.
            gmrGrid.DataSource = dtbGrid
        End Using

        'グリッドデータ部（削除行情報保持用）
        Using dtbDeleteData As DataTable = Fnc_Create_GridDeleteDataTable()
            ' dtDeleteData must exist before Form_Load calls Sub_CLR_Body, which clears its rows.
            dtDeleteData = dtbDeleteData
        End Using

    End Sub


#End Region


#Region "共通アクション処理"

    ''' <summary>
    ''' GcShortcut1_ShortcutKeyDown (共通ショートカット処理)
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト情報(MSで自動設定)</param>
    ''' <param name="e">イベント情報(MSで自動設定)</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Only the active form reacts, so keys meant for another open form are left alone. Each
        ' key becomes a PerformClick, so it goes through the same lock and focus handling as a
        ' mouse click.
        If Me Is ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F4
                    Me.gcb挿入.PerformClick()
                Case Keys.F5
                    Me.gcb検索.PerformClick()
                Case Keys.F6
                    Me.gcb更新.PerformClick()
                Case Keys.F7
                    Me.gcb削除.PerformClick()
                Case Keys.F9
                    Me.gcb再試.PerformClick()
                Case Keys.F10
                    ' Marks F10 as handled so ProcessKeyPreview does not also call Sub_ACT_終了 for
                    ' the same press.
                    isF10_Processed = True
                    Me.gcb終了.PerformClick()
            End Select
            ' Handled is set for every registered key, including keys with no case above.
            e.Handled = True
        End If

    End Sub


#End Region

#Region "共通处理"

    ''' <summary>
    ''' Sub_Dispose フォーム破棄処理 (プログラム終了時)
    ''' </summary>
    ''' -------------------------------------------------------------------------
    ''' <remarks></remarks>
    Private Sub Sub_Dispose()

    End Sub
    ''' <summary>
    ''' Fnc_ControlPracticable (処理制御関数)
    ''' </summary>
    ''' <param name="enmMode">処理モード(処理開始(Begin)、処理終了(End)</param>
    ''' <returns>処理状態(処理中(ON)、処理終了(OFF))</returns>
    ''' -------------------------------------------------------------------------
    ''' <remarks>
    ''' </remarks>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState
        ' On Begin, returns On at once if the lock is taken, and the caller must abort. Otherwise
        ' it takes the lock, turns on KeyPreview so Form_KeyDown swallows keys, shows the wait
        ' cursor, repaints and returns Off. On End, it restores the cursor, lets pending messages
        ' run, turns KeyPreview off and releases the lock.
        If enmMode = ProcessMode.Begin Then
            '処理中の場合、抜ける
            If _ProcessState = ProcessState.On Then Return ProcessState.On
            _ProcessState = ProcessState.On
            KeyPreview = True

            'カーソル変更
            Cursor = Cursors.WaitCursor
            Refresh()

        ElseIf enmMode = ProcessMode.End Then

            'カーソル変更
            Cursor = Cursors.Default
            ' DoEvents runs while the lock is still On. Clicks queued during the action are
            ' processed now and dropped by their own Begin check, and keys queued meanwhile are
            ' still swallowed by Form_KeyDown.
            Application.DoEvents()
            KeyPreview = False
            _ProcessState = ProcessState.Off

        End If

        ' Reached by every successful Begin and by every End, so Off here means the caller may go
        ' ahead.
        Return ProcessState.Off
    End Function

    ''' <summary>
    ''' Sub_ACT_読込 
    ''' </summary>
    ''' <remarks></remarks>
    ''' 名称：Sub_ACT_読込
    ''' 機能：入力された条件を基にデータを取得し、画面に表示する。
    ''' 戻値：なし
    Private Sub Sub_ACT_読込()

        ' Runs the header check, then the optional order-group build, then clears the body, reads,
        ' and switches the screen to grid entry. The read has three outcomes. OK shows the rows
        ' and puts the cursor on 単価 in row 0. NG_NORECORD shows a message and, in entry mode,
        ' inserts one blank row so the user can start typing. Anything else shows an error and
        ' leaves the header active.
        Dim _Ret As SysConst.Returns

        'ヘッドチェック
        If Fnc_CHK_Head() <> SysConst.Returns.OK Then
            Exit Sub
        End If

        'DB処理 発注用分類作成処理(発注群チェック時)
        If Me.chk発注群.Checked = True Then
            ' When the checkbox is ticked, SKYX110S300Set発注用分類 runs before the read, and the read
            ' procedure also receives @i発注群 = 1.
            _Ret = Fnc_DB_Set発注用分類()
        End If

        'ボディークリア
        Sub_CLR_Body()

        'DB取得 入札単価マスタ
        _Ret = Fnc_DB_Read入札単価()

        If _Ret = SysConst.Returns.OK Then
            'データ表示
            If Me.blnKbn = True Then
                gmrGrid.ViewMode = ViewMode.Default
            Else
                gmrGrid.ViewMode = ViewMode.Row
            End If
        ElseIf _Ret = SysConst.Returns.NG_NORECORD Then
            'データなしの場合
            SysMsg.MessageID = SysMsg.ID._014I
            SysMsg.MessageItem1 = "該当データがありません。"
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            ' With no rows, Sub_ACT_挿入 finds an empty grid, so Fnc_CHK_行 sets blnFlg True and the
            ' blank row goes to index 0. That is the row where the cursor is then placed.
            If Me.blnKbn = True Then

                gmrGrid.ViewMode = ViewMode.Default
                '挿入のみ
                Call Sub_ACT_挿入()
                'Gridの入力制御なら行うべき処理を行う
                Me.gmrGrid.Enabled = True
                Me.cntHead.Enabled = False
                'Grid読込終了後 グリッド活性化＆初項目アクティブ
                Me.gmrGrid.Focus()
                gmrGrid.CurrentCellPosition = New CellPosition(0, GridCell名.入札区分名)
            Else
                'Headerにフォーカスを移す
                Me.PobjTopControl.Focus()
            End If
            Exit Sub
        Else
            'その他エラー
            SysMsg.MessageID = SysMsg.ID._013E
            SysMsg.MessageItem1 = "読込"
            SysMsg.MessageDsp()
            Exit Sub
        End If

        'grid行選択後、再表示する
        If Me.blnKbn = True Then
            'Gridの入力制御なら行うべき処理を行う
            Me.gmrGrid.Enabled = True

            'Grid読込終了後 グリッド活性化＆初項目アクティブ
            Me.gmrGrid.Focus()
            ' In Row view the current cell is not set, so the grid keeps its own position.
            If gmrGrid.ViewMode = ViewMode.Default Then
                gmrGrid.CurrentCellPosition = New CellPosition(0, GridCell名.単価)
            End If
            Me.cntHead.Enabled = False
        Else
            'ヘッダー入力制御なら行うべき処理を行う
            Me.gmrGrid.Enabled = True
            'Grid読込終了後 グリッド活性化＆初項目アクティブ
            Me.PobjTopControl.Focus()
        End If

        ControlSettings.SelectText(Me)

    End Sub


    ''' <summary>
    ''' Sub_ACT_登録 入力データの登録・更新を行う
    ''' </summary>
    ''' <remarks></remarks>
    ''' 名称：Sub_ACT_登録
    ''' 機能：入力された明細データを登録、または更新する。
    ''' 戻値：なし
    Private Sub Sub_ACT_登録()

        '入力後のカーソル値を残すために処理開始時点で書く
        Me.gmrGrid.CommitEdit()

        'データの有無を確認する
        If Me.gmrGrid.Rows.Count = 0 And Me.dtDeleteData.Rows.Count = 0 Then
            ' A save is refused only when there are no grid rows and no pending deletions.
            ' Deleting every loaded row still leaves rows in dtDeleteData to send.
            SysMsg.MessageID = SysMsg.ID._001E
            SysMsg.MessageItem1 = "該当データがありません。"
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Exit Sub
        End If

        'チェック処理 (Grid)
        If Fnc_CHK_Grid() <> SysConst.Returns.OK Then
            Exit Sub
        End If


        'データの登録＆更新   
        SysMsg.MessageID = SysMsg.ID._004Q
        SysMsg.MessageItem1 = "更新しますか？"
        SysMsg.MessageItem2 = Common.ProgramName
        ' Confirmation comes after Fnc_CHK_Grid, so the dialog appears only for data that passes
        ' every row check.
        If SysMsg.MessageDsp() = DialogResult.OK Then

            '入札単価登録＆更新処理実行
            Using objDA As New DataAccess
                Try
                    'データ取得 
                    Dim dttData As DataTable = CType(Me.gmrGrid.DataSource, DataTable)
                    Dim _Ret As SysConst.Returns
                    ' The grid table and dtDeleteData go through Sub_DB_SetParam into one
                    ' procedure call on the DataAccess created above.
                    _Ret = Fnc_DB_Set入札単価(dttData, objDA)

                    If _Ret <> SysConst.Returns.OK Then
                        SysMsg.MessageID = SysMsg.ID._005E
                        SysMsg.MessageDsp()
                        ' On failure the screen keeps its rows and pending deletions, so the user
                        ' can try again.
                        Exit Sub
                    End If

                Catch ex As Exception
                    Common.ErrMsgDsp(ex)
                    Exit Sub
                End Try
            End Using

            'クリア
            Sub_ACT_取消(False)
        Else

            ' Declining keeps the data and returns the cursor to the cached cell, if any rows
            ' exist.
            Me.gmrGrid.Focus()
            'フォーカスのあった箇所を戻す
            If gmrGrid.RowCount > 0 Then
                gmrGrid.CurrentCellPosition = New CellPosition(Me.intRIndex, Me.strCName)
            End If

        End If

        ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' Sub_ACT_挿入 グリッドに新しい行を挿入する。
    ''' </summary>
    ''' <remarks></remarks>
    ''' 名称：Sub_ACT_挿入
    ''' 機能：フォーカスがあった行の上に新しい行を挿入する
    ''' 戻値：なし
    Private Sub Sub_ACT_挿入()
        '記入中のセルをCommitする
        Me.gmrGrid.CommitEdit()

        ' Inserts a blank row at index 0 when the grid was empty; otherwise it inserts at the
        ' current row, so the new row appears above it. For example, with the cursor on row 2 of
        ' 5, the new row becomes row 2 and the old one moves to row 3. Fnc_CHK_行 must run first:
        ' it refuses the insert while any row lacks both food code and capacity, and it sets
        ' blnFlg from the row count.
        Dim 年月 As Date
        Dim 有効期限 As Date

        'ヘッド及びグリッドチェック処理
        If Fnc_CHK_行() <> SysConst.Returns.OK Then
            Exit Sub
        End If
        '--------------------------------------


        '挿入行が無い場合
        If Me.blnFlg = True Then
            Me.intRIndex = 0
        Else
            ''選択行がある場合、その行に挿入する
            Me.intRIndex = gmrGrid.CurrentCellPosition.RowIndex
        End If
        Dim dtbGrid As DataTable = CType(Me.gmrGrid.DataSource, DataTable)

            Dim dr As DataRow = dtbGrid.NewRow
            '列の値設定
            dr.BeginEdit()
            Try
                ' The header year and month are joined as year/month/01, so month 4 gives the
                ' first day of month 4. If the text does not parse, 年月 stays DBNull in the new
                ' row.
                If SysValope.ObjTryToDate(CStr(Me.gcn対象年.Value) & "/" & CStr(Me.gcn対象月.Value) & "/01", 年月) = SysConst.Returns.OK Then
                    dr(入札単価列名.年月) = 年月

                End If
                ' Numeric columns start at 0 and text columns at an empty string. The district
                ' comes from the header control.
                dr(入札単価列名.入札区分) = 0
                dr(入札単価列名.名称) = ""
                dr(入札単価列名.食品CD) = ""
                dr(入札単価列名.規格容量) = 0
                dr(入札単価列名.一個容量) = 0
                dr(入札単価列名.地区CD) = SysValope.ObjToInt(Me.gcnH地区CD.Value)
                dr(入札単価列名.食品名称) = ""
                dr(入札単価列名.規格名称) = ""
                dr(入札単価列名.単価) = 0
                dr(入札単価列名.業者CD) = 0
                dr(入札単価列名.業者名) = ""
                dr(入札単価列名.業者食品CD) = 0
                If SysValope.ObjTryToDate(CStr(Me.gcn対象年.Value) & "/" & CStr(Me.gcn対象月.Value) & "/01", 有効期限) = SysConst.Returns.OK Then
                    ' The expiry defaults to the last day of the target month: the first day plus
                    ' one month, minus one day. Month 4 gives day 30, and month 2 of a leap year
                    ' gives day 29.
                    dr(入札単価列名.有効期限) = 有効期限.AddMonths(1).AddDays(-1)
                End If
                ' 産地区分コード defaults to 9. On save, Fnc_CHK_産地区分 looks this code up like any other.
                dr(入札単価列名.産地区分コード) = 9
                dr(入札単価列名.産地名) = ""
                dr(入札単価列名.メーカー名) = ""
                dr(入札単価列名.摘要) = ""
                dr(入札単価列名.入数) = 0

                ''挿入する場合
            Finally
                ' EndEdit runs in Finally, so the row leaves edit mode even if a column assignment
                ' throws.
                dr.EndEdit()
            End Try
            ' InsertAt puts the row before the existing row at that index, or at the end when the
            ' index equals the row count.
            dtbGrid.Rows.InsertAt(dr, Me.intRIndex)

        'セル制御
        Me.gmrGrid.Rows(Me.intRIndex)(GridCell名.入札区分名).Selectable = True
        ' The key cells of the new row are made selectable, and 食品CD is made editable, so the user
        ' can type the identifying values.
        Me.gmrGrid.Rows(Me.intRIndex)(GridCell名.食品CD).Selectable = True
        Me.gmrGrid.Rows(Me.intRIndex)(GridCell名.食品CD).ReadOnly = False
        Me.gmrGrid.Rows(Me.intRIndex)(GridCell名.規格容量).Selectable = True

        '入札区分名のセルを配置する
        gmrGrid.CurrentCellPosition = New CellPosition(Me.intRIndex, GridCell名.入札区分名)
        ' After the first insert blnFlg is False, so later inserts go to the current row.
        Me.blnFlg = False
        ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' Sub_ACT_検索 (Grid検索ボタン処理)
    ''' </summary>
    ''' 名称：Sub_ACT_検索
    ''' 機能：選択されたセルの検索画面を表示する。
    ''' 戻値：なし
    Private Sub Sub_ACT_検索()

        ' Branches on the cached cell name. Each branch opens a search dialog through
        ' ItsSearch.Search, writes the chosen values into the current row, re-runs the matching
        ' check to refresh display names, and moves to the next cell when the check passes. Cancel
        ' leaves the row unchanged.
        Dim _Ret As SysConst.Returns_Search = SysConst.Returns_Search.Cancel

        Select Case Me.strCName
            Case GridCell名.入札区分名
                '----------
                '入札区分
                Using dtl As New FDHOUKOK
                    Using objSearch As New ItsSearch.Search
                        ' The same list search takes 32 here and 33 in the 産地区分 branch.
                        ' Fnc_CHK_産地区分 also uses 33 for its lookup.
                        _Ret = objSearch.search報告書区分一覧(32, dtl)
                    End Using

                    If _Ret = SysConst.Returns_Search.OK Then
                        'Gridに設定する
                        Me.gmrGrid.SetValue(Me.intRIndex, EnmGridCIndex.入札区分, dtl.HOUCODE)
                        Me.gmrGrid.SetValue(Me.intRIndex, Me.intCIndex, dtl.HOUNAME)

                        '次のセルに移動する
                        SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)

                    End If
                End Using

            Case GridCell名.食品CD
                '----------
                '食品情報
                Using dtl As New FDFODMST
                    Using objSearch As New ItsSearch.Search
                        ' The search starts from whatever food code is already typed in the row.
                        _Ret = objSearch.search食品一覧(SysValope.ObjToStr(Me.gmrGrid.GetValue(Me.intRIndex, GridCell名.食品CD)), dtl)
                    End Using


                    If _Ret = SysConst.Returns_Search.OK Then
                        'Gridに設定する
                        Me.gmrGrid.SetValue(Me.intRIndex, Me.intCIndex, dtl.FODKEY)

                        '食品CDの再チェック(食品名称表示を兼ねる)
                        If Fnc_CHK_食品CD(Me.intRIndex) = SysConst.Returns.OK Then
                            '食品CDなら規格容量を取得する
                            '規格容量に移動する
                            SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)

                            Using dtlK As New FDKIKKFL
                                Using objSearchK As New ItsSearch.Search
                                    ' After a food is chosen and passes its check, the cursor
                                    ' moves to 規格容量 and the spec search opens at once for that
                                    ' food. Cancelling it leaves the cursor on 規格容量 with the old
                                    ' capacity.
                                    _Ret = objSearchK.search食品規格一覧(SysValope.ObjToStr(Me.gmrGrid.GetValue(Me.intRIndex, EnmGridCIndex.食品CD)), dtlK)
                                End Using

                                If _Ret = SysConst.Returns_Search.OK Then
                                    'Gridに設定する
                                    Me.gmrGrid.SetValue(Me.intRIndex, EnmGridCIndex.規格容量, dtlK.KIKSURYO)
                                    Me.gmrGrid.SetValue(Me.intRIndex, EnmGridCIndex.入数, dtlK.KIKIRISU)
                                    Me.gmrGrid.SetValue(Me.intRIndex, EnmGridCIndex.規格名, dtlK.KIKMEISO)
                                    Me.gmrGrid.SetValue(Me.intRIndex, EnmGridCIndex.一個容量, dtlK.KIKIKOSURYO)

                                    '規格容量の再チェック
                                    If Fnc_CHK_規格容量(Me.intRIndex) = SysConst.Returns.OK Then
                                        '規格容量正しいなら次の項目へ
                                        SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)

                                    End If
                                End If
                            End Using
                        End If
                    End If
                End Using
            Case GridCell名.規格容量
                '規格容量一覧検索
                Using dtlK As New FDKIKKFL
                    Using objSearchK As New ItsSearch.Search
                        _Ret = objSearchK.search食品規格一覧(SysValope.ObjToStr(Me.gmrGrid.GetValue(Me.intRIndex, EnmGridCIndex.食品CD)), dtlK)
                    End Using

                    If _Ret = SysConst.Returns_Search.OK Then
                        'Gridに設定する
                        Me.gmrGrid.SetValue(Me.intRIndex, Me.intCIndex, dtlK.KIKSURYO)
                        Me.gmrGrid.SetValue(Me.intRIndex, EnmGridCIndex.入数, dtlK.KIKIRISU)
                        Me.gmrGrid.SetValue(Me.intRIndex, EnmGridCIndex.規格名, dtlK.KIKMEISO)
                        Me.gmrGrid.SetValue(Me.intRIndex, EnmGridCIndex.一個容量, dtlK.KIKIKOSURYO)

                        '規格容量の再チェック
                        If Fnc_CHK_規格容量(Me.intRIndex) = SysConst.Returns.OK Then
                            '規格容量正しいなら次の項目へ
                            SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)

                        End If
                    End If
                End Using
            Case GridCell名.業者CD
                '仕入先データ検索
                Using dtl As New FDSIRMST
                    Using objSearch As New ItsSearch.Search
                        ' The vendor search takes no starting value from the row.
                        _Ret = objSearch.search仕入先一覧(dtl)
                    End Using

                    If _Ret = SysConst.Returns_Search.OK Then
                        'Gridに設定する
                        Me.gmrGrid.SetValue(Me.intRIndex, Me.intCIndex, dtl.SIRCODE)
                        '業者CD再チェック
                        If Fnc_CHK_業者(Me.intRIndex) = SysConst.Returns.OK Then
                            SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                        End If
                    End If
                End Using
            Case GridCell名.産地区分
                '産地区分検索
                Using dtl As New FDHOUKOK
                    Using objSearch As New ItsSearch.Search
                        _Ret = objSearch.search報告書区分一覧(33, dtl)
                    End Using

                    If _Ret = SysConst.Returns_Search.OK Then
                        'Gridに設定する
                        Me.gmrGrid.SetValue(Me.intRIndex, Me.intCIndex, dtl.HOUCODE)
                        '産地区分再チェック
                        If Fnc_CHK_産地区分(Me.intRIndex) = SysConst.Returns.OK Then
                            '次のセル（産地名）へ
                            SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)

                        End If

                    End If
                End Using


        End Select
        ' Runs after every branch, including a cancelled search.
        ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' Sub_ACT_行削除 (Grid行削除時の処理）
    ''' </summary>
    ''' <remarks></remarks>
    ''' 名称：Sub_ACT_行削除
    ''' 機能：画面上で選択された行を削除する
    ''' 戻値：なし
    Private Sub Sub_ACT_行削除()

        'Grid内の選択された行のインデックスを取得し、その行を削除する

        If gmrGrid.RowCount < 1 Then
            Exit Sub
        End If

        SysMsg.MessageID = SysMsg.ID._011Q
        SysMsg.MessageItem1 = "この行を削除します。"
        SysMsg.MessageItem2 = Common.ProgramName
        If SysMsg.MessageDsp() <> DialogResult.OK Then
            Me.gmrGrid.Focus()
            gmrGrid.CurrentCellPosition = New CellPosition(Me.intRIndex, Me.strCName)
            Exit Sub
        End If

        ' The row index is taken from the grid after the dialog, not from the cache.
        Me.intRIndex = gmrGrid.CurrentCellPosition.RowIndex

        Dim dtbGrid As DataTable = CType(Me.gmrGrid.DataSource, DataTable)

            '削除データテーブルに格納
            Dim dr As DataRow = Me.dtDeleteData.NewRow
            dr.BeginEdit()
            Try
                ' Key columns are copied by position: 0 年月, 3 食品CD, 4 規格容量, 5 一個容量 and 6 地区CD.
                ' This is the column order built by Fnc_Create_GridDataTable, and a table bound
                ' from the read procedure must keep the same order.
                dr(入札単価列名.年月) = dtbGrid.Rows(Me.intRIndex).Item(0)
                dr(入札単価列名.食品CD) = dtbGrid.Rows(Me.intRIndex).Item(3)
                dr(入札単価列名.規格容量) = dtbGrid.Rows(Me.intRIndex).Item(4)
                dr(入札単価列名.一個容量) = dtbGrid.Rows(Me.intRIndex).Item(5)
                dr(入札単価列名.地区CD) = dtbGrid.Rows(Me.intRIndex).Item(6)
            Finally
                dr.EndEdit()
            End Try
            ' dtDeleteData keeps collecting keys until a save sends it or Sub_CLR_Body empties it.
            ' Deleting a row that was inserted and never saved also records its keys. The grid row
            ' is then removed from the table outright, so only dtDeleteData remembers it.
            Me.dtDeleteData.Rows.Add(dr)

            '対象行を削除
            dtbGrid.Rows.RemoveAt(Me.intRIndex)


        ' Buttons are refreshed because the grid may now be empty, which disables 検索.
        Sub_SET_Button()

        ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' Sub_ACT_取消 画面上で入力された状態の取消を行い、初期表示の状態に戻す
    ''' </summary>
    ''' <remarks></remarks>
    ''' 名称：Sub_ACT_取消
    ''' 機能：画面上で入力された状態の取消を行い、初期表示の状態に戻す
    ''' 戻値：なし
    Private Sub Sub_ACT_取消(ByVal bolFlg As Boolean)

        '入力後の状態をクリアする場合
        If bolFlg = True Then
            ' bolFlg is True from the 取消 button, which asks first. False is passed after a
            ' successful save, which resets without asking.
            SysMsg.MessageID = SysMsg.ID._014Q
            SysMsg.MessageItem1 = "処理の取消を行います。"
            SysMsg.MessageItem2 = Common.ProgramName
            If SysMsg.MessageDsp() <> DialogResult.OK Then
                Me.gmrGrid.Focus()
                If gmrGrid.RowCount > 0 Then
                    gmrGrid.CurrentCellPosition = New CellPosition(Me.intRIndex, Me.strCName)
                End If

                Exit Sub
            End If
        End If

        'ボディークリア
        Sub_CLR_Body()

        ''ヘッドクリア
        Sub_CLR_Head(True)

        'ヘッダー入力制御なら行うべき処理を行う
        Me.cntHead.Enabled = True
        ' Returns the screen to header mode: grid rows and pending deletions cleared, 地区CD reset,
        ' header enabled and grid disabled. The year and month keep their values.
        Me.PobjTopControl.Focus()
        Me.gmrGrid.Enabled = False
        ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' Sub_ACT_終了 終了処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub Sub_ACT_終了()

        ' Set so the CellValidating raised when the grid loses focus during closing does not
        ' commit the edit. The confirmation itself happens in Form_FormClosing.
        Me.FLG_Gridチェック済 = True

        Me.Close()
    End Sub


    ''' <summary>
    ''' Fnc_CHK_Head (Head入力チェック処理）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' 
    Private Function Fnc_CHK_Head() As SysConst.Returns

        'ヘッドチェック (対象年チェック処理)
        If Fnc_CHK_対象年() <> SysConst.Returns.OK Then
            Return SysConst.Returns.NG
        End If

        'ヘッドチェック (対象月チェック処理)
        If Fnc_CHK_対象月() <> SysConst.Returns.OK Then
            Return SysConst.Returns.NG
        End If

        'ヘッドチェック (対象年月チェック処理)
        If Fnc_CHK_対象年月() <> SysConst.Returns.OK Then
            ' For example, year 1999 with month 5 passes the two nonzero checks, then fails here
            ' with message _012E and focus on the year.
            Return SysConst.Returns.NG
        End If

        Return SysConst.Returns.OK
    End Function

#End Region

#Region "チェック処理"
    ''' <summary>
    ''' Fnc_CHK_対象年 (対象年チェック処理)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>

    Private Function Fnc_CHK_対象年() As SysConst.Returns

        'ヘッドチェック (対象年)
        If Me.gcn対象年.Value = 0 Then
            ' Returns NG without a message, so the Enter handler leaves focus where it is.
            Return SysConst.Returns.NG
        End If

        Return SysConst.Returns.OK
    End Function

    ''' <summary>
    ''' Fnc_CHK_対象月 (対象月チェック処理)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>

    Private Function Fnc_CHK_対象月() As SysConst.Returns

        'ヘッドチェック (対象月)
        If Me.gcn対象月.Value = 0 Then
            Return SysConst.Returns.NG
        End If

        Return SysConst.Returns.OK
    End Function

    ''' <summary>
    ''' Fnc_CHK_対象年月 (対象年月チェック処理)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>

    Private Function Fnc_CHK_対象年月() As SysConst.Returns

        'ヘッドチェック (対象年月）
        If Me.gcn対象年.Value < CintMinYear Then
            ' Only the year's lower bound CintMinYear is checked here.
            SysMsg.MessageID = SysMsg.ID._012E
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()

            Me.gcn対象年.Focus()
            Return SysConst.Returns.NG
        End If

        Return SysConst.Returns.OK
    End Function

    ''' <summary>
    ''' Fnc_CHK_Grid (Grid入力チェック処理）
    ''' </summary>
    ''' <returns>SysConst.Returns</returns>
    ''' <remarks>OK/NG</remarks>
    Private Function Fnc_CHK_Grid() As SysConst.Returns

        ' Rows are checked from top to bottom, and within each row in the order food, capacity,
        ' vendor, expiry, origin. The first failure stops the loop; that check has already shown
        ' its message and placed the cursor.
        For i As Integer = 0 To gmrGrid.RowCount - 1

            '食品CDチェック処理
            If Fnc_CHK_食品CD(i) <> SysConst.Returns.OK Then
                Return SysConst.Returns.NG
            End If

            '規格容量チェック処理
            If Fnc_CHK_規格容量(i) <> SysConst.Returns.OK Then
                Return SysConst.Returns.NG
            End If

            '業者チェック処理
            If Fnc_CHK_業者(i) <> SysConst.Returns.OK Then
                Return SysConst.Returns.NG
            End If

            '有効期限チェック処理
            If Fnc_CHK_有効期限(i) <> SysConst.Returns.OK Then
                Return SysConst.Returns.NG
            End If

            '産地区分チェック処理
            If Fnc_CHK_産地区分(i) <> SysConst.Returns.OK Then
                Return SysConst.Returns.NG
            End If

        Next

        Return SysConst.Returns.OK
    End Function

    ''' <summary>
    ''' Fnc_CHK_食品CD (食品CD入力チェック処理）
    ''' </summary>
    ''' <returns>SysConst.Returns </returns>
    ''' <remarks>OK/NG</remarks>
    Private Function Fnc_CHK_食品CD(ByVal intRowIndex As Integer) As SysConst.Returns
        'チェック (食品CD)
        Dim str食品コード As String = SysValope.ObjToStr(Me.gmrGrid.GetValue(intRowIndex, EnmGridCIndex.食品CD))
        ' An empty code fails at once. Otherwise the food master lookup either fills 食品名 or clears
        ' it and fails. Because of this name refresh, the Enter handler and the search call this
        ' check.
        If str食品コード = "" Then
            SysMsg.MessageID = SysMsg.ID._001E
            SysMsg.MessageItem1 = OpeMsg.MSG_001
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Me.gmrGrid.Focus()
            gmrGrid.CurrentCellPosition = New CellPosition(intRowIndex, GridCell名.食品CD)
            Return SysConst.Returns.NG
        Else
            Try
                'マスタ存在チェック
                Using dtlSHO As New FDFODMST, Comm As New ItsCustom.Master
                    If Comm.GetFDFODMST(str食品コード, dtlSHO) = SysConst.Returns.OK Then
                        Me.gmrGrid.SetValue(intRowIndex, EnmGridCIndex.食品名, dtlSHO.FODNAME)
                    Else
                        Me.gmrGrid.SetValue(intRowIndex, EnmGridCIndex.食品名, "")

                        SysMsg.MessageID = SysMsg.ID._001E
                        SysMsg.MessageItem1 = OpeMsg.MSG_002
                        SysMsg.MessageItem2 = Common.ProgramName
                        SysMsg.MessageDsp()
                        Me.gmrGrid.Focus()
                        gmrGrid.CurrentCellPosition = New CellPosition(intRowIndex, GridCell名.食品CD)
                        Return SysConst.Returns.NG
                    End If
                End Using
            Finally
                ' SelectText runs on every exit path, including the Return inside the Using block.
                ControlSettings.SelectText(Me)
            End Try
        End If

        Return SysConst.Returns.OK
    End Function

    ''' <summary>
    ''' Fnc_CHK_行 (Grid内の複数行に食品CDと規格容量の入力を必須にする)
    ''' </summary>
    ''' <returns>SysConst.Returns</returns>
    ''' <remarks>OK/NG</remarks>
    Private Function Fnc_CHK_行() As SysConst.Returns
        ' blnFlg records whether the grid is empty. Sub_ACT_挿入 reads it right after this call to
        ' choose the insert position.
        If gmrGrid.RowCount > 0 Then
            Me.blnFlg = False
        Else
            Me.blnFlg = True
        End If

        For i As Integer = 0 To gmrGrid.RowCount - 1
            ' A row fails only when its food code is empty and its capacity is also 0. A row with
            ' just one of them filled passes here and is caught by Fnc_CHK_Grid on save.
            If SysValope.ObjToStr(Me.gmrGrid.GetValue(i, EnmGridCIndex.食品CD)) = "" And SysValope.ObjToInt(Me.gmrGrid.GetValue(i, EnmGridCIndex.規格容量)) = 0 Then
                SysMsg.MessageID = SysMsg.ID._001E
                SysMsg.MessageItem1 = OpeMsg.MSG_008
                SysMsg.MessageItem2 = Common.ProgramName
                SysMsg.MessageDsp()
                Me.gmrGrid.Focus()
                gmrGrid.CurrentCellPosition = New CellPosition(i, GridCell名.食品CD)
                Return SysConst.Returns.NG
            End If
        Next

        Return SysConst.Returns.OK
    End Function
    ''' <summary>
    ''' Fnc_CHK_規格容量 (規格容量入力チェック処理)
    ''' </summary>
    ''' <param name="intRowIndex"></param>
    ''' <returns>SysConst.Returns</returns>
    ''' <remarks>OK/NG</remarks>
    Private Function Fnc_CHK_規格容量(ByVal intRowIndex As Integer) As SysConst.Returns

        '食品規格マスタ参照　食品CD、規格容量が存在するか
        'マスタ存在チェック
        Dim str食品CD As String = SysValope.ObjToStr(Me.gmrGrid.GetValue(intRowIndex, EnmGridCIndex.食品CD))
        ' A capacity of 0 is rejected first, so the master lookup never receives 0.
        Dim dec規格容量 As Decimal = SysValope.ObjToDec(Me.gmrGrid.GetValue(intRowIndex, EnmGridCIndex.規格容量))

        If dec規格容量 = 0 Then
            SysMsg.MessageID = SysMsg.ID._001E
            SysMsg.MessageItem1 = OpeMsg.MSG_009
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Me.gmrGrid.Focus()
            gmrGrid.CurrentCellPosition = New CellPosition(intRowIndex, GridCell名.規格容量)
            Return SysConst.Returns.NG
        End If

        'マスタ照合
        If Fnc_DB_Check規格容量(str食品CD, dec規格容量) <> SysConst.Returns.OK Then
            ' A capacity missing from the food-spec master is still accepted when it equals
            ' Cint規格容量1 or Cint規格容量1000. For example, capacity 1000 passes without a spec row,
            ' while 500 without one fails with MSG_003.
            If Not (dec規格容量 = Cint規格容量1 Or dec規格容量 = Cint規格容量1000) Then
                SysMsg.MessageID = SysMsg.ID._001E
                SysMsg.MessageItem1 = OpeMsg.MSG_003
                SysMsg.MessageItem2 = Common.ProgramName
                SysMsg.MessageDsp()
                Me.gmrGrid.Focus()
                gmrGrid.CurrentCellPosition = New CellPosition(intRowIndex, GridCell名.規格容量)
                Return SysConst.Returns.NG
            End If
        End If


        '行チェック　同一の食品CDと規格容量の重複確認
        For i As Integer = 0 To gmrGrid.RowCount - 1
            ' Checks for duplicates against every other row. Under Option Compare Text the food
            ' codes compare as text, so codes that differ only in letter case count as equal. For
            ' example, rows 1 and 3 holding the same code with capacity 20 fail whichever of the
            ' two is checked.
            If i <> intRowIndex Then
                If str食品CD = SysValope.ObjToStr(Me.gmrGrid.GetValue(i, EnmGridCIndex.食品CD)) _
                    And dec規格容量 = SysValope.ObjToDec(Me.gmrGrid.GetValue(i, EnmGridCIndex.規格容量)) Then
                    SysMsg.MessageID = SysMsg.ID._001E
                    SysMsg.MessageItem1 = OpeMsg.MSG_004
                    SysMsg.MessageItem2 = Common.ProgramName
                    SysMsg.MessageDsp()
                    Me.gmrGrid.Focus()
                    gmrGrid.CurrentCellPosition = New CellPosition(intRowIndex, GridCell名.規格容量)
                    Return SysConst.Returns.NG
                End If
            End If
        Next

        Return SysConst.Returns.OK
    End Function


    ''' <summary>
    ''' Fnc_CHK_業者 (業者入力チェック処理）
    ''' </summary>
    ''' <param name="intRowIndex"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_業者(ByVal intRowIndex As Integer) As SysConst.Returns
        'チェック (業者CD)
        Dim int業者CD As Integer = SysValope.ObjToInt(Me.gmrGrid.GetValue(intRowIndex, EnmGridCIndex.業者CD))
        Try
            ' Vendor 0 means no vendor and passes without a lookup. Otherwise the vendor name cell
            ' is filled from the master, or cleared when the lookup fails.
            If int業者CD = 0 Then
                Return SysConst.Returns.OK
            End If
            'マスタ存在チェック
            Using dtlSHO As New FDSIRMST, Comm As New ItsCustom.Master
                If Comm.GetFDSIRMST(int業者CD, dtlSHO) = SysConst.Returns.OK Then
                    Me.gmrGrid.SetValue(intRowIndex, EnmGridCIndex.業者名, dtlSHO.SIRSIRNM)
                Else
                    Me.gmrGrid.SetValue(intRowIndex, EnmGridCIndex.業者名, "")

                    SysMsg.MessageID = SysMsg.ID._001E
                    SysMsg.MessageItem1 = OpeMsg.MSG_005
                    SysMsg.MessageItem2 = Common.ProgramName
                    SysMsg.MessageDsp()
                    Me.gmrGrid.Focus()
                    gmrGrid.CurrentCellPosition = New CellPosition(intRowIndex, GridCell名.業者CD)
                    Return SysConst.Returns.NG
                End If
            End Using
        Finally
            ControlSettings.SelectText(Me)
        End Try

        Return SysConst.Returns.OK
    End Function

    ''' <summary>
    ''' Fnc_CHK_有効期限 (有効期限チェック処理）
    ''' </summary>
    ''' <param name="intRowIndex"></param>
    ''' <returns></returns>
    ''' <remarks>OK/NG</remarks>
    Private Function Fnc_CHK_有効期限(ByVal intRowIndex As Integer) As SysConst.Returns
        '変数宣言
        Dim 有効期限 As Date
        ' The cell is read by name, while the DataTable row is reached by the same row index. This
        ' relies on grid rows and table rows being in the same order.
        Dim cll As GrapeCity.Win.MultiRow.Cell = Me.gmrGrid.Rows(intRowIndex)(GridCell名.有効期限)
        Dim ymd As Date = System.DateTime.MinValue
        Dim wkstr As String = String.Empty
        '-----------------------------------------------------------------
        'チェック (有効期限)
        Try
            ' An empty expiry is not an error. It is filled with the last day of the header month
            ' and written directly into the bound row, so the saved data always carries a date.
            If cll.Value Is DBNull.Value Then

                'GridDTの有効期限の設定
                Using tmpdt As DataTable = CType(Me.gmrGrid.DataSource, DataTable)
                    Dim target As DataRow = tmpdt.Rows(intRowIndex)

                    If SysValope.ObjTryToDate(SysValope.ObjToStr(Me.gcn対象年.Value) & "/" & SysValope.ObjToStr(Me.gcn対象月.Value) & "/01", 有効期限) = SysConst.Returns.OK Then
                        Try
                            target.BeginEdit()
                            target(GridDT列名.有効期限) = 有効期限.AddMonths(1).AddDays(-1)
                        Finally
                            target.EndEdit()
                        End Try
                    Else
                        ' Here the cursor is set through CurrentCell without focusing the grid
                        ' first, unlike the other checks.
                        Me.gmrGrid.CurrentCell = cll
                        SysMsg.MessageID = SysMsg.ID._001E
                        SysMsg.MessageItem1 = OpeMsg.MSG_006
                        SysMsg.MessageItem2 = Common.ProgramName
                        SysMsg.MessageDsp()
                        Return SysConst.Returns.NG
                    End If

                End Using

            Else
                ' A typed value must convert to a date and lie between CdtmMinDate and
                ' CdtmMaxDate. Anything outside that range fails with the same MSG_006.
                If SysValope.ObjTryToDate(cll.Value, ymd) <> SysConst.Returns.OK Then

                    Me.gmrGrid.CurrentCell = cll
                    SysMsg.MessageID = SysMsg.ID._001E
                    SysMsg.MessageItem1 = OpeMsg.MSG_006
                    SysMsg.MessageItem2 = Common.ProgramName
                    SysMsg.MessageDsp()
                    Return SysConst.Returns.NG
                End If
                If ymd < CdtmMinDate Or ymd > CdtmMaxDate Then
                    '画面表示できる範囲外
                    Me.gmrGrid.CurrentCell = cll
                    SysMsg.MessageID = SysMsg.ID._001E
                    SysMsg.MessageItem1 = OpeMsg.MSG_006
                    SysMsg.MessageItem2 = Common.ProgramName
                    SysMsg.MessageDsp()
                    Return SysConst.Returns.NG

                End If

            End If

        Finally
            ControlSettings.SelectText(Me)
        End Try

        Return SysConst.Returns.OK
    End Function

    ''' <summary>
    ''' Fnc_CHK_産地区分 (産地区分入力チェック処理）
    ''' </summary>
    ''' <param name="intRowIndex"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_産地区分(ByVal intRowIndex As Integer) As SysConst.Returns
        '産地区分　報告書区分マスタで確認
        Dim int産地区分 As Integer = SysValope.ObjToInt(Me.gmrGrid.GetValue(intRowIndex, EnmGridCIndex.産地区分))
        Try
            'マスタ存在チェック
            Using dtlSHO As New FDHOUKOK, Comm As New ItsCustom.Master
                ' The code must exist under list 33 of the report-category master, the same list
                ' the 産地区分 search offers. An empty cell converts to 0 and is looked up like any
                ' other code.
                If Comm.GetFDHOUKOK(33, int産地区分, dtlSHO) = SysConst.Returns.OK Then
                    Return SysConst.Returns.OK
                End If
                SysMsg.MessageID = SysMsg.ID._001E
                SysMsg.MessageItem1 = OpeMsg.MSG_007
                SysMsg.MessageItem2 = Common.ProgramName
                SysMsg.MessageDsp()
                Me.gmrGrid.Focus()
                gmrGrid.CurrentCellPosition = New CellPosition(intRowIndex, GridCell名.産地区分)
                Return SysConst.Returns.NG
            End Using

        Finally
            ControlSettings.SelectText(Me)
        End Try

    End Function

#End Region

#Region "DB処理"
    ''' <summary>
    ''' Fnc_DB_Read入札単価 (入札単価マスタより条件に見合うデータを取得する)
    ''' </summary>
    ''' <remarks>SysConst.Returns.OK/NG/NG_NORECORD(該当なし)</remarks>
    Private Function Fnc_DB_Read入札単価() As SysConst.Returns

        '変数宣言
        Dim 対象年月 As Date
        'objDA :データアクセスクラス
        Using objDA As New DataAccess
            'objParam:データパラメータークラス
            Using objParam As New DataParam_SQLServer
                '■In
                'パラメータセット(対象年月) 
                If SysValope.ObjTryToDate(CStr(Me.gcn対象年.Value) & "/" & CStr(Me.gcn対象月.Value) & "/01", 対象年月) = SysConst.Returns.OK Then
                    ' When the date text does not parse, @i対象年月 is not added at all.
                    objParam.Add_In("@i対象年月", 対象年月)
                End If
                objParam.Add_In("@i地区CD", Me.gcnH地区CD.Value)
                If Me.chk発注群.Checked = True Then
                    ' The checkbox state is sent as 1 or 0.
                    objParam.Add_In("@i発注群", 1)
                Else
                    objParam.Add_In("@i発注群", 0)
                End If
                'ワークテーブル
                Using dttData As New DataTable
                    ' OK binds the returned rows through Sub_SET_Display. NG_NORECORD and other
                    ' failures leave the current binding in place, which Sub_ACT_読込 has just
                    ' cleared.
                    Select Case objDA.SP_GetData("SKYX110S000Get入札単価マスタ", objParam, dttData)
                        Case SysConst.Returns.OK
                            '表示処理
                            Sub_SET_Display(dttData)
                            Return SysConst.Returns.OK
                        Case SysConst.Returns.NG_NORECORD
                            Return SysConst.Returns.NG_NORECORD
                        Case Else
                            Return SysConst.Returns.NG
                    End Select
                End Using
            End Using
        End Using
    End Function


    ''' <summary>
    ''' Fnc_DB_Set入札単価 (入札単価マスタを登録・更新する)
    ''' </summary>
    ''' <param name="dttData"></param>
    ''' <returns>[SysConst.Returns]OK/NG</returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Set入札単価(ByVal dttData As DataTable, ByRef objDA As DataAccess) As SysConst.Returns
        Using objParam As New DataParam_SQLServer
            'パラメータ設定処理
            Sub_DB_SetParam(objParam, dttData)
            ' Any result other than OK, including NG_NORECORD, is reported to the caller as NG.
            Select Case objDA.SP_Execute("SKYX110S100Set入札単価データ", objParam)
                Case SysConst.Returns.OK
                    Return SysConst.Returns.OK
            End Select
        End Using
        Return SysConst.Returns.NG

    End Function

    ''' <summary>
    ''' Fnc_DB_Check規格容量
    ''' </summary>
    ''' <param name="str食品CD"></param>
    ''' <param name="dec規格容量"></param>
    ''' <returns>  SysConst.Returns</returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Check規格容量(ByVal str食品CD As String, ByVal dec規格容量 As Decimal) As SysConst.Returns
        Using objDA As New DataAccess
            Using objParam As New DataParam_SQLServer
                objParam.Add_In("@i食品CD", str食品CD)
                objParam.Add_In("@i規格容量", dec規格容量)
                Using dttData As New DataTable
                    ' OK from the procedure falls through the empty Case to the final Return OK.
                    Select Case objDA.SP_GetData("SKYX110S200Chk食品規格マスタ", objParam, dttData)
                        Case SysConst.Returns.OK

                        Case SysConst.Returns.NG_NORECORD
                            Return SysConst.Returns.NG_NORECORD
                        Case Else
                            Return SysConst.Returns.NG
                    End Select
                End Using
            End Using
        End Using
        Return SysConst.Returns.OK
    End Function

    ''' <summary>
    ''' Fnc_DB_Set発注用分類 (発注用分類作成処理)
    ''' </summary>
    ''' <returns>SysConst.Returns</returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Set発注用分類() As SysConst.Returns
        '変数宣言
        Dim 対象年月 As Date

        Using objDA As New DataAccess, objParam As New DataParam_SQLServer
            'パラメータセット
            If SysValope.ObjTryToDate(CStr(Me.gcn対象年.Value) & "/" & CStr(Me.gcn対象月.Value) & "/01", 対象年月) = SysConst.Returns.OK Then
                objParam.Add_In("@i日付", 対象年月)
            End If

            objParam.Add_In("@i地区CD", gcnH地区CD.Value)

            ' Any result other than OK becomes NG.
            Select Case objDA.SP_Execute("SKYX110S300Set発注用分類", objParam)
                Case SysConst.Returns.OK
                    Return SysConst.Returns.OK
                Case Else
                    Return SysConst.Returns.NG
            End Select

        End Using

    End Function


#End Region

#Region "DB関連共通処理"
    ''' <summary>
    ''' Sub_DB_SetParam (Param情報設定処理)
    ''' </summary>
    ''' <param name="objParam"></param>
    ''' <param name="dttData"></param>
    ''' <remarks></remarks>
    Private Sub Sub_DB_SetParam(ByRef objParam As DataParam_SQLServer, ByVal dttData As DataTable)
        Dim 対象年月 As Date

        ' Earlier items are cleared first, so the parameter object holds exactly the inputs added
        ' below.
        objParam.Item.Clear()
        ' Whole tables are sent: every grid row, whether inserted, changed or unchanged, plus the
        ' keys of deleted rows.
        objParam.Add_In("@iDATA", dttData)
        objParam.Add_In("@idelDATA", Me.dtDeleteData)

        If SysValope.ObjTryToDate(CStr(Me.gcn対象年.Value) & "/" & CStr(Me.gcn対象月.Value) & "/01", 対象年月) = SysConst.Returns.OK Then
            objParam.Add_In("@i日付", 対象年月)

            ' The last day of the target month, computed as for new rows; month 4 gives day 30.
            objParam.Add_In("@i有効期限", 対象年月.AddMonths(1).AddDays(-1))
        End If

    End Sub
#End Region

#Region "コントロール関連処理"

    ''' <summary>
    ''' Sub_CLR_Head (ヘッダークリア処理)
    ''' </summary>
    ''' <remarks></remarks>
    ''' 名称：Sub_CLR_Head
    ''' 機能：画面上の入力項目をクリアする
    ''' 戻値：なし
    Private Sub Sub_CLR_Head(ByVal blnSetコード初期値 As Boolean)

        ' Only the district is reset; the year and month keep their values for the next load.
        gcnH地区CD.Value = 0

    End Sub

    ''' <summary>
    ''' Sub_CLR_Body (ボディクリア処理)
    ''' </summary>
    ''' <remarks></remarks>
    ''' 名称：Sub_CLR_Body
    ''' 機能：画面上のグリッドをクリアする
    ''' 戻値：なし
    Private Sub Sub_CLR_Body()

        'Gridがクリアされているか
        If Me.gmrGrid.RowCount > 0 Then
            ' Clearing the rows of the bound table empties the grid. The step is skipped when the
            ' grid has no rows.
            Using dtGrid As DataTable = CType(Me.gmrGrid.DataSource, DataTable)
                dtGrid.Rows.Clear()
            End Using
        End If


        '削除行情報クリア
        Using dtbDeleteData As DataTable = Me.dtDeleteData
            ' Pending deletions are dropped here, so after a cancel or a successful save they are
            ' never sent again.
            dtbDeleteData.Rows.Clear()
        End Using

    End Sub

    ''' <summary>
    ''' Sub_SET_Button (ボタン設定処理)
    ''' </summary>
    ''' <remarks></remarks>
    ''' 名称：Sub_SET_Button
    ''' 機能：使用ボタンのスタイルを制御する
    ''' 戻値：なし
    ''' 
    Private Sub Sub_SET_Button()
        'ボタン表示制御
        If Me.blnKbn = True Then
            ' blnKbn controls visibility only; the code below controls Enabled.
            Me.gcb挿入.Visible = True
            Me.gcb検索.Visible = True
            Me.gcb更新.Visible = True
            Me.gcb削除.Visible = True
            Me.gcb再試.Visible = True
        Else
            Me.gcb挿入.Visible = False
            Me.gcb検索.Visible = False
            Me.gcb更新.Visible = False
            Me.gcb削除.Visible = False
            Me.gcb再試.Visible = False
        End If

        'ヘッダーフォーカス処理
        If cntHead.Contains(Me.ActiveControl) Then
            ' While a header control has focus only 終了 is available, so insert, save and delete
            ' cannot run before a load.
            Me.gcb挿入.Enabled = False
            Me.gcb検索.Enabled = False
            Me.gcb更新.Enabled = False
            Me.gcb削除.Enabled = False
            Me.gcb再試.Enabled = False
            Me.gcb終了.Enabled = True

            Exit Sub
        End If
        '検索処理制御
        If Me.gmrGrid.RowCount > 0 Then
            ' 検索 is enabled only on the five lookup cells: 入札区分名, 食品CD, 規格容量, 業者CD and 産地区分. A
            ' cell name not listed, such as 規格名, leaves the previous state unchanged.
            Select Case strCName
                Case GridCell名.入札区分名
                    Me.gcb検索.Enabled = True
                Case GridCell名.食品CD
                    Me.gcb検索.Enabled = True
                Case GridCell名.規格容量
                    Me.gcb検索.Enabled = True
                Case GridCell名.単価
                    Me.gcb検索.Enabled = False
                Case GridCell名.業者CD
                    Me.gcb検索.Enabled = True
                Case GridCell名.有効期限
                    Me.gcb検索.Enabled = False
                Case GridCell名.産地区分
                    Me.gcb検索.Enabled = True
                Case GridCell名.産地
                    Me.gcb検索.Enabled = False
                Case GridCell名.メーカー名
                    Me.gcb検索.Enabled = False
                Case GridCell名.摘要
                    Me.gcb検索.Enabled = False
            End Select
        Else
            Me.gcb検索.Enabled = False
        End If

        '常時使用可能
        Me.gcb挿入.Enabled = True
        ' Insert, save, delete and cancel are enabled whenever focus is outside the header, even
        ' when the grid is empty. Their own checks deal with that case.
        Me.gcb更新.Enabled = True
        Me.gcb削除.Enabled = True
        Me.gcb再試.Enabled = True
        Me.gcb終了.Enabled = True

    End Sub

    ''' <summary>
    ''' Sub_SET_Display (画面設定処理)
    ''' </summary>
    ''' <param name="dttData"></param>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Display(ByVal dttData As DataTable)
        ' Rebinds the grid to the read result. Setting blnFlg to False makes the next insert go to
        ' the current row.
        Me.gmrGrid.DataSource = dttData
        Me.blnFlg = False
        Sub_CLR_Indicator()
    End Sub

    ''' <summary>
    ''' Sub_CLR_Indicator (インジケータークリア処理)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Indicator()
    End Sub

    ''' <summary>
    ''' Fnc_CLR_Title_INIT (対象年月を初期化する)
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Fnc_CLR_Title_INIT() As SysConst.Returns
        Dim _Ret As SysConst.Returns

        Using objComm As New ItsCustom.Master
            Using dtlPAR As New FDPARAF
                ' The year and month default to PARYY2 and PARMM2 of the month parameter. If the
                ' parameter cannot be read they become 0, which Fnc_CHK_対象年 rejects until the user
                ' types a year.
                _Ret = objComm.GetFDPARAF(Master.パラメータ取得区分.月度情報, dtlPAR)
                'タイトル更新
                If _Ret = SysConst.Returns.OK Then
                    '月度情報取得
                    Me.gcn対象年.Value = dtlPAR.PARYY2
                    Me.gcn対象月.Value = dtlPAR.PARMM2
                Else
                    Me.gcn対象年.Value = 0
                    Me.gcn対象月.Value = 0
                End If
            End Using
        End Using
        ' Always OK; Form_Load ignores the result.
        Return SysConst.Returns.OK
    End Function

#End Region

#Region "フォーム設定関連共通処理"

    ''' <summary>
    ''' Fnc_Create_GridDataTable (グリッド用データテーブル作成処理)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_Create_GridDataTable() As DataTable
        Using dtbGrid As New DataTable

            'データ型設定
            dtbGrid.Columns.Add(入札単価列名.年月, GetType(Date))
            ' The column order here sets the positions Sub_ACT_行削除 reads (0, 3, 4, 5, 6).
            ' Inserting a column before 地区CD would shift them.
            dtbGrid.Columns.Add(入札単価列名.入札区分, GetType(Integer))
            dtbGrid.Columns.Add(入札単価列名.名称, GetType(String))
            dtbGrid.Columns.Add(入札単価列名.食品CD, GetType(String))
            dtbGrid.Columns.Add(入札単価列名.規格容量, GetType(Decimal))
            dtbGrid.Columns.Add(入札単価列名.一個容量, GetType(Decimal))
            dtbGrid.Columns.Add(入札単価列名.地区CD, GetType(Integer))
            dtbGrid.Columns.Add(入札単価列名.食品名称, GetType(String))
            dtbGrid.Columns.Add(入札単価列名.規格名称, GetType(String))
            dtbGrid.Columns.Add(入札単価列名.単価, GetType(Decimal))
            dtbGrid.Columns.Add(入札単価列名.業者CD, GetType(Integer))
            dtbGrid.Columns.Add(入札単価列名.業者名, GetType(String))
            dtbGrid.Columns.Add(入札単価列名.業者食品CD, GetType(String))
            dtbGrid.Columns.Add(入札単価列名.有効期限, GetType(Date))
            dtbGrid.Columns.Add(入札単価列名.産地区分コード, GetType(Integer))
            dtbGrid.Columns.Add(入札単価列名.産地名, GetType(String))
            dtbGrid.Columns.Add(入札単価列名.メーカー名, GetType(String))
            dtbGrid.Columns.Add(入札単価列名.摘要, GetType(String))
            dtbGrid.Columns.Add(入札単価列名.入数, GetType(Decimal))

            dtbGrid.Columns.Add("NTANTANKA_B", GetType(Decimal))
            dtbGrid.Columns.Add("NTANGCODE_B", GetType(Integer))
            dtbGrid.Columns.Add("NTANYOBI1_B", GetType(Integer))

            ' Copy returns a new table with the same columns and rows, so the table the Using
            ' block disposes is not the one returned.
            Return dtbGrid.Copy

        End Using

    End Function
    ''' <summary>
    ''' Fnc_Create_GridDeleteDataTable (Grid削除用データテーブル作成処理)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_Create_GridDeleteDataTable() As DataTable
        Using dtbGridDelete As New DataTable
            'データ型設定
            dtbGridDelete.Columns.Add(入札単価列名.年月, GetType(Date))
            ' Holds only the key columns of deleted rows, under the same names as the grid table,
            ' and is sent as @idelDATA.
            dtbGridDelete.Columns.Add(入札単価列名.食品CD, GetType(String))
            dtbGridDelete.Columns.Add(入札単価列名.規格容量, GetType(Decimal))
            dtbGridDelete.Columns.Add(入札単価列名.一個容量, GetType(Decimal))
            dtbGridDelete.Columns.Add(入札単価列名.地区CD, GetType(Integer))

            Return dtbGridDelete.Copy

        End Using
    End Function

#End Region

End Class
