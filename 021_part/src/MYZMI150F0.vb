' Runs a Windows Forms screen that gathers a date range, a food-code range, a delivery-or-order
' source and a short-or-full name choice, then exports a food unit price sheet through
' MYZMI150_EC0. On load, Fnc_INI_Program reads the shared parameter record to get the default
' period (first to last day of the parameter month) and the tax rate, and Sub_CLR_Body copies
' those defaults into the inputs. The create, cancel and end buttons are reachable by F3, F9 and
' F10; create and cancel pass through Fnc_ControlPracticable, which blocks a second run while one
' is busy. Create validates every field in screen order, asks for confirmation, calls one of two
' stored procedures and hands the resulting table to the exporter. Option Compare Text makes the
' food-code range check a case-insensitive text comparison.
Option Compare Text

Imports GrapeCity.Win.Editors

Partial Public Class MYZMI150F0

#Region "定数宣言"
    ''' <summary>
    ''' Shown as the centre title and used as the second item of every validation message.
    ''' </summary>
    Private Const CstrTitleText = "食品単価表"
    ''' <summary>
    ''' Default upper food code put in the TO box by Sub_CLR_Body, so an untouched range runs from
    ''' an empty FR code up to this value.
    ''' </summary>
    Private Const CstrErr_食品コード = "ZZZZZZZ"

    Private Class OpeGuide
        Public Const MSG_001 = "献立ｽｹｼﾞｭｰﾙに基づき、必要な日数分作成できます"
        Public Const MSG_002 = "朝昼晩・選択献立・バイキングの全てを作成できます"
        Public Const MSG_003 = "集計中です。しばらくお待ちください。"
        Public Const MSG_004 = ""
        Public Const ERRMSG061 = "献立試案コードが未入力です。"

        Public Const ERRMSG902 = "ERRMSG902:連番がおかしい。"
    End Class

    ''' <summary>
    ''' Argument to Fnc_ControlPracticable: Begin claims the busy state, End releases it.
    ''' </summary>
    Private Enum ProcessMode
        [End]
        Begin
    End Enum

    ''' <summary>
    ''' Busy flag kept in _ProcessState; On means a create or cancel action is in progress.
    ''' </summary>
    Private Enum ProcessState
        Off
        [On]
    End Enum

    ''' <summary>
    ''' Substituted by Fnc_DB_Get給食日誌 when a period date cannot be parsed, so the stored procedure
    ''' still receives a Date.
    ''' </summary>
    Private Const CdtmErr_日付 As Date = #1/1/1900#
    ' 作成日初期値
    Private Const CdtmErr_作成日初期値日付 As Date = #1/1/2001#

    ''' <summary>
    ''' Default period start, set by Fnc_INI_Program and copied into the FR year, month and day
    ''' boxes by Sub_CLR_Body.
    ''' </summary>
    Private Pdtm作成日初期値FR As Date
    ''' <summary>
    ''' Default period end, the last day of the parameter month; starts as Date.MinValue until the
    ''' parameter record is read.
    ''' </summary>
    Private Pdtm作成日初期値TO As Date
    Private Pstr対象区分ガイド As String
    Private Pdec税率 As Decimal

#End Region

#Region "プロパティ"
    Property コマンドライン引数 As String()

    ''' <summary>
    ''' When True, FormClosing skips the exit confirmation; set only when initialisation fails, so
    ''' the form can close at once.
    ''' </summary>
    Private FLG_終了確認不要 As Boolean = False

    Private isF10_Processed As Boolean = False

#End Region

#Region "変数"
    ''' <summary>
    ''' Shared by every call to Fnc_ControlPracticable; its default value is Off, so the first Begin
    ''' succeeds.
    ''' </summary>
    Private _ProcessState As ProcessState
#End Region

#Region "初期処理"
    ''' <summary>
    ''' Sets fallback defaults first, so if the parameter read fails the fields still hold known
    ''' values before the function leaves early. With a parameter month of 4, FR becomes day 1 of
    ''' that month and TO becomes day 30 of it.
    ''' </summary>
    Private Function Fnc_INI_Program() As ItsAppBase.SysConst.Returns
        Pdtm作成日初期値FR = CdtmErr_作成日初期値日付
        Pdtm作成日初期値TO = Date.MinValue
        Pstr対象区分ガイド = String.Empty
        Pdec税率 = 0D
        '汎用パラメータから日付と初期値を取得
        Using objM = New ItsCustom.Master
            '初期値の設定
            Using PrgParA = New ItsEntity.FDPARAF
                ' Any result other than Nml ends the function without setting the period or tax
                ' rate from the record.
                Dim rtn = objM.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.通常, PrgParA)
                If rtn <> ItsAppBase.SysConst.Returns.Nml Then
                    Exit Function
                End If
                '日付処理
                ItsAppBase.SysValope.ObjTryToDate(PrgParA.PARYY1.ToString & "/" & PrgParA.PARMM1.ToString & "/01", Pdtm作成日初期値FR)
                ' Parses the same first-of-month string as FR, and then DateGetEndOfMonth moves TO
                ' to the month's last day.
                ItsAppBase.SysValope.ObjTryToDate(PrgParA.PARYY1.ToString & "/" & PrgParA.PARMM1.ToString & "/01", Pdtm作成日初期値TO)
                Pdtm作成日初期値TO = ItsAppBase.SysValope.DateGetEndOfMonth(Pdtm作成日初期値TO)
                '当月消費税率
                Pdec税率 = ItsAppBase.SysValope.ObjToDec(PrgParA.PARSZEIRITU)
            End Using
        End Using
        Return ItsAppBase.SysConst.Returns.Nml
    End Function
    ''' <summary>
    ''' Registers the keys that GcShortcut1_ShortcutKeyDown maps to the create, cancel and end
    ''' buttons.
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        '「F3」
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F3)
        '「F9」
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F9)
        '「F10」
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F10)
    End Sub

#End Region

#Region "ショートカットキー イベント"

    ''' <summary>
    ''' Acts only when this form is the active one, and only then marks the key handled.
    ''' PerformClick runs the button handlers, so F3 and F9 still go through the busy guard in
    ''' Fnc_ControlPracticable.
    ''' </summary>
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        If Me Is Form.ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F3 : gcb作成.PerformClick()
                Case Keys.F9 : gcb取消.PerformClick()
                Case Keys.F10 : gcb終了.PerformClick()
            End Select
            e.Handled = True
        End If
    End Sub

#End Region

#Region "ドロップダウン"

#End Region

#Region "フォーカスイベント"

#End Region

#Region "ボタンイベント"

    ''' <summary>
    ''' Begin returns On when another action is still running, and the click is then ignored. The
    ''' inner Finally releases the busy state even when Sub_ACT_作成 throws, and the outer Catch then
    ''' shows the error.
    ''' </summary>
    Private Sub gcb作成_Click(sender As Object, e As EventArgs) Handles gcb作成.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Call Sub_ACT_作成()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same guard pattern as the create button, so a cancel cannot start while a create is running,
    ''' and the reverse.
    ''' </summary>
    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Call Sub_ACT_取消()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ' - 終了イベント ------------------------------------------------------
    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        ' Closing goes through Form_FormClosing, which asks for confirmation unless FLG_終了確認不要 is
        ' set.
        Try
            Call Sub_ACT_終了()
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F10 normally reaches Windows as a system key, so it arrives as WM_SYSKEYDOWN rather than a
    ''' plain key-down. When that message carries F10, this override closes the form, and then lets
    ''' the base class continue normal preview handling.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean

        Const WM_SYSKEYDOWN As Integer = &H104
        ' <F10>キーの処理
        If m.WParam = New IntPtr(Keys.F10) AndAlso Not isF10_Processed Then
            ' F10キーが押されたときの処理
            If m.Msg = WM_SYSKEYDOWN Then
                ' 終了時の処理を呼び出す
                Sub_ACT_終了()
            End If
        End If

        ' フラグをリセット
        isF10_Processed = False

        Return MyBase.ProcessKeyPreview(m)

    End Function

#End Region

#Region "フォームイベント"

    ' - ロードイベント -----------------------------------------------------
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A failed initialisation sets the skip-confirmation flag before Close, so the user is not
        ' asked to confirm closing a screen that never finished loading.
        Try
            ' - 初期処理 -
            If Fnc_INI_Program() <> ItsAppBase.SysConst.Returns.Nml Then
                FLG_終了確認不要 = True
                Me.Close()
                Exit Sub
            End If
            ' - コントロールスタイル初期処理 -
            ItsControls.ControlSettings.SetIniForm(Me, Me.GcStylePlus1)
            '============ショートカットキー===========================
            Call Sub_INI_Shortcut()
            '============左上タイトル表示===========================
            Me.Text = ItsAppBase.Common.FormTitle
            '============画面中央タイトル表示=======================
            TitleContainerCtrl1.TitleText = CstrTitleText

            ' Fills the inputs from the defaults that Fnc_INI_Program just computed, so it must
            ' run after that call.
            Call Sub_CLR_Body()

            '============================================================
            '-- 画面操作有効にする
            cntBody.Enabled = True
            ' The form is shown before focus is set, because focus can only move to a control on a
            ' visible form.
            Me.Show()
            '最後にフォーカスセット ⇒ ステータスバーの表示をするため
            Me.Focus()
            gcn期間年FR.Focus()
            ItsControls.ControlSettings.SelectText(Me)
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ' - キーダウンイベント -----------------------------------------------------
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' KeyPreview is True only while Fnc_ControlPracticable holds the busy state, so only
        ' during that time does this handler see keys from child controls and mark them handled.
        Try
            e.Handled = True
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub
    ' - クローズイベント -----------------------------------------------------
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A close that another handler has already cancelled is left as it is.
        Try
            If e.Cancel = True Then
                Exit Sub
            End If
            ' The disposal step runs on both paths that let the close continue, but not when the
            ' user declines the confirmation.
            If FLG_終了確認不要 = True Then
                Call Sub_Dispose()

            ElseIf ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.終了確認, ItsAppBase.Common.ProgramName) <> DialogResult.OK Then
                ' Cancelling keeps the form open, and focus returns to the FR food code box.
                e.Cancel = True
                gct食品コードFR.Focus()

            Else
                Call Sub_Dispose()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ' - リサイズイベント -----------------------------------------------------
    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
    End Sub
    ' - パネルイベント -----------------------------------------------------
    Private Sub Panel_Enter(sender As Object, e As EventArgs) Handles cntBody.Enter
        ' Applies only when the active control is a GrapeCity EditBase whose IME is not disabled.
        ' The inner Catch discards any failure from the IME call, so entering the panel never
        ' shows an error for it.
        Try
            Try
                If (Me.ActiveControl IsNot Nothing) AndAlso
                    (GetType(EditBase).IsAssignableFrom(Me.ActiveControl.GetType)) Then
                    ' IMEモード「無効」以外の場合
                    If Me.ActiveControl.ImeMode <> ImeMode.Disable Then
                        ' IMEモード変更
                        GcIme1.SetImeSentenceMode(Me.ActiveControl, CType(2, ImeSentenceMode))
                    End If
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "ボディー部イベント"

    ''' <summary>
    ''' Sub_ACT_検索 decides which box to fill from ActiveControl, so it depends on the double-clicked
    ''' box already holding focus.
    ''' </summary>
    Private Sub Body_Controls_DoubleClick(sender As Object, e As EventArgs) Handles gct食品コードFR.DoubleClick _
        , gct食品コードTO.DoubleClick
        Try
            Select Case True
                Case sender Is gct食品コードFR, sender Is gct食品コードTO
                    Call Sub_ACT_検索()

            End Select
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Body_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles gcn期間年FR.KeyDown, gcn期間月FR.KeyDown _
        , gcn期間日FR.KeyDown, gcn期間月TO.KeyDown, gcn期間年TO.KeyDown _
        , gcn期間日TO.KeyDown, gct食品コードFR.KeyDown, gct食品コードTO.KeyDown _
        , rdo納入データ.KeyDown, rdo発注データ.KeyDown, rdo略名.KeyDown, rdo正式名.KeyDown
        ' Only Enter is handled; it validates the sender's field and moves focus to the next
        ' field, in screen order. A failed check exits with focus left where the check put it, and
        ' the Finally still selects the text.
        Try

            If e.KeyCode = Keys.Enter Then

                e.Handled = True
                Try

                    ' Each block tests the sender separately, and a sender matches at most one
                    ' control, so only one validate-and-move step runs for each Enter.
                    If sender Is gcn期間年FR Then
                        If Fnc_CHK_期間年FR() <> ItsAppBase.SysConst.Returns.Nml Then Exit Sub
                        '--------------------- 次項目へ移動
                        gcn期間月FR.Focus()
                    End If

                    If sender Is gcn期間月FR Then
                        If Fnc_CHK_期間月FR() <> ItsAppBase.SysConst.Returns.Nml Then Exit Sub
                        '--------------------- 次項目へ移動
                        gcn期間日FR.Focus()
                    End If

                    If sender Is gcn期間日FR Then
                        If Fnc_CHK_期間日FR() <> ItsAppBase.SysConst.Returns.Nml Then Exit Sub
                        '--------------------- 次項目へ移動
                        gcn期間年TO.Focus()
                    End If

                    If sender Is gcn期間年TO Then
                        If Fnc_CHK_期間年TO() <> ItsAppBase.SysConst.Returns.Nml Then Exit Sub
                        '--------------------- 次項目へ移動
                        gcn期間月TO.Focus()
                    End If

                    If sender Is gcn期間月TO Then
                        If Fnc_CHK_期間月TO() <> ItsAppBase.SysConst.Returns.Nml Then Exit Sub
                        '--------------------- 次項目へ移動
                        gcn期間日TO.Focus()
                    End If

                    If sender Is gcn期間日TO Then
                        ' False skips the start-versus-end order check while moving between
                        ' fields; that check runs only from Fnc_CHK_Body.
                        If Fnc_CHK_期間日TO(False) <> ItsAppBase.SysConst.Returns.Nml Then Exit Sub
                        '--------------------- 次項目へ移動
                        gct食品コードFR.Focus()
                    End If

                    If sender Is gct食品コードFR Then
                        '--------------------- 次項目へ移動
                        gct食品コードTO.Focus()
                    End If

                    If sender Is gct食品コードTO Then
                        ' With blnTotal False the range comparison is skipped, so this check
                        ' passes during field-to-field movement.
                        If Fnc_CHK_食品コード(True, False) <> ItsAppBase.SysConst.Returns.Nml Then Exit Sub
                        '----------------------終了コード入力で納入・発注選択項目に移動
                        rdo納入データ.Focus()
                    End If

                    If sender Is gct食品コードTO Then
                        If Fnc_CHK_食品コード(True, False) <> ItsAppBase.SysConst.Returns.Nml Then Exit Sub
                        '----------------------終了コード入力で納入・発注選択項目に移動
                        rdo納入データ.Focus()
                    End If

                    ' Either source radio button moves on to the name-style radio group.
                    If sender Is rdo納入データ Or sender Is rdo発注データ Then
                        '--------------------- 次項目へ移動
                        rdo略名.Focus()
                    End If

                    If sender Is rdo略名 Or sender Is rdo正式名 Then
                        '--------------------- 次項目へ移動
                        gcb作成.Focus()
                    End If


                Finally
                    ' Runs after every Enter, including when a check exits early, so the focused
                    ' field's text ends up selected.
                    ItsControls.ControlSettings.SelectText(Me)
                End Try
            End If
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "破棄処理"

    ' - 画面クローズ処理 ------------------------------------------------
    Private Sub Sub_Dispose()
    End Sub

#End Region

#Region "関数群"

#Region "コントロールの押下を制御し、不正な再処理を防止する"
    ' ***************************************************************************************
    '	機能：コントロールの押下を制御し、不正な再処理を防止する
    '	備考：
    ' ***************************************************************************************
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState
        ' Begin when already On returns On without touching anything, and the caller stops.
        ' Otherwise it claims the state, turns on KeyPreview so Form_KeyDown swallows keystrokes,
        ' and shows the wait cursor.
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then
                Return ProcessState.On
            End If

            _ProcessState = ProcessState.On
            Me.KeyPreview = True

            ' クリック後、処理中にマウスカーソルをビジー状態（矢印付き砂時計）にする
            Me.Cursor = Cursors.WaitCursor
            ' Repaints so the wait cursor appears before the long-running work blocks the UI
            ' thread.
            Me.Refresh()
        ElseIf enmMode = ProcessMode.End Then
            Me.Cursor = Cursors.Default
            ' Pending messages are handled while _ProcessState is still On. Any click queued
            ' during the work therefore reaches Begin, sees On and is dropped, and does not start
            ' a second run.
            Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If
        ' Off is returned both after a successful Begin and after End; only a rejected Begin
        ' returns On.
        Return ProcessState.Off
    End Function
#End Region

#Region "検索"
    ''' <summary>
    ''' Opens the shared food list search for whichever code box is active, and writes the chosen
    ''' FODKEY into that box only when the search returns Nml. If neither code box is active,
    ''' nothing is searched.
    ''' </summary>
    Private Sub Sub_ACT_検索()
        Dim Return_Search As ItsAppBase.SysConst.Returns_Search = ItsAppBase.SysConst.Returns_Search.Sql_Error
        Dim FDFODMSTA As New ItsEntity.FDFODMST

        If Me.ActiveControl Is gct食品コードFR Then
            Using objsearch As New ItsSearch.Search
                Return_Search = objsearch.search食品一覧(FDFODMSTA)
            End Using
            If Return_Search = ItsAppBase.SysConst.Returns_Search.Nml Then
                gct食品コードFR.Text = ItsAppBase.SysValope.ObjToStr(FDFODMSTA.FODKEY)
            End If
        ElseIf Me.ActiveControl Is gct食品コードTO Then
            Using objsearch As New ItsSearch.Search
                Return_Search = objsearch.search食品一覧(FDFODMSTA)
            End Using
            If Return_Search = ItsAppBase.SysConst.Returns_Search.Nml Then
                gct食品コードTO.Text = ItsAppBase.SysValope.ObjToStr(FDFODMSTA.FODKEY)
            End If
        End If

        '選択した文字列を選択状態にする
        ItsControls.ControlSettings.SelectText(Me)
    End Sub

#End Region

#Region "作成"
    ''' <summary>
    ''' Runs in this order: full validation, confirmation, data fetch, export. A failed validation
    ''' or a declined confirmation skips the fetch, but the text selection at the end still runs.
    ''' </summary>
    Private Sub Sub_ACT_作成()
        If Fnc_CHK_Body() = ItsAppBase.SysConst.Returns.Nml Then

            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.ERR_3905
            ItsAppBase.SysMsg.MessageItem1 = "作表を開始します。"
            ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName

            If ItsAppBase.SysMsg.MessageDsp() <> DialogResult.OK Then
                Exit Sub
            End If

            ' The Finally returns focus to the FR year box whatever the fetch or export result,
            ' including when an exception leaves this method.
            Try
                '-- データ取得
                Using datData As New DataTable
                    '商品データ取得処理
                    Dim rtn_Sql = Fnc_DB_Get給食日誌(datData)

                    ' Nml exports the sheet. Sql_Error_NoData shows the no-data message. Any other
                    ' result, which Fnc_DB_Get給食日誌 reduces to Err, is reported as a read failure.
                    Select Case rtn_Sql
                        Case ItsAppBase.SysConst.Returns.Nml
                            '-- Excel出力
                            '印刷処理
                            Using objPrint As New MYZMI150_EC0  '食品単価表 印刷クラス

                                Dim clsHeader = New MYZMI150_EC0.clsヘッダー

                                ' The header object gets its own copy of the fetched table, apart
                                ' from the detail table passed to Export.
                                clsHeader.dttヘッダ用 = datData.Copy

                                Dim rtn = objPrint.Export(clsHeader, datData)
                                If rtn <> ItsAppBase.SysConst.Returns.Nml Then
                                End If
                            End Using
                        Case ItsAppBase.SysConst.Returns.Sql_Error_NoData
                            '-- 最終データではありません。メッセージを表示 E01903
                            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.ERR_1903
                            ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                            ItsAppBase.SysMsg.MessageDsp()
                        Case Else
                            ' SQL文発行エラー
                            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.ERR_2014
                            ItsAppBase.SysMsg.MessageItem1 = "出力データの読込に失敗しました。"
                            ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                            ItsAppBase.SysMsg.MessageDsp()
                    End Select
                End Using
            Finally
                '-- カーソル設定
                gcn期間年FR.Focus()
            End Try
        End If

        '選択した文字列を選択状態にする
        ItsControls.ControlSettings.SelectText(Me)

    End Sub
#End Region

#Region "取消"
    ''' <summary>
    ''' Resets the inputs only when the user confirms the cancel; in either case the active field's
    ''' text is selected afterwards.
    ''' </summary>
    Private Sub Sub_ACT_取消()
        If ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.取消確認, ItsAppBase.Common.ProgramName) = DialogResult.OK Then
            '初期値に戻す
            Call Sub_CLR_Body()

            '---- カーソル設定
            gcn期間年FR.Focus()
        End If

        '選択した文字列を選択状態にする
        ItsControls.ControlSettings.SelectText(Me)
    End Sub
#End Region

#Region "終了"
    ''' <summary>
    ''' Shared by the end button, F10 through the shortcut component, and the F10 system-key path in
    ''' ProcessKeyPreview.
    ''' </summary>
    Private Sub Sub_ACT_終了()
        '画面を閉じる
        Me.Close()
    End Sub
#End Region

#Region "チェック処理"

    ''' <summary>
    ''' Runs the same field checks as the Enter-key chain, in screen order, stopping at the first
    ''' failure. Unlike that chain, it passes True so the date order and the food-code range are
    ''' also checked. Each check shows its own message and sets its own focus.
    ''' </summary>
    Private Function Fnc_CHK_Body() As ItsAppBase.SysConst.Returns

        If Fnc_CHK_期間年FR() <> ItsAppBase.SysConst.Returns.Nml Then Return ItsAppBase.SysConst.Returns.Err
        If Fnc_CHK_期間月FR() <> ItsAppBase.SysConst.Returns.Nml Then Return ItsAppBase.SysConst.Returns.Err
        If Fnc_CHK_期間日FR() <> ItsAppBase.SysConst.Returns.Nml Then Return ItsAppBase.SysConst.Returns.Err
        If Fnc_CHK_期間年TO() <> ItsAppBase.SysConst.Returns.Nml Then Return ItsAppBase.SysConst.Returns.Err
        If Fnc_CHK_期間月TO() <> ItsAppBase.SysConst.Returns.Nml Then Return ItsAppBase.SysConst.Returns.Err
        If Fnc_CHK_期間日TO(True) <> ItsAppBase.SysConst.Returns.Nml Then Return ItsAppBase.SysConst.Returns.Err

        If Fnc_CHK_食品コード(True, True) <> ItsAppBase.SysConst.Returns.Nml Then Return ItsAppBase.SysConst.Returns.Err

        Return ItsAppBase.SysConst.Returns.Nml

    End Function
    ''' <summary>
    ''' A value that ObjToInt turns into 0, such as an empty box, counts as missing.
    ''' </summary>
    Private Function Fnc_CHK_期間年FR() As ItsAppBase.SysConst.Returns
        '-- 必須入力
        If ItsAppBase.SysValope.ObjToInt(gcn期間年FR.Value) = 0 Then
            gcn期間年FR.Focus()
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.ERR_1910
            ItsAppBase.SysMsg.MessageItem2 = CstrTitleText
            ItsAppBase.SysMsg.MessageDsp()
            Return ItsAppBase.SysConst.Returns.Err
        End If

        Return ItsAppBase.SysConst.Returns.Nml

    End Function
    Private Function Fnc_CHK_期間月FR() As ItsAppBase.SysConst.Returns
        '-- 必須入力
        If ItsAppBase.SysValope.ObjToInt(gcn期間月FR.Value) = 0 Then
            gcn期間月FR.Focus()
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.ERR_1910
            ItsAppBase.SysMsg.MessageItem2 = CstrTitleText
            ItsAppBase.SysMsg.MessageDsp()
            Return ItsAppBase.SysConst.Returns.Err
        End If

        Return ItsAppBase.SysConst.Returns.Nml

    End Function
    ''' <summary>
    ''' After the required check, the year, month and day are joined as year/month/day and parsed. A
    ''' date that ObjTryToDate rejects fails here, even when every part is non-zero.
    ''' </summary>
    Private Function Fnc_CHK_期間日FR() As ItsAppBase.SysConst.Returns

        Dim str日付FR As String = String.Empty
        Dim dtm日付FR As DateTime

        '-- 必須入力
        If ItsAppBase.SysValope.ObjToInt(gcn期間日FR.Value) = 0 Then
            gcn期間日FR.Focus()
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.ERR_1910
            ItsAppBase.SysMsg.MessageItem2 = CstrTitleText
            ItsAppBase.SysMsg.MessageDsp()
            Return ItsAppBase.SysConst.Returns.Err
        End If

        '-- 日付チェック
        '   開始日
        str日付FR = CStr(gcn期間年FR.Value) &
                    "/" &
                    CStr(gcn期間月FR.Value) &
                    "/" &
                    CStr(gcn期間日FR.Value)

        If ItsAppBase.SysValope.ObjTryToDate(str日付FR, dtm日付FR) <> ItsAppBase.SysConst.Returns.Nml Then
            gcn期間日FR.Focus()
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.ERR_1910
            ItsAppBase.SysMsg.MessageItem2 = CstrTitleText
            ItsAppBase.SysMsg.MessageDsp()
            Return ItsAppBase.SysConst.Returns.Err
        End If
        Return ItsAppBase.SysConst.Returns.Nml
    End Function
    Private Function Fnc_CHK_期間年TO() As ItsAppBase.SysConst.Returns
        '-- 必須入力
        If ItsAppBase.SysValope.ObjToInt(gcn期間年TO.Value) = 0 Then
            gcn期間年TO.Focus()
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.ERR_1910
            ItsAppBase.SysMsg.MessageItem2 = CstrTitleText
            ItsAppBase.SysMsg.MessageDsp()
            Return ItsAppBase.SysConst.Returns.Err
        End If

        Return ItsAppBase.SysConst.Returns.Nml

    End Function
    Private Function Fnc_CHK_期間月TO() As ItsAppBase.SysConst.Returns
        '-- 必須入力
        If ItsAppBase.SysValope.ObjToInt(gcn期間月TO.Value) = 0 Then
            gcn期間月TO.Focus()
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.ERR_1910
            ItsAppBase.SysMsg.MessageItem2 = CstrTitleText
            ItsAppBase.SysMsg.MessageDsp()
            Return ItsAppBase.SysConst.Returns.Err
        End If

        Return ItsAppBase.SysConst.Returns.Nml

    End Function
    ''' <summary>
    ''' blnTotal chooses whether the start-versus-end order is checked. Both dates are parsed again
    ''' here, so the check does not depend on the FR checks having run first.
    ''' </summary>
    Private Function Fnc_CHK_期間日TO(ByVal blnTotal As Boolean) As ItsAppBase.SysConst.Returns
        Dim int日付TO As Integer = ItsAppBase.SysValope.ObjToInt(gcn期間日TO.Value)
        Dim int日付FR As Integer = ItsAppBase.SysValope.ObjToInt(gcn期間日FR.Value)
        Dim str日付FR As String = String.Empty
        Dim str日付TO As String = String.Empty
        Dim dtm日付FR As DateTime
        Dim dtm日付TO As DateTime

        '-- 必須入力
        If int日付TO = 0 Then
            gcn期間日TO.Focus()
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.ERR_1910
            ItsAppBase.SysMsg.MessageItem2 = CstrTitleText
            ItsAppBase.SysMsg.MessageDsp()
            Return ItsAppBase.SysConst.Returns.Err
        End If

        '-- 日付チェック
        '   開始日
        str日付FR = CStr(gcn期間年FR.Value) &
                    "/" &
                    CStr(gcn期間月FR.Value) &
                    "/" &
                    CStr(gcn期間日FR.Value)

        If ItsAppBase.SysValope.ObjTryToDate(str日付FR, dtm日付FR) <> ItsAppBase.SysConst.Returns.Nml Then
            gcn期間日TO.Focus()
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.ERR_1910
            ItsAppBase.SysMsg.MessageItem2 = CstrTitleText
            ItsAppBase.SysMsg.MessageDsp()
            Return ItsAppBase.SysConst.Returns.Err
        End If

        '   終了日
        str日付TO = CStr(gcn期間年TO.Value) &
                    "/" &
                    CStr(gcn期間月TO.Value) &
                    "/" &
                    CStr(gcn期間日TO.Value)

        If ItsAppBase.SysValope.ObjTryToDate(str日付TO, dtm日付TO) <> ItsAppBase.SysConst.Returns.Nml Then
            gcn期間日TO.Focus()
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.ERR_1910
            ItsAppBase.SysMsg.MessageItem2 = CstrTitleText
            ItsAppBase.SysMsg.MessageDsp()
            Return ItsAppBase.SysConst.Returns.Err
        End If

        '   開始 ~ 終了日付
        If blnTotal Then
            ' Equal start and end dates pass; only an end earlier than the start is rejected, and
            ' focus then moves to the FR day box.
            If dtm日付TO < dtm日付FR Then
                gcn期間日FR.Focus()
                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.ERR_1910
                ItsAppBase.SysMsg.MessageItem2 = CstrTitleText
                ItsAppBase.SysMsg.MessageDsp()
                Return ItsAppBase.SysConst.Returns.Err
            End If
        End If

        Return ItsAppBase.SysConst.Returns.Nml

    End Function
    ''' <summary>
    ''' The range check runs only when blnTotal is True. Under Option Compare Text, FR "A100" with
    ''' TO "a050" fails because "a050" sorts before "A100" regardless of case, and equal codes pass.
    ''' </summary>
    Private Function Fnc_CHK_食品コード(ByVal blnMessage As Boolean, ByVal blnTotal As Boolean) _
     As ItsAppBase.SysConst.Returns
        Dim str店舗開始 As String = ItsAppBase.SysValope.ObjToStr(gct食品コードFR.Text)
        Dim str店舗終了 As String = ItsAppBase.SysValope.ObjToStr(gct食品コードTO.Text)

        '-- 大小チェック
        '   開始・終了コード
        If blnTotal Then
            If str店舗終了 < str店舗開始 Then
                gct食品コードFR.Focus()
                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.ERR_1904
                ItsAppBase.SysMsg.MessageItem1 = "食品コードの開始・終了コード大小"
                ItsAppBase.SysMsg.MessageItem2 = CstrTitleText
                ItsAppBase.SysMsg.MessageDsp()
                Return ItsAppBase.SysConst.Returns.Err
            End If

        End If
        Return ItsAppBase.SysConst.Returns.Nml
    End Function

#End Region

#Region "給食日誌データ取得"
    ''' <summary>
    ''' 給食日誌データを取得する処理
    ''' </summary>
    ''' <param name="dttData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Get給食日誌(ByRef dttData As DataTable) As ItsAppBase.SysConst.Returns
        ' Rebuilds both dates from the boxes rather than reusing the checks' results. A date that
        ' does not parse is sent as CdtmErr_日付 instead of stopping the query.
        Dim dtm日付F As Date
        Dim str日付 As String = String.Empty
        Dim dtm日付T As Date
        Dim str日付T As String = String.Empty

        '-- 日付チェック
        '   開始日
        Dim str日付FR As String = CStr(gcn期間年FR.Value) &
                                   "/" &
                                   CStr(gcn期間月FR.Value) &
                                   "/" &
                                   CStr(gcn期間日FR.Value)
        If ItsAppBase.SysValope.ObjTryToDate(str日付FR, dtm日付F) <> ItsAppBase.SysConst.Returns.Nml Then
            dtm日付F = CdtmErr_日付
        End If
        '   終了日
        Dim str日付TO As String = CStr(gcn期間年TO.Value) &
                                   "/" &
                                   CStr(gcn期間月TO.Value) &
                                   "/" &
                                   CStr(gcn期間日TO.Value)
        If ItsAppBase.SysValope.ObjTryToDate(str日付TO, dtm日付T) <> ItsAppBase.SysConst.Returns.Nml Then
            dtm日付T = CdtmErr_日付
        End If

        '食品名
        Dim int食品名 As Integer = 0
        ' The stored procedure receives 0 for the short name and 1 for the full name.
        If rdo正式名.Checked = True Then int食品名 = 1

        Using objData As New ItsAppBase.DataAccess
            Using SqlParam As New ItsAppBase.DataParam_SQLServer

                SqlParam.Item.Clear()

                SqlParam.Add_In("@i期間FR", dtm日付F)
                SqlParam.Add_In("@i期間TO", dtm日付T)
                SqlParam.Add_In("@i食品コードFR", ItsAppBase.SysValope.ObjToStr(gct食品コードFR.Text))
                SqlParam.Add_In("@i食品コードTO", ItsAppBase.SysValope.ObjToStr(gct食品コードTO.Text))
                SqlParam.Add_In("@i食品名略名", int食品名)
                SqlParam.Add_In("@i税率", Pdec税率)


                Dim rtn As ItsAppBase.SysConst.Returns
                ' The source radio button chooses the stored procedure; both receive the same
                ' parameter set and fill dttData.
                If rdo納入データ.Checked = True Then
                    rtn = objData.SP_GetData("MYZMI150S000Get納入ファイル", SqlParam, dttData)
                Else
                    rtn = objData.SP_GetData("MYZMI150S100Get発注ファイル", SqlParam, dttData)
                End If

                ' No-data is passed through unchanged, and every other failure is reduced to
                ' Err. Sub_ACT_作成 reports Err as a read failure.
                If rtn <> ItsAppBase.SysConst.Returns.Nml Then
                    If rtn = ItsAppBase.SysConst.Returns.Sql_Error_NoData Then
                        Return ItsAppBase.SysConst.Returns.Sql_Error_NoData
                    End If
                    Return ItsAppBase.SysConst.Returns.Err
                End If
            End Using
        End Using


        Return ItsAppBase.SysConst.Returns.Nml
    End Function


#End Region

#End Region

#Region "ボディー初期"

    ''' <summary>
    ''' Restores the screen defaults: the period from the parameter month, an open food-code range,
    ''' delivery data and short names. Used both at load and after a confirmed cancel.
    ''' </summary>
    Private Sub Sub_CLR_Body()
        gcn期間年FR.Value = Pdtm作成日初期値FR.Year
        gcn期間月FR.Value = Pdtm作成日初期値FR.Month
        gcn期間日FR.Value = Pdtm作成日初期値FR.Day
        gcn期間年TO.Value = Pdtm作成日初期値TO.Year
        gcn期間月TO.Value = Pdtm作成日初期値TO.Month
        gcn期間日TO.Value = Pdtm作成日初期値TO.Day
        gct食品コードFR.Text = String.Empty
        gct食品コードTO.Text = CstrErr_食品コード
        rdo納入データ.Checked = True
        rdo略名.Checked = True

    End Sub

#End Region


#Region "コントロール"
#End Region

End Class
