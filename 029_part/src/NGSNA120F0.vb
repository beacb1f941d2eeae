' Drives a Windows form that collects a school or group code, a year, a month, a day range and a
' plan code, validates them, and exports matching rows to Excel through ISHIS040_EC0. At load,
' Fnc_INI_Program reads the parameter master into PobjWKFDPARAF and the default month range.
' Sub_CLR_Body fills the inputs from those values, and Sub_SET_BVisible shows either the school
' fields, the group fields or neither. Every action button runs between Fnc_ControlPracticable
' Begin and End calls, so actions cannot overlap. Validation goes through the Fnc_CHK_ functions,
' and the stored procedures receive values built by Sub_DB_SetParam. Option Compare Text makes
' string comparisons such as the グループ献立区分 test case-insensitive.
Option Compare Text
Imports ItsAppBase
Imports ItsControls
Imports ItsCustom
Imports ItsEntity
Imports ItsSearch
Imports ItsV8Tools
Imports GrapeCity.Win.Editors


''' <summary>
''' 献立指示書
''' </summary>
''' <remarks></remarks>
Public Class NGSNA120F0

#Region "　定数"

    ''' <summary>
    ''' タイトル
    ''' </summary>
    ''' <remarks></remarks>
    Const CstrTitleText As String = "献立指示書"
    ''' <summary>
    ''' 一覧表タイトル
    ''' </summary>
    ''' <remarks></remarks>
    Const CstrListTitle As String = "献立指示書"
    ''' <summary>
    ''' 該当するデータがありません。
    ''' </summary>
    ''' <remarks></remarks>
    Private Const NMLMSG054 As String = "該当する試案スケジュールがありません。 "

    '' <summary>
    ''' 年月日Null用DateTime
    ''' </summary>
    Private Const CdtmErr_日付 As DateTime = #1/1/1900#

    ''' <summary>
    ''' MSG_001 and MSG_002 are the idle guidance shown after load, after clearing and after an
    ''' export. MSG_003 and MSG_004 are shown only while Sub_ACT_EXCEL出力 is fetching and exporting.
    ''' </summary>
    Private Class OpeGuide '操作案内
        Public Const MSG_001 As String = "献立指示書を出力します。"
        Public Const MSG_002 As String = "範囲を入力して下さい。"
        Public Const MSG_003 As String = "出力処理中です..."
        Public Const MSG_004 As String = "しばらくお待ちください..."
    End Class
#End Region

#Region "　変数"

    '' <summary>
    ''' TOPに表示位置を変える
    ''' </summary>
    ''' <remarks></remarks>
    Private PobjTopControl As Control

    '' <summary>
    ''' マスタ アクセスクラス
    ''' </summary>
    Private PobjWKFDPARAF As WKFDPARAF = New WKFDPARAF

    '' <summary>
    ''' 作成期間（開始日付）
    ''' </summary>
    Private Pdtm作成期間From As Date

    '' <summary>
    ''' 作成期間（終了日付）
    ''' </summary>
    Private Pdtm作成期間To As Date

#End Region

#Region "　コマンドライン引数"
    '' <summary>
    ''' コマンドライン引数
    ''' </summary>
    ''' <remarks></remarks>
    Private _コマンドライン引数() As String

    ''' <summary>
    ''' コマンドライン引数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property コマンドライン引数() As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(ByVal Value As String())
            _コマンドライン引数 = Value
        End Set
    End Property
#End Region


#Region "　起動エラー"
    '' <summary>
    ''' 起動エラーフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private FLG_起動エラー As Boolean = False

#End Region

#Region "　二重実行防止"
    ''' <summary>
    ''' [F10]終了複数処理制御フラグ（TRUE：処理済み）
    ''' </summary>
    ''' <remarks></remarks>
    Private isF10_Processed As Boolean = False
#End Region

#Region "　定型処理"

#Region "　Ctrl_対象外処理"

    '' <summary>
    ''' プロセス状態
    ''' </summary>
    Private Enum ProcessState
        ''' <summary>
        ''' Off means no action is running. On is held from a Begin call until the matching End call
        ''' in Fnc_ControlPracticable.
        ''' </summary>
        Off
        [On]
    End Enum
    '' <summary>
    ''' プロセス状態
    ''' </summary>
    Private _ProcessState As ProcessState

    '' <summary>
    ''' プロセス動作
    ''' </summary>
    Private Enum ProcessMode
        ''' <summary>
        ''' Passed to Fnc_ControlPracticable to choose between starting the busy state and ending
        ''' it.
        ''' </summary>
        [End]       '　処理終了
        Begin       '　シーケンス開始
    End Enum

    '' <summary>
    ''' プロセス制御使用不可
    ''' </summary>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        ' On Begin, returns On only when an action is already running, so the caller can abort.
        ' Otherwise it marks the state On, shows the wait cursor and returns Off, which tells the
        ' caller to proceed.
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then Return ProcessState.On
            _ProcessState = ProcessState.On
            ' KeyPreview stays on only while an action runs. During that time Form_KeyDown marks
            ' keys as handled, and ProcessKeyPreview sees every key.
            Me.KeyPreview = True                '　フォームに戻す前提（キー制御）
            Me.Cursor = Cursors.WaitCursor      ' カーソル制御（砂時計）
            Me.Refresh()                        ' 再描画メソッド/フォーム上の再描画を行う
        ElseIf enmMode = ProcessMode.End Then
            Me.Cursor = Cursors.Default         ' カーソル制御（解除）
            ' Pending UI messages are pumped before KeyPreview is switched off and the state
            ' returns to Off. Keys typed during the action are processed while the guard is still
            ' On.
            Application.DoEvents()              ' 処理が終わるまで待機
            Me.KeyPreview = False               '　キープレビュー制御
            _ProcessState = ProcessState.Off
        End If

        ' Callers compare against On only, so Off here means the Begin went ahead, or that End was
        ' requested.
        Return ProcessState.Off
    End Function

#End Region

#Region "　ショートカットキー"

    '' <summary>
    ''' ショートカットキー使用設定
    ''' </summary>
    Private Sub Sub_INI_Shortcut()

        ''　ショートカットキーは全てこの場所で登録する事!!
        GcShortcut1.ShortcutKeys.Add(Keys.F3)
        ' F3, F9 and F10 are the only registered keys. GcShortcut1_ShortcutKeyDown maps each one
        ' to its button's click, so the keys and the buttons share one code path.
        GcShortcut1.ShortcutKeys.Add(Keys.F9)
        GcShortcut1.ShortcutKeys.Add(Keys.F10)
    End Sub


    '' <summary>
    ''' ショートカットキー処理
    ''' </summary>
    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Keys are acted on only while this form is the active form. While a search dialog or a
        ' message box is on top, the shortcuts do nothing here.
        If Object.ReferenceEquals(Me, Form.ActiveForm) Then
            Select Case e.KeyCode
                Case Keys.F3
                    gcbExcel.PerformClick()
                Case Keys.F9
                    gcb取消.PerformClick()
                Case Keys.F10
                    ' The flag tells ProcessKeyPreview that this F10 press was already handled.
                    ' Without it, Sub_ACT_終了 could run a second time for the same keystroke.
                    isF10_Processed = True
                    gcb終了.PerformClick()
            End Select
            ' Only keys that reached the active-form branch are marked handled.
            e.Handled = True
        End If
    End Sub

#End Region

#Region "　ボタン"

    ''' <summary>
    ''' Excel(F3)クリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gcbEXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcbExcel.Click

        Try
            ' This is a re-entrancy guard. If another action already holds the busy state, the
            ' click is ignored. The inner Finally then always releases the state, even when
            ' Sub_ACT_EXCEL出力 throws, and the outer Catch shows the error afterwards.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_EXCEL出力()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 取消(F9)クリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gcb取消_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb取消.Click

        Try
            ' Uses the same busy-state guard as the Excel button, so clearing cannot start while
            ' an export is running.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_取消()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 終了(F10)クリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gcb終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb終了.Click

        Try
            ' Closing is not wrapped in the busy guard. Form_FormClosing asks for confirmation
            ' instead.
            Sub_ACT_終了()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

#End Region

#Region "　キーボード入力処理"

    '' <summary>
    ''' キープレビュー制御（データグリッドでキー入力を取得する為）
    ''' [F10]隠し処理（※外部コントロールがある場合はここで処理する）
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' F10 arrives as a system key, and &H104 is the Windows WM_SYSKEYDOWN message. The form is
        ' closed from here only when the shortcut handler has not already processed the same
        ' press.
        If m.WParam = CType(Keys.F10, IntPtr) AndAlso isF10_Processed = False Then
            If m.Msg = &H104 Then
                Sub_ACT_終了()
            End If
        End If
        ' The flag is reset on every previewed message, so it suppresses at most the one message
        ' that follows the shortcut handler.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function

#End Region

#Region "　フォーム"

    ''' <summary>
    ''' 献立指示書起動時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            ' When initialisation does not report Success, the startup-error flag lets
            ' Form_FormClosing skip the exit confirmation.
            If Fnc_INI_Program() <> SysConst.Returns.Success Then
                FLG_起動エラー = True
                Me.Close()
            End If

            ' Applies the shared control styling before the inputs are filled.
            ItsControls.ControlSettings.SetIniForm(Me, GcStylePlus1)

            Sub_INI_Shortcut()
            Me.Text = Common.FormTitle
            TitleContainerCtrl1.TitleText = CstrTitleText
            ' Passing True makes Sub_CLR_Body call Sub_SET_BVisible. That call assigns
            ' PobjTopControl, which the focus call below depends on.
            Sub_CLR_Body(True)
            cntBody.Enabled = True

            Me.Show()
            Me.Focus()
            ' Puts the cursor in the first visible input. Depending on 発注区分, this is the school
            ' code, the group code or the year.
            PobjTopControl.Focus()
            ControlSettings.SelectText(Me)

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 献立指示書キーダウン時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Keys reach this handler only while KeyPreview is on, which is during a running
            ' action. Marking them handled keeps them from acting on controls in that time.
            e.Handled = True
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 献立指示書を閉じる前に処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' Does nothing when another handler has already cancelled the close. After a startup
            ' error, the form closes without asking. Otherwise the close is cancelled unless the
            ' user answers OK.
            If e.Cancel = False Then
                If FLG_起動エラー Then
                    Sub_Dispose()
                Else
                    If ItsCustom.AskMsg.MessageDsp(AskMsg.種別.終了, Common.ProgramName) = Windows.Forms.DialogResult.OK Then
                        Sub_Dispose()
                    Else
                        e.Cancel = True
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' 献立指示書サイズ変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

#End Region

#Region "　パネル"

    ''' <summary>
    ''' パネル入所時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Panel_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntBody.Enter
        Try
            ' When focus enters the body panel and lands on a GrapeCity editor whose IME is not
            ' disabled, the IME sentence mode is set to Normal. Failures inside this step are
            ' ignored so that a focus change never raises an error.
            If sender Is cntBody Then
                Try
                    If Me.ActiveControl IsNot Nothing Then
                        If GetType(EditBase).IsAssignableFrom(Me.ActiveControl.GetType()) Then
                            If Me.ActiveControl.ImeMode <> System.Windows.Forms.ImeMode.Disable Then
                                GcIme1.SetImeSentenceMode(Me.ActiveControl, GrapeCity.Win.Editors.ImeSentenceMode.Normal)
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "　ボディーコントロール"

    ''' <summary>
    ''' ボディーコントロールダブルクリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' 検索処理を呼び出す
    ''' </remarks>
    Private Sub Body_Controls_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcn試案コード.DoubleClick, gcnグループNo.DoubleClick, gcn学校コード.DoubleClick
        Try
            ' Double-clicking any of the three code fields opens the search dialog. Sub_ACT_検索
            ' picks the dialog from the active control, not from the sender.
            If sender Is gcn試案コード _
            Or sender Is gcnグループNo _
            Or sender Is gcn学校コード Then
                Sub_ACT_検索()
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Body内コントロールのキー離脱制御
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>タブキー</remarks>
    Private Sub Body_Controls_KeyExit(ByVal sender As Object, ByVal e As GrapeCity.Win.Editors.KeyExitEventArgs) Handles gcn試案コード.KeyExit

        Try
            ' Only Down or Next (Tab) from the plan code triggers validation. A failed check exits
            ' before SelectText, leaving the field as the user typed it.
            If e.Key = GrapeCity.Win.Editors.ExitKeys.Down _
            Or e.Key = GrapeCity.Win.Editors.ExitKeys.Next Then
                If sender Is gcn試案コード Then
                    If Fnc_CHK_試案コード() <> SysConst.Returns.Success Then Exit Sub
                End If
            End If

            ControlSettings.SelectText(Me)
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Body内コントロールがキーダウンした時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>エンターキー</remarks>
    Private Sub Body_Controls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcn期間年.KeyDown _
    , gcn学校コード.KeyDown _
    , gcnグループNo.KeyDown _
    , gcn試案コード.KeyDown _
    , gcn期間月.KeyDown _
    , gcn期間日FR.KeyDown _
    , gcn期間日TO.KeyDown

        Try
            ' Only Enter is handled. Each field validates itself in its individual-check mode,
            ' which shows no message, and moves focus on success. For example, Enter on 期間日TO with
            ' FR 10 and TO 5 fails the FR<=TO check, and focus stays on TO.
            If e.KeyCode <> Keys.Enter Then Exit Sub
            e.Handled = True

            Try
                If sender Is gcn学校コード Then
                    ' The school and group fields both move on to the year, because only one of
                    ' them is visible at a time.
                    If Fnc_CHK_学校コード(チェック区分.個別チェックFR) <> SysConst.Returns.Success Then Exit Sub
                    gcn期間年.Focus()
                End If
                If sender Is gcnグループNo Then
                    If Fnc_CHK_グループコード(チェック区分.個別チェックFR) <> SysConst.Returns.Success Then Exit Sub
                    gcn期間年.Focus()
                End If
                If sender Is gcn期間年 Then
                    gcn期間月.Focus()
                End If
                If sender Is gcn期間月 Then
                    gcn期間日FR.Focus()
                End If
                If sender Is gcn期間日FR Then
                    If Fnc_CHK_期間(チェック区分.個別チェックFR) <> SysConst.Returns.Success Then Exit Sub
                    gcn期間日TO.Focus()
                End If
                If sender Is gcn期間日TO Then
                    If Fnc_CHK_期間(チェック区分.個別チェックTO) <> SysConst.Returns.Success Then Exit Sub
                    gcn試案コード.Focus()
                End If
                ' After a valid plan code, focus goes to whichever food-name option is currently
                ' checked.
                If sender Is gcn試案コード Then
                    If Fnc_CHK_試案コード() <> SysConst.Returns.Success Then Exit Sub
                    If grb正式名.Checked = True Then
                        grb正式名.Focus()
                    ElseIf grb略名.Checked = True Then
                        grb略名.Focus()
                    End If
                End If
            Finally
                ' Runs after every Enter, including failed checks, so the text of the focused
                ' field is selected again.
                ControlSettings.SelectText(Me)
            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Body内コントロールで押されたキーを無効にする
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>エンターキー</remarks>
    Private Sub Body_Controls_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grb印字する.KeyPress,
       grb印字しない.KeyPress,
        grb正式名.KeyPress,
        grb略名.KeyPress

        ' Enter on a food-name option moves focus to the checked print option. Enter on a print
        ' option moves focus to the Excel button, completing the Enter-key navigation chain.
        If e.KeyChar <> ControlChars.Cr Then Exit Sub
        e.Handled = True

        Try
            If sender Is grb正式名 Then
                If grb印字しない.Checked = True Then
                    grb印字しない.Focus()
                ElseIf grb印字する.Checked = True Then
                    grb印字する.Focus()
                End If
            End If
            If sender Is grb略名 Then
                If grb印字しない.Checked = True Then
                    grb印字しない.Focus()
                ElseIf grb印字する.Checked = True Then
                    grb印字する.Focus()
                End If
            End If

            If sender Is grb印字する _
            Or sender Is grb印字しない Then
                gcbExcel.Focus()
            End If
        Catch ex As Exception
        End Try


    End Sub

#End Region

#Region "　シーケンス"

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_Dispose()

        '終了処理
    End Sub

    ''' <summary>
    ''' 検索処理
    ''' </summary>
    ''' <remarks>
    ''' 検索処理を呼び出す
    ''' </remarks>
    Private Sub Sub_ACT_検索()

        ' Starts as Cancel, so no field changes unless a search dialog reports Success.
        Dim return_Search As SysConst.Returns_Search = SysConst.Returns_Search.Cancel

        ' The dialog is chosen from the control that has focus. Called with focus anywhere else,
        ' the method only reselects text.
        If Object.ReferenceEquals(Me.ActiveControl, gcn学校コード) Then
            Using objSearch As New FDSCHOOLHD()
                Using objSearcher As New Search()
                    return_Search = objSearcher.search学校一覧(objSearch)
                End Using
                If return_Search = SysConst.Returns_Search.Success Then
                    gcn学校コード.Value = objSearch.SCHCODE
                    gcr学校名称.Text = objSearch.SCHSCHNM
                    gcn期間年.Focus()
                End If
            End Using

        ElseIf Object.ReferenceEquals(Me.ActiveControl, gcnグループNo) Then
            Using objSearch As New FDHOUKOK()
                Using objSearcher As New Search()
                    ' 42 is the same report-category argument that Fnc_CHK_グループコード passes to
                    ' GetFDHOUKOK, so a picked group passes the later check.
                    return_Search = objSearcher.search報告書区分一覧(42, objSearch)
                End Using
                If return_Search = SysConst.Returns_Search.Success Then
                    gcnグループNo.Value = objSearch.HOUCODE
                    gcrグループ名称.Text = objSearch.HOUNAME
                    gcn期間年.Focus()
                End If
            End Using

        ElseIf Object.ReferenceEquals(Me.ActiveControl, gcn試案コード) Then

            Dim int試案コード As Integer = 0
            Dim str試案名 As String = String.Empty
            Dim str要素名称 As String = String.Empty

            Using objSearcher As New Search()
                ' When both year and month are 0, the plan list is opened in the normal mode.
                ' Otherwise it is filtered by the entered year and month.
                If SysValope.ObjToInt(gcn期間年.Value) = 0 And SysValope.ObjToInt(gcn期間月.Value) = 0 Then
                    return_Search = objSearcher.search献立試案一覧(Search.ELRENOR017区分.通常, int試案コード, str試案名, str要素名称)
                Else
                    return_Search = objSearcher.search献立試案一覧(SysValope.ObjToInt(gcn期間年.Value), SysValope.ObjToInt(gcn期間月.Value), int試案コード, str試案名, str要素名称)
                End If
            End Using
            If return_Search = SysConst.Returns_Search.Success Then
                gcn試案コード.Value = int試案コード
                ' The name label receives str要素名称 from the dialog. Fnc_CHK_試案コード later replaces it
                ' with SIANNAME read from the database.
                gcr試案名.Text = str要素名称

            End If
        End If

        ControlSettings.SelectText(Me)

    End Sub


    ''' <summary>
    ''' Excel出力
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_EXCEL出力()

        Try

            ' Nothing is exported unless every field passes the total check. Each failing check
            ' shows its own message and focuses its field.
            If Fnc_CHK_Body() = SysConst.Returns.Success Then

                ' The busy guidance set here is replaced by the idle text in the Finally block, on
                ' every path out of this method.
                gcf操作案内1.Text = OpeGuide.MSG_003
                gcf操作案内2.Text = OpeGuide.MSG_004

                Dim intReturn As SysConst.Returns
                Using dttData As New DataTable
                    ' The table is owned by the Using block and is disposed of once the export
                    ' finishes.
                    intReturn = Fnc_DB_Get対象データ(dttData)
                    Select Case intReturn
                        Case SysConst.Returns.Success
                            Using objEX As New ISHIS040_EC0()
                                ' The exporter's purchase-destination flag is the inverse of the
                                ' do-not-print option. This matches the @i購入先 value sent to the
                                ' procedure: 0 when not printing, 1 when printing.
                                objEX.購入先印字する = Not grb印字しない.Checked
                                ' The export result is read, but no branch acts on it. Messages
                                ' for exporter failures would have to come from ISHIS040_EC0
                                ' itself.
                                Dim lngReturn As SysConst.Returns = objEX.Export(dttData)
                                Select Case lngReturn
                                    Case SysConst.Returns.Success
                                End Select
                            End Using
                        ' An empty result clears the guidance and shows the no-data information
                        ' message.
                        Case SysConst.Returns.NoData

                            gcf操作案内1.Text = String.Empty
                            gcf操作案内2.Text = String.Empty

                            '該当するデータがありません。
                            SysMsg.MessageID = SysMsg.ID.情報_0003
                            SysMsg.MessageItem2 = Common.ProgramName
                            SysMsg.MessageDsp()

                        ' Any other failure from the data fetch is reported with the Excel-close
                        ' error message.
                        Case Else

                            gcf操作案内1.Text = String.Empty
                            gcf操作案内2.Text = String.Empty

                            'Ｅｘｃｅｌファイルの保存終了時にエラーが発生しました。
                            SysMsg.MessageID = SysMsg.ID.エラー_0006
                            SysMsg.MessageItem1 = "Ｅｘｃｅｌファイルの保存終了時にエラーが発生しました。"
                            SysMsg.MessageItem2 = "ExcelClose"
                            SysMsg.MessageDsp()

                    End Select
                End Using
            End If
        Finally
            ' Restores the idle guidance even when an exception escapes. The exception then
            ' propagates to gcbEXCEL_Click's Catch.
            gcf操作案内1.Text = OpeGuide.MSG_001
            gcf操作案内2.Text = OpeGuide.MSG_002
        End Try

        ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' Body情報クリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_取消()

        '　確認メッセージ表示（OK:処理続行、キャンセル:処理取消）
        If AskMsg.MessageDsp(AskMsg.種別.取消, Common.ProgramName) = Windows.Forms.DialogResult.OK Then
            ' Passing False skips Sub_SET_BVisible, so visibility and PobjTopControl keep the
            ' values set at load.
            Sub_CLR_Body(False)
            PobjTopControl.Focus()
        End If

        ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' 終了処理実行
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_終了()

        '献立指示書を閉じる
        Me.Close()
    End Sub

#End Region

#Region "　チェック処理"

    ''' <summary>
    ''' Body内チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_Body() As SysConst.Returns

        ' Checks run in screen order, and the first failure stops the chain. That field keeps the
        ' focus, so the user is taken to the earliest bad input.
        If Fnc_CHK_学校コード(チェック区分.トータルチェック) <> SysConst.Returns.Success Then Return SysConst.Returns.Err
        If Fnc_CHK_グループコード(チェック区分.トータルチェック) <> SysConst.Returns.Success Then Return SysConst.Returns.Err
        If Fnc_CHK_期間年(チェック区分.トータルチェック) <> SysConst.Returns.Success Then Return SysConst.Returns.Err
        If Fnc_CHK_期間月(チェック区分.トータルチェック) <> SysConst.Returns.Success Then Return SysConst.Returns.Err
        If Fnc_CHK_期間(チェック区分.トータルチェック) <> SysConst.Returns.Success Then Return SysConst.Returns.Err
        If Fnc_CHK_試案コード() <> SysConst.Returns.Success Then Return SysConst.Returns.Err

        Return SysConst.Returns.Success

    End Function

    ''' <summary>
    ''' 学校　チェック処理
    ''' </summary>
    ''' <param name="チェック区分"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_学校コード(ByVal チェック区分 As チェック区分) As SysConst.Returns

        ' A hidden school field always passes. This is how 発注区分 values other than 1 skip the
        ' school check.
        If gcn学校コード.Visible = False Then Return SysConst.Returns.Success

        Dim int学校コード As Integer = SysValope.ObjToInt(gcn学校コード.Value)
        ' The name label is cleared first, so it shows a name only after a successful lookup.
        gcr学校名称.Text = String.Empty

        ' A zero or empty code fails in both modes. Only the total check shows the required-input
        ' message, while focus always moves back to the field.
        If int学校コード = 0 Then

            If チェック区分 = チェック区分.トータルチェック Then

                SysMsg.MessageID = SysMsg.ID.基本_0001
                SysMsg.MessageItem1 = "学校コード"
                SysMsg.MessageDsp()
            End If

            gcn学校コード.Focus()
            Return SysConst.Returns.Err

        End If

        Using objMaster As New Master()
            Using objMaster_login_名称 As New FDSCHOOLHD()

                ' The code must exist in FDSCHOOLHD. On success, the trimmed school name fills the
                ' label.
                If objMaster.GetFDSCHOOLHD(int学校コード, objMaster_login_名称) = SysConst.Returns.Success Then
                    gcr学校名称.Text = objMaster_login_名称.SCHSCHNM.Trim
                Else
                    If チェック区分 = チェック区分.トータルチェック Then
                        SysMsg.MessageID = SysMsg.ID.情報_0012
                        SysMsg.MessageItem1 = "学校コード"
                        SysMsg.MessageItem2 = Common.ProgramName
                        SysMsg.MessageDsp()
                    End If

                    gcn学校コード.Focus()
                    Return SysConst.Returns.Err
                End If
            End Using
        End Using

        Return SysConst.Returns.Success

    End Function


    ''' <summary>
    ''' グループコード　チェック処理
    ''' </summary>
    ''' <param name="チェック区分"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_グループコード(ByVal チェック区分 As チェック区分) As SysConst.Returns

        ' A hidden group field always passes. The field is shown only when 発注区分 is 2 and グループ献立区分
        ' is "1".
        If gcnグループNo.Visible = False Then Return SysConst.Returns.Success

        Dim intグループコード As Integer = SysValope.ObjToInt(gcnグループNo.Value)
        gcrグループ名称.Text = String.Empty

        If intグループコード = 0 Then
            If チェック区分 = チェック区分.トータルチェック Then
                SysMsg.MessageID = SysMsg.ID.情報_0002
                SysMsg.MessageItem1 = "グループコード"
                SysMsg.MessageDsp()
            End If

            gcnグループNo.Focus()
            Return SysConst.Returns.Err
        End If

        Using objMaster As New Master()
            Using objMaster_login_名称 As New FDHOUKOK()

                ' Looks the group up with report category 42, the same value used by the group
                ' search dialog.
                If objMaster.GetFDHOUKOK(42, intグループコード, objMaster_login_名称) = SysConst.Returns.Success Then
                    gcrグループ名称.Text = objMaster_login_名称.HOUNAME
                Else
                    If チェック区分 = チェック区分.トータルチェック Then
                        SysMsg.MessageID = SysMsg.ID.情報_0012
                        SysMsg.MessageItem1 = "グループコード"
                        SysMsg.MessageItem2 = Common.ProgramName
                        SysMsg.MessageDsp()
                    End If

                    gcnグループNo.Focus()
                    Return SysConst.Returns.Err
                End If

            End Using
        End Using

        Return SysConst.Returns.Success

    End Function

    ''' <summary>
    ''' 期間（年）チェック
    ''' </summary>
    ''' <param name="チェック区分"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_期間年(ByVal チェック区分 As チェック区分) As SysConst.Returns

        ' Only a zero year is rejected here. Whether the year forms a real date is checked later
        ' by Fnc_CHK_期間.
        Dim int期間年 As Integer = SysValope.ObjToInt(gcn期間年.Value)
        If int期間年 = 0 Then
            If チェック区分 = チェック区分.トータルチェック Then
                SysMsg.MessageID = SysMsg.ID.情報_0010
                SysMsg.MessageItem2 = Common.ProgramName
                SysMsg.MessageDsp()
            End If

            gcn期間年.Focus()
            Return SysConst.Returns.Err
        End If


        Return SysConst.Returns.Success

    End Function

    ''' <summary>
    ''' 期間（月）チェック
    ''' </summary>
    ''' <param name="チェック区分"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_期間月(ByVal チェック区分 As チェック区分) As SysConst.Returns

        ' Uses the same message ID as the year check. A zero month is the only failure case.
        Dim int期間月 As Integer = SysValope.ObjToInt(gcn期間月.Value)
        If int期間月 = 0 Then

            If チェック区分 = チェック区分.トータルチェック Then
                SysMsg.MessageID = SysMsg.ID.情報_0010
                SysMsg.MessageItem2 = Common.ProgramName
                SysMsg.MessageDsp()
            End If

            gcn期間月.Focus()
            Return SysConst.Returns.Err
        End If


        Return SysConst.Returns.Success

    End Function


    ''' <summary>
    ''' 期間
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>日付（日付From、日付To）</remarks>
    Private Function Fnc_CHK_期間(ByVal チェック区分 As チェック区分) As SysConst.Returns

        Dim int期間年 As Integer = SysValope.ObjToInt(gcn期間年.Value)
        Dim int期間月 As Integer = SysValope.ObjToInt(gcn期間月.Value)

        Dim int期間日FR As Integer = SysValope.ObjToInt(gcn期間日FR.Value)
        Dim int期間日TO As Integer = SysValope.ObjToInt(gcn期間日TO.Value)
        Dim dt期間日FR As Date
        Dim dt期間日TO As Date

        ' The total check validates both days against the entered year and month and moves focus
        ' to the failing field. The individual modes return without moving focus, because the
        ' Enter handler keeps focus in place.
        If チェック区分 = チェック区分.トータルチェック Then
            If SysValope.V8IntTryToDate(int期間年, _
                                        int期間月, _
                                        int期間日FR,
                                         dt期間日FR) <> SysConst.Returns.Success Then
                gcn期間日FR.Focus()
                Return SysConst.Returns.Err
            End If

            If SysValope.V8IntTryToDate(int期間年, _
                                        int期間月, int期間日TO,
                                        dt期間日TO) <> SysConst.Returns.Success Then
                gcn期間日TO.Focus()
                Return SysConst.Returns.Err
            End If

            ' Year and month are shared by both ends, so comparing the day numbers is enough. For
            ' example, FR 15 with TO 14 fails, while equal days pass.
            If int期間日FR > int期間日TO Then
                gcn期間日TO.Focus()
                Return SysConst.Returns.Err
            End If

        ElseIf チェック区分 = チェック区分.個別チェックFR Then
            ' The FR individual check only checks that the start day forms a valid date.
            If SysValope.V8IntTryToDate(int期間年, _
                                        int期間月, _
                                        int期間日FR,
                                        dt期間日FR) <> SysConst.Returns.Success Then
                Return SysConst.Returns.Err
            End If
        ElseIf チェック区分 = チェック区分.個別チェックTO Then
            If SysValope.V8IntTryToDate(int期間年, _
                                        int期間月, _
                                        int期間日TO, _
                                        dt期間日TO) <> SysConst.Returns.Success Then
                Return SysConst.Returns.Err
            End If

            ' The TO individual check also enforces FR<=TO, using whatever start day is currently
            ' entered.
            If int期間日FR > int期間日TO Then
                Return SysConst.Returns.Err
            End If

        End If


        Return SysConst.Returns.Success

    End Function

    ''' <summary>
    ''' 試案コード　チェック処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_試案コード() As SysConst.Returns

        ' The label is cleared first, so a failed check leaves no stale plan name on screen.
        gcr試案名.Text = String.Empty

        ' Unlike the other checks, this one has no check mode. A zero code shows the required
        ' message even on Enter or Tab.
        If gcn試案コード.Value = 0 Then

            SysMsg.MessageID = SysMsg.ID.基本_0001
            SysMsg.MessageItem1 = "献立試案コード"
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()

            gcn試案コード.Focus()

            Return SysConst.Returns.Err
        Else
            Dim str試案名 As String = String.Empty
            If Fnc_DB_Get試案名(str試案名) = SysConst.Returns.Success Then
                gcr試案名.Text = str試案名
            Else
                gcn試案コード.Focus()
                Return SysConst.Returns.Err
            End If
        End If

        Return SysConst.Returns.Success

    End Function

#End Region

#Region "　ＤＢアクセス"

    ''' <summary>
    ''' 試案名称 取得処理
    ''' </summary>
    ''' <param name="str試案名"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Get試案名(ByRef str試案名 As String) As SysConst.Returns
        ' Calls NGSNA120S100Get試案名 with the entered plan code. Success returns the first row's
        ' SIANNAME with trailing spaces removed. Any other result shows the no-schedule message
        ' and returns Err.
        Using db As New DataAccess()
            Using objParam As New DataParam_SQLServer()
                ' パラメーター設定
                objParam.Add_In("@i試案コード", SysValope.ObjToInt(gcn試案コード.Value))

                Using dtt As New DataTable()
                    If db.SP_GetData("NGSNA120S100Get試案名", objParam, dtt) = SysConst.Returns.Success Then
                        ' データ取得
                        Dim dtRow As DataRow = dtt.Rows(0)
                        ' Reads row 0 directly, relying on the procedure returning at least one
                        ' row whenever it reports Success.
                        str試案名 = SysValope.ObjToStr(dtRow("SIANNAME")).TrimEnd()
                    Else
                        SysMsg.MessageID = SysMsg.ID.要素_0001
                        SysMsg.MessageItem1 = NMLMSG054
                        SysMsg.MessageItem2 = Common.ProgramName
                        SysMsg.MessageDsp()
                        Return SysConst.Returns.Err
                    End If
                End Using
            End Using
        End Using

        Return SysConst.Returns.Success

    End Function

    ''' <summary>
    ''' 対象データ 取得
    ''' </summary>
    ''' <param name="dttData"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' １．データアクセス　”NGSNA120S000Get対象データ”
    ''' </remarks>
    Private Function Fnc_DB_Get対象データ(ByRef dttData As DataTable) As SysConst.Returns
        ' Uses the SELECT connection. The procedure fills the caller's table, which
        ' Sub_ACT_EXCEL出力 then hands to the exporter.
        Using db As New DataAccess(DataAccess.DBConnection.SELECTAcsess)
            Using objParam As New DataParam_SQLServer()
                ' パラメーター設定
                Call Sub_DB_SetParam(objParam)
                ' NoData passes through unchanged, so the caller can show the no-data message.
                ' Every other non-Success result becomes Err.
                Select Case db.SP_GetData("NGSNA120S000Get対象データ", objParam, dttData)
                    Case SysConst.Returns.NoData
                        Return SysConst.Returns.NoData
                    Case Is <> SysConst.Returns.Success
                        Return SysConst.Returns.Err
                End Select
            End Using
        End Using
        Return SysConst.Returns.Success
    End Function

    ''' <summary>
    ''' パラメーター設定
    ''' </summary>
    ''' <param name="objParam"></param>
    Private Sub Sub_DB_SetParam(ByRef objParam As DataParam_SQLServer)

        Dim int期間年 As Integer = SysValope.ObjToInt(gcn期間年.Value)
        Dim int期間月 As Integer = SysValope.ObjToInt(gcn期間月.Value)

        Dim int期間日FR As Integer = SysValope.ObjToInt(gcn期間日FR.Value)
        Dim dt期間日FR As Date

        ' A day that does not form a valid date is sent as the CdtmErr_日付 sentinel rather than
        ' raising an error. Validation normally blocks this before the query runs.
        If SysValope.V8IntTryToDate(int期間年, int期間月, int期間日FR, dt期間日FR) <> SysConst.Returns.Success Then
            dt期間日FR = CdtmErr_日付
        End If

        Dim int期間日TO As Integer = SysValope.ObjToInt(gcn期間日TO.Value)
        Dim dt期間日TO As Date

        If SysValope.V8IntTryToDate(int期間年, int期間月, int期間日TO, dt期間日TO) <> SysConst.Returns.Success Then
            dt期間日TO = CdtmErr_日付
        End If


        ' The parameter list is emptied before adding, so only the parameters below are sent.
        objParam.Item.Clear()

        ' The group code is sent only under the same condition that makes the group field visible
        ' in Sub_SET_BVisible. In every other case the procedure receives group 0.
        If PobjWKFDPARAF.発注区分 = 2 And PobjWKFDPARAF.グループ献立区分 = 1.ToString Then
            objParam.Add_In("@iグループコード", SysValope.ObjToInt(gcnグループNo.Value))
        Else
            objParam.Add_In("@iグループコード", 0)
        End If

        objParam.Add_In("@i学校コード", SysValope.ObjToInt(gcn学校コード.Value))
        objParam.Add_In("@i期間FR", dt期間日FR)
        objParam.Add_In("@i期間TO", dt期間日TO)

        objParam.Add_In("@i試案コード", SysValope.ObjToInt(gcn試案コード.Value))

        ' The food-name flag is 0 when the formal-name option is checked and 1 otherwise.
        If grb正式名.Checked = True Then
            objParam.Add_In("@i食品名", 0)
        Else
            objParam.Add_In("@i食品名", 1)
        End If

        ' The purchase-destination flag is 0 when the do-not-print option is checked and 1
        ' otherwise.
        If grb印字しない.Checked = True Then
            objParam.Add_In("@i購入先", 0)
        Else
            objParam.Add_In("@i購入先", 1)
        End If


    End Sub

#End Region

#End Region

#Region "プログラム設定情報"

    '' <summary>
    ''' チェック区分
    ''' </summary>
    Private Enum チェック区分 As Integer
        トータルチェック = 0
        個別チェックFR = 1
        個別チェックTO = 2
    End Enum

    ''' <summary>
    ''' Ｌａｕｎｃｈ 設定情報 構造体
    ''' </summary>
    Private Structure WKFDPARAF
        ''' <summary>フラグマスタ</summary>
        Dim グループ献立区分 As String
        ''' <summary>
        ''' These values are copied from FDPARAF by Fnc_INI_Program. All of them are reset by
        ''' Sub_CLR_WKFDPARAF, so a failed parameter read leaves zeros and empty strings.
        ''' </summary>
        Dim センターコード As Integer
        Dim センター名 As String

        ''' <summary>
        ''' This year and month become the default period shown in the form. They also set the
        ''' default day range through Pdtm作成期間From and Pdtm作成期間To.
        ''' </summary>
        Dim 翌月_年 As Integer
        Dim 翌月_月 As Integer

        ''' <summary>
        ''' 1 shows the school inputs. 2, together with グループ献立区分 "1", shows the group inputs and
        ''' makes Sub_DB_SetParam send the group code.
        ''' </summary>
        Dim 発注区分 As Integer
        Dim 対象区分 As String
        Dim 対象1 As String
        Dim 対象2 As String
        Dim 対象3 As String
        Dim 対象4 As String
        Dim 県給食会コード As Integer
    End Structure

    '' <summary>
    ''' Launch プログラムから参照される情報
    ''' </summary>
    Private Sub Sub_CLR_WKFDPARAF()
        ' Clearing first means that when GetFDPARAF fails, the later visibility and default-period
        ' logic sees zeros. No school or group input is shown in that case.
        PobjWKFDPARAF.グループ献立区分 = String.Empty
        PobjWKFDPARAF.県給食会コード = 0
        PobjWKFDPARAF.センターコード = 0
        PobjWKFDPARAF.センター名 = String.Empty

        PobjWKFDPARAF.翌月_年 = 0
        PobjWKFDPARAF.翌月_月 = 0

        PobjWKFDPARAF.発注区分 = 0
        PobjWKFDPARAF.対象区分 = String.Empty
        PobjWKFDPARAF.対象1 = String.Empty
        PobjWKFDPARAF.対象2 = String.Empty
        PobjWKFDPARAF.対象3 = String.Empty
        PobjWKFDPARAF.対象4 = String.Empty
    End Sub


#End Region

#Region "プログラム初期処理"
    Private Function Fnc_INI_Program() As SysConst.Returns

        Dim dtmDate As Date

        ''取得情報クリア
        Sub_CLR_WKFDPARAF()

        Using objFDPARAF As New FDPARAF()
            Using objMaster As New Master()
                ' Fields are copied only when the parameter read succeeds. Otherwise the cleared
                ' values from Sub_CLR_WKFDPARAF remain.
                If objMaster.GetFDPARAF(Master.パラメータ取得区分.伝票作成時, objFDPARAF) = SysConst.Returns.Success Then

                    PobjWKFDPARAF.県給食会コード = objFDPARAF.PARKENKYUCD

                    PobjWKFDPARAF.グループ献立区分 = objFDPARAF.PARCTL
                    PobjWKFDPARAF.センターコード = objFDPARAF.PARCCODE
                    PobjWKFDPARAF.センター名 = objFDPARAF.PARCNAME

                    PobjWKFDPARAF.翌月_年 = objFDPARAF.PARYY2
                    PobjWKFDPARAF.翌月_月 = objFDPARAF.PARMM2

                    PobjWKFDPARAF.発注区分 = objFDPARAF.PARHACPTN
                    PobjWKFDPARAF.対象区分 = objFDPARAF.PARTAISYOKBN
                    PobjWKFDPARAF.対象1 = objFDPARAF.PARTAISYORYAK1
                    PobjWKFDPARAF.対象2 = objFDPARAF.PARTAISYORYAK2
                    PobjWKFDPARAF.対象3 = objFDPARAF.PARTAISYORYAK3
                    PobjWKFDPARAF.対象4 = objFDPARAF.PARTAISYORYAK4

                End If

            End Using
        End Using

        'パラメータＭＡＳＴＥＲに年月がなかった場合 1900/01/01
        If SysValope.V8IntTryToDate(PobjWKFDPARAF.翌月_年, PobjWKFDPARAF.翌月_月, dtmDate) <> SysConst.Returns.Success Then
            ' The sentinel makes both month boundaries below fall in the sentinel's month instead
            ' of leaving dtmDate at its default.
            dtmDate = CdtmErr_日付
        End If

        'EXCEL出力期間（月初）
        Pdtm作成期間From = SysValope.DateGetFirstOfMonth(dtmDate)
        'EXCEL出力期間（月末）
        Pdtm作成期間To = SysValope.DateGetEndOfMonth(dtmDate)

        ' Returns Success on every path, including when the parameter read fails.
        Return SysConst.Returns.Success


    End Function
#End Region

#Region "Body情報　初期処理"

    ''' <summary>
    ''' Body情報クリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Body(ByVal bln初回 As Boolean)

        ' The group code is preset to 1 and checked at once without messages. This fills the group
        ' name label whenever code 1 exists in the master.
        gcnグループNo.Value = 1
        Call Fnc_CHK_グループコード(チェック区分.個別チェックFR)
        gcn学校コード.Value = 0
        gcr学校名称.Text = String.Empty

        ' Year and month come from the parameter master. For example, a 30-day month gives day 1
        ' to 30, because FR is the first of the month and TO is its last day.
        gcn期間年.Value = PobjWKFDPARAF.翌月_年
        gcn期間月.Value = PobjWKFDPARAF.翌月_月
        ' The day values are taken from the dates computed in Fnc_INI_Program, so clearing always
        ' restores the full month.
        gcn期間日FR.Value = Pdtm作成期間From.Day
        gcn期間日TO.Value = Pdtm作成期間To.Day
        gcn試案コード.Value = 0
        gcr試案名.Text = String.Empty

        grb正式名.Checked = True
        grb略名.Checked = False

        grb印字しない.Checked = True
        grb印字する.Checked = False

        ' Visibility and PobjTopControl are set only on the first call, from Form_Load. Sub_ACT_取消
        ' keeps the values set at load.
        If bln初回 = True Then
            Sub_SET_BVisible()
        End If

        gcf操作案内1.Text = OpeGuide.MSG_001
        gcf操作案内2.Text = OpeGuide.MSG_002

    End Sub

    ''' <summary>
    ''' Bodyコントロールの表示制御
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_SET_BVisible()

        ' Every optional control starts hidden and disabled, with the year as the first input. The
        ' branches below then reveal only the school or only the group set.
        gcc発注区分.Visible = False
        gcc学校.Visible = False
        gcn学校コード.Visible = False
        gcr学校名称.Visible = False
        gccグループNo.Visible = False
        gcnグループNo.Visible = False
        gcrグループ名称.Visible = False
        ' PobjTopControl receives the field that Form_Load and Sub_ACT_取消 focus. Each branch below
        ' overrides it with the first input it shows.
        PobjTopControl = gcn期間年

        gcn学校コード.Enabled = False
        gcr学校名称.Enabled = False
        gcnグループNo.Enabled = False
        gcrグループ名称.Enabled = False
        If PobjWKFDPARAF.発注区分 = 1 Then

            gcc発注区分.Visible = True
            gcc学校.Visible = True
            gcn学校コード.Visible = True
            gcr学校名称.Visible = True

            gcn学校コード.Enabled = True
            gcr学校名称.Enabled = True
            PobjTopControl = gcn学校コード


        ElseIf PobjWKFDPARAF.発注区分 = 2 And PobjWKFDPARAF.グループ献立区分 = 1.ToString Then
            ' Uses the same condition as Sub_DB_SetParam, so the group code is sent exactly when
            ' the group input is visible.
            gcc発注区分.Visible = True
            gccグループNo.Visible = True
            gcnグループNo.Visible = True
            gcrグループ名称.Visible = True

            gcnグループNo.Enabled = True
            gcrグループ名称.Enabled = True

            PobjTopControl = gcnグループNo
        End If

    End Sub

#End Region
End Class
