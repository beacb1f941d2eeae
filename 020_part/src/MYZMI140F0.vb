' Runs a Windows form that collects a period (year, month, start day and end day), a menu trial
' code, a target category and three print options. It checks these inputs and exports meal-diary
' data that a stored procedure returns. Defaults are read once at load from a report-office
' parameter record into form fields, and Sub_CLR_Body copies them into the controls both at load
' and on cancel. F3, F9 and F10 press the create, cancel and exit buttons. Create and cancel run
' inside Fnc_ControlPracticable, whose shared mProcessState blocks a second run while one is
' active. Creation checks every field in order, asks for confirmation, fills a DataTable through
' Fnc_DB_Get給食日誌 and passes it to MYZMI140_EC0.Export.
Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsCustom
Imports ItsControls

'****************************
'* ClassName  : MYZMI140F0
'* Summary    : 給食日誌(共通)作成
'****************************
Public Class MYZMI140F0
    Private Const CstrTitleText As String = "給食日誌(共通)作成"
    ''' <summary>
    ''' Start of the default period: the first day of the parameter month, or CdtmErr_作成日初期値日付 when
    ''' the parameter record cannot be read.
    ''' </summary>
    Private Pdtm作成日初期値FR As DateTime
    ''' <summary>
    ''' End of the default period, derived from the start by SysValope.DateGetEndOfMonth; only its
    ''' Day is used, to seed the end-day field.
    ''' </summary>
    Private Pdtm作成日初期値TO As DateTime
    ''' <summary>
    ''' Guide text for the target category field, built at load from four abbreviations; it stays
    ''' empty if the parameter read does not succeed.
    ''' </summary>
    Private Pstr対象区分ガイド As String
    ''' <summary>
    ''' Passed to the stored procedure in place of a period date that fails to parse.
    ''' </summary>
    Private Const CdtmErr_日付 As Date = #1/1/1900#
    Private Const CdtmErr_作成日初期値日付 As Date = #1/1/2001#
    ''' <summary>
    ''' Guide and message texts; MSG_001 and MSG_002 are the idle guide lines, and MSG_003 and
    ''' MSG_004 replace them while data is being collected.
    ''' </summary>
    Private Class OpeGuide
        Public Const MSG_001 As String = "献立ｽｹｼﾞｭｰﾙに基づき、必要な日数分作成できます"
        Public Const MSG_002 As String = "朝昼晩・選択献立・バイキングの全てを作成できます"
        Public Const MSG_003 As String = "集計中です。しばらくお待ちください。"
        Public Const MSG_004 As String = ""
        Public Const ERRMSG061 As String = "献立試案コードが未入力です。"
        Public Const ERRMSG902 As String = "ERRMSG902:連番がおかしい。"
    End Class
    'キャンセル確認不要フラグ
    Dim FLG_終了確認不要 As Boolean = False
    ''' <summary>
    ''' Tested and reset to False after every previewed key message in ProcessKeyPreview.
    ''' </summary>
    Dim isF10_Processed As Boolean = False

    ''' <summary>コマンドライン引数</summary>
    Public Property コマンドライン引数() As String()

    '起動時情報取得
    Private Function Fnc_INI_Program() As SysConst.Returns
        ' Fallback values are set first, so the form still gets defaults when the parameter record
        ' is not returned.
        Pdtm作成日初期値FR = CdtmErr_作成日初期値日付
        Pdtm作成日初期値TO = Date.MinValue
        Pstr対象区分ガイド = String.Empty

        Using mst As New Master
            Using FDPARAF = New ItsEntity.FDPARAF
                If mst.GetFDPARAF(Master.パラメータ取得区分.帳表事業所パラメータ, FDPARAF) = Returns.Success Then
                    ' Builds a year/month/01 string from the parameter, so the default period
                    ' starts on the first day of that month.
                    SysValope.ObjTryToDate(FDPARAF.PARYY2 & "/" & FDPARAF.PARMM2 & "/" & "01", Pdtm作成日初期値FR)
                    ' Produces a guide of the form "1:xxx 2:xxx 3:xxx 4:xxx", with trailing blanks
                    ' trimmed from each abbreviation.
                    Pstr対象区分ガイド = "1:" & FDPARAF.PARTAISYORYAK1.TrimEnd & " " & "2:" & FDPARAF.PARTAISYORYAK2.TrimEnd & " " & "3:" & FDPARAF.PARTAISYORYAK3.TrimEnd & " " & "4:" & FDPARAF.PARTAISYORYAK4.TrimEnd
                End If
            End Using
        End Using

        ' Runs whether or not the parameter read succeeded, so TO is always derived from whatever
        ' FR ended up as.
        Pdtm作成日初期値TO = SysValope.DateGetEndOfMonth(Pdtm作成日初期値FR)
        Return Returns.Success
    End Function

    ''' <summary>
    ''' Registers F3, F9 and F10 with the shortcut component; GcShortcut1_ShortcutKeyDown maps them
    ''' to the create, cancel and exit buttons.
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F3)
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F9)
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F10)
    End Sub
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Ignores the keys when another form is active, so a shortcut pressed in a dialog or
        ' another window does not press this form's buttons.
        If Not (Me Is ActiveForm) Then
            Return
        End If

        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.F3
                gcb作成.PerformClick()
            Case System.Windows.Forms.Keys.F9
                gcb取消.PerformClick()
            Case System.Windows.Forms.Keys.F10
                gcb終了.PerformClick()
        End Select

        ' Stops the shortcut key from being processed further by the focused control.
        e.Handled = True
    End Sub

    Private Sub gcb作成_Click(sender As Object, e As EventArgs) Handles gcb作成.Click
        'コントロール使用不可
        Try
            ' Begin returns On only while another create or cancel is still running, which makes a
            ' second click do nothing; the Finally below releases the lock even when Sub_ACT_作成
            ' throws.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                '作成処理
                Sub_ACT_作成()
            Finally
                'コントロール使用許可
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click
        'コントロール使用不可
        Try
            ' Same re-entry guard and release as the create button.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                '取消処理
                Sub_ACT_取消()
            Finally
                'コントロール使用許可
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Exit does not go through the busy guard, so Close is requested even during processing;
    ''' FormClosing still asks for confirmation.
    ''' </summary>
    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        '終了処理
        Try
            Sub_ACT_終了()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Windows treats F10 as a system key, so pressing it produces WM_SYSKEYDOWN (&amp;H104) rather
    ''' than an ordinary key-down; this override catches that message and closes the form.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        If m.WParam = CType(Windows.Forms.Keys.F10, IntPtr) Then
            If isF10_Processed = False AndAlso m.Msg = &H104 Then
                Sub_ACT_終了()
            End If
        End If
        ' Cleared after every previewed message, whatever key it carried.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function
    '============================================================================
    'イベントプロシージャー
    '============================================================================
    '*| イベントNo | EP01 |
    '*| イベント　 | フォームイベントプロシージャLOADイベント プログラム起動時の処理 |
    '・データ初期化
    '・フォームの表示を行う 
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' A non-zero result turns off the close confirmation before the form is closed.
            If Fnc_INI_Program() <> 0 Then

                'キャンセル確認メッセージの表示をしない
                FLG_終了確認不要 = True

                Me.Close()

            End If

            'コントロールの初期値設定
            Call ControlSettings.SetIniForm(Me, GcStylePlus1)
            Call Sub_INI_Shortcut()
            Me.Text = Common.FormTitle

            TitleContainerCtrl1.TitleText = CstrTitleText

            '画面初期化
            Call Sub_CLR_Body()

            cntBody.Enabled = True

            'フォームの表示
            Me.Show()

            'フォームをアクティブにする
            Me.Focus()

            'コントロールをフォーカス
            gcn期間年.Focus()
            Call ControlSettings.SelectText(Me)

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    '*| イベントNo | EP02 |
    '*| イベント　 | フォームイベントプロシージャKEY_DOWNイベント キー押下時の処理 |

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' Every key that reaches the form-level KeyDown is marked handled; Enter navigation is
            ' done in Body_Controls_KeyDown.
            e.Handled = True

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    '*| イベントNo | EP03 |
    '*| イベント　 | フォームイベントプロシージャFormClosingイベント フォームクローズ要求時の処理 |
    Private Sub Form_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' A close that another handler already cancelled is left alone. Otherwise the user is
        ' asked to confirm unless FLG_終了確認不要 is set, and refusing cancels the close and returns
        ' focus to the trial code field.
        Try

            'クローズできる場合
            If e.Cancel = True Then Exit Sub

            '終了時の確認メッセージ表示をしない場合

            If FLG_終了確認不要 = True Then

                'Disposeのオーバーライド
                Call Sub_Dispose()

            Else

                'クローズ確認メッセージの表示
                If AskMsg.MessageDsp(AskMsg.種別.終了確認, Common.ProgramName) = System.Windows.Forms.DialogResult.OK Then

                    'Disposeのオーバーライド
                    Call Sub_Dispose()

                Else

                    '終了をキャンセルする
                    e.Cancel = True

                    '次の入力コントロールへフォーカス移動
                    gcn試案コード.Focus()

                End If

            End If

        Catch ex As Exception
        End Try

    End Sub

    '*| イベントNo | EP06 |
    '*| イベント　 | フォームイベントトロシージャSIZEイベント 起動後、フォームサイズが変わった時の処理 |
    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub

    'パネルのエンターイベント
    Private Sub Panel_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles cntBody.Enter
        Try

            '日本語入力可能にする
            Try
                ' Exit Try leaves only the inner block, so the outer handler still completes
                ' normally.
                If Me.ActiveControl Is Nothing Then Exit Try

                Dim eDitbase = TryCast(Me.ActiveControl, GrapeCity.Win.Editors.EditBase)
                If eDitbase IsNot Nothing Then
                    ' Only GrapeCity editors whose IME is not disabled get their sentence mode
                    ' set, to the enum value 2.
                    If Me.ActiveControl.ImeMode <> Windows.Forms.ImeMode.Disable Then GcIme1.SetImeSentenceMode(Me.ActiveControl, CType(2, GrapeCity.Win.Editors.ImeSentenceMode))
                End If
            Catch ex As Exception
                'エラーは発生しないので、対応しない
            End Try

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking the trial code opens the search; the sender check limits Sub_ACT_検索 to that
    ''' control.
    ''' </summary>
    Private Sub Body_Controls_DoubleClick(sender As Object, e As EventArgs) Handles gcn試案コード.DoubleClick
        Try

            If sender Is gcn試案コード Then
                Call Sub_ACT_検索()
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus in this order: year, month, start day, end day, trial code, target
    ''' category, name radios, supplier radios, allergy radios, then the create button. The date and
    ''' code fields are checked on the way, and a failed check exits and leaves focus where the
    ''' checker put it.
    ''' </summary>
    Private Sub Body_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles gcn試案コード.KeyDown, _
                                                                                   rdo印刷しない.KeyDown, _
                                                                                   rdo印刷する.KeyDown, _
                                                                                   rdo正式名.KeyDown, _
                                                                                   rdo表示しない.KeyDown, _
                                                                                   rdo表示する.KeyDown, _
                                                                                   rdo略名.KeyDown, _
                                                                                   gcn期間日FR.KeyDown, _
                                                                                   gcn期間日TO.KeyDown, _
                                                                                   gcn期間月.KeyDown, _
                                                                                   gcn期間年.KeyDown, _
                                                                                   gcn対象区分.KeyDown
        Try

            Select Case e.KeyCode

                Case Keys.Enter

                    ' Handled is set before any check runs, so Enter never reaches the control,
                    ' even when a check fails.
                    e.Handled = True
                    Try
                        ' The Ifs are not exclusive, but moving focus does not change sender, so
                        ' only one branch acts per key press.
                        If sender Is gcn期間年 Then
                            If Fnc_CHK_期間年() <> SysConst.Returns.Success Then Exit Sub
                            gcn期間月.Focus()
                        End If

                        If sender Is gcn期間月 Then
                            If Fnc_CHK_期間月() <> SysConst.Returns.Success Then Exit Sub
                            gcn期間日FR.Focus()

                        End If
                        If sender Is gcn期間日FR Then
                            If Fnc_CHK_期間日FR() <> SysConst.Returns.Success Then Exit Sub
                            gcn期間日TO.Focus()
                        End If

                        If sender Is gcn期間日TO Then
                            ' False skips the start-before-end order check here; Fnc_CHK_Body
                            ' enforces it when creating.
                            If Fnc_CHK_期間日TO(False) <> SysConst.Returns.Success Then Exit Sub
                            gcn試案コード.Focus()
                        End If

                        If sender Is gcn試案コード Then
                            ' Checking the code also looks up the trial name and displays it.
                            If Fnc_CHK_試案コード(True) <> SysConst.Returns.Success Then Exit Sub
                            gcn対象区分.Focus()
                        End If

                        If sender Is gcn対象区分 Then
                            rdo略名.Focus()
                        End If

                        If sender Is rdo略名 Or sender Is rdo正式名 Then
                            rdo印刷する.Focus()
                        End If

                        If sender Is rdo印刷する Or sender Is rdo印刷しない Then
                            rdo表示する.Focus()
                        End If

                        If sender Is rdo表示する Or sender Is rdo表示しない Then
                            gcb作成.Focus()
                        End If

                    Finally
                        ' Runs even after an Exit Sub from a failed check.
                        Call ControlSettings.SelectText(Me)
                    End Try
            End Select

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    '============================================================================
    'サブプロシージャー
    '============================================================================
    '*| サブNo | SP01 |
    '*| サブ名 | Sub_Dispose |
    '*| 機能　 | Disposeのオーバーライド |
    Private Sub Sub_Dispose()


    End Sub

    '*| サブNo | SP03 |
    '*| サブ名 | Fnc_ControlPracticable |
    '*| 機能　 | コントロールの使用を制限するプロシージャ
    '*|        | (引数)      |
    '*|        | ProcessMode | 0:終了 1:開始 |
    Private mProcessState As ProcessState

    ''' <summary>
    ''' With Begin, returns Off and takes the lock when no run is active, or On when one is. End
    ''' always releases the lock and returns Off.
    ''' </summary>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        If enmMode = ProcessMode.Begin Then

            '実行中の場合
            If mProcessState = ProcessState.On Then Return ProcessState.On

            mProcessState = ProcessState.On

            'コントロールの使用不可
            cntButtons.Enabled = False

            Me.KeyPreview = True

            'カーソル　アワーグラスへ
            Cursor = Cursors.WaitCursor

            'フォームを更新
            Refresh()

        ElseIf enmMode = ProcessMode.End Then

            'カーソル　カーソル矢印へ
            Cursor = Cursors.Default

            'コントロールの使用を許可する
            cntButtons.Enabled = True
            ' Queued messages, such as clicks made while busy, are processed while mProcessState
            ' is still On. They therefore hit the re-entry guard and are dropped instead of
            ' starting a second run.
            System.Windows.Forms.Application.DoEvents()

            Me.KeyPreview = False

            mProcessState = ProcessState.Off

        End If

        Return ProcessState.Off

    End Function

    '*| サブNo | SP** |
    '*| サブ名 | Sub_ACT_検索 |
    '*| 機能　 | 献立試案検索処理 |
    Private Sub Sub_ACT_検索()
        Dim Result As SysConst.Returns_Search = SysConst.Returns_Search.Search
        ' Only the trial code field starts a search; for any other control the method just
        ' reselects text.
        If ActiveControl Is gcn試案コード Then
            ' The search is narrowed by the year and month currently entered.
            Dim int年 As Integer = SysValope.ObjToInt(gcn期間年.Value)
            Dim int月 As Integer = SysValope.ObjToInt(gcn期間月.Value)
            Dim int試案コード As Integer = 0
            Dim str対象区分 As String = String.Empty
            Dim str試案名 As String = String.Empty
            Using srch As New ItsSearch.Search
                Result = srch.search献立試案一覧(int年, int月, int試案コード, str対象区分, str試案名)
            End Using

            ' The fields change only on Success, so a cancelled or empty search keeps the previous
            ' code and name; this relies on the search filling the variables through its
            ' arguments.
            If Result = SysConst.Returns_Search.Success Then
                gcn試案コード.Value = int試案コード
                gcf試案名.Text = str試案名
            End If

        End If

        ControlSettings.SelectText(Me)

    End Sub

    '*| サブNo | SP05 |
    '*| サブ名 | Sub_ACT_作成 |
    '*| 機能　 | 作成処理 |
    Private Sub Sub_ACT_作成()
        ' Nothing runs unless every field passes, in the order Fnc_CHK_Body checks them.
        If Fnc_CHK_Body() = Returns.Success Then

            SysMsg.MessageID = SysMsg.ID.I3905
            SysMsg.MessageItem1 = "作表を開始します。"
            SysMsg.MessageItem2 = Common.ProgramName
            ' Any answer other than OK abandons the run before the guide lines change.
            If SysMsg.MessageDsp() <> DialogResult.OK Then Exit Sub
            Try
                ' Shows the collecting message while the fetch and export run; the Finally
                ' restores the idle texts and focus even if either one throws.
                gcf操作案内1.Text = OpeGuide.MSG_003
                gcf操作案内2.Text = OpeGuide.MSG_004

                Using table As New DataTable()

                    '給食日誌データ取得
                    Select Case Fnc_DB_Get給食日誌(table)

                        Case Returns.Success
                            Using tsk As New MYZMI140_EC0
                                ' A new, unfilled header object is passed along with the data
                                ' table.
                                Dim hed As New MYZMI140_EC0.clsヘッダー

                                If tsk.Export(hed, table) <> Returns.Success Then
                                End If
                            End Using

                        ' NoTarget from the fetch shows the no-data message; every other
                        ' non-success result shows the read error.
                        Case Returns.NoTarget
                            SysMsg.MessageID = SysMsg.ID.N1903
                            SysMsg.MessageItem2 = Common.ProgramName
                            SysMsg.MessageDsp()
                        Case Else
                            SysMsg.MessageID = SysMsg.ID.E2013
                            SysMsg.MessageItem1 = "出力データの読込"
                            SysMsg.MessageItem2 = Common.ProgramName
                            SysMsg.MessageDsp()
                    End Select

                End Using
            Finally
                gcn期間年.Focus()
                gcf操作案内1.Text = OpeGuide.MSG_001
                gcf操作案内2.Text = OpeGuide.MSG_002
            End Try

        End If

        ControlSettings.SelectText(Me)

    End Sub

    Private Sub Sub_ACT_取消()

        ' Only a confirmed cancel resets the fields to the load-time defaults.
        If AskMsg.MessageDsp(AskMsg.種別.取消確認, Common.ProgramName) = System.Windows.Forms.DialogResult.OK Then
            Sub_CLR_Body()
            gcn期間年.Focus()
        End If

        ControlSettings.SelectText(Me)

    End Sub
    '*| サブNo | SP7 |
    '*| サブ名 | Sub_ACT_終了 |
    '*| 機能　 | 終了のアクション |
    Private Sub Sub_ACT_終了()
        Me.Close()
    End Sub
    Private Function Fnc_CHK_Body() As SysConst.Returns
        ' Always True, so the end-day check here includes the start-before-end comparison.
        Dim blnTotal As Boolean = True

        ' Year and month are checked first because the day checks build dates from them.
        If Fnc_CHK_期間年() <> Returns.Success Then Return Returns.Failure
        If Fnc_CHK_期間月() <> Returns.Success Then Return Returns.Failure
        If Fnc_CHK_期間日FR() <> Returns.Success Then Return Returns.Failure
        If Fnc_CHK_期間日TO(blnTotal) <> Returns.Success Then Return Returns.Failure
        If Fnc_CHK_試案コード(True) <> Returns.Success Then Return Returns.Failure


        Return Returns.Success
    End Function
    Private Function Fnc_CHK_期間年() As SysConst.Returns
        Dim int年 As Integer = SysValope.ObjToInt(gcn期間年.Value)

        ' A zero year fails with E1910 and refocuses the field; the month check below follows the
        ' same pattern.
        If int年 = 0 Then
            gcn期間年.Focus()

            SysMsg.MessageID = SysMsg.ID.E1910
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()

            Return Returns.Failure
        End If

        Return Returns.Success
    End Function
    Private Function Fnc_CHK_期間月() As SysConst.Returns
        Dim int月 As Integer = SysValope.ObjToInt(gcn期間月.Value)

        If int月 = 0 Then
            gcn期間月.Focus()

            SysMsg.MessageID = SysMsg.ID.E1910
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()

            Return Returns.Failure
        End If

        Return Returns.Success
    End Function
    Private Function Fnc_CHK_期間日FR() As SysConst.Returns
        Dim str日付 As String = String.Empty

        Dim int日 As Integer = SysValope.ObjToInt(gcn期間日FR.Value)

        Dim dtm日付 As DateTime

        ' A zero start day fails before any date is built.
        If int日 = 0 Then
            gcn期間日FR.Focus()

            SysMsg.MessageID = SysMsg.ID.E1910
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()

            Return Returns.Failure
        End If

        ' Builds year/month/day text and checks that it is a real date, so a day past the end of
        ' the month fails; for example, month 2 with day 30 is rejected.
        If SysValope.ObjTryToDate(gcn期間年.Value & "/" & gcn期間月.Value & "/" & gcn期間日FR.Value, dtm日付) <> Returns.Success Then

            SysMsg.MessageID = SysMsg.ID.E1910
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()

            gcn期間日FR.Focus()
            Return Returns.Failure

        End If

        Return Returns.Success
    End Function

    Private Function Fnc_CHK_期間日TO(blnTotal As Boolean) As SysConst.Returns
        Dim int日TO As Integer = SysValope.ObjToInt(gcn期間日TO.Value)
        Dim int日FR As Integer = SysValope.ObjToInt(gcn期間日FR.Value)

        Dim str日付 As String = String.Empty
        Dim dtm日付 As DateTime

        ' A zero end day fails with the same message and refocus as the start day.
        If int日TO = 0 Then
            gcn期間日TO.Focus()

            SysMsg.MessageID = SysMsg.ID.E1910
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()

            Return Returns.Failure
        End If

        If SysValope.ObjTryToDate(gcn期間年.Value & "/" & gcn期間月.Value & "/" & gcn期間日TO.Value, dtm日付) <> Returns.Success Then
            gcn期間日TO.Focus()

            SysMsg.MessageID = SysMsg.ID.E1910
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()

            Return Returns.Failure
        End If

        ' With blnTotal, an end day smaller than the start day fails and focus goes to the start
        ' day. For example, start 20 and end 10 is rejected, while equal days pass.
        If blnTotal Then
            If int日TO < int日FR Then
                gcn期間日FR.Focus()

                SysMsg.MessageID = SysMsg.ID.E1910
                SysMsg.MessageItem2 = CstrTitleText
                SysMsg.MessageDsp()

                Return Returns.Failure
            End If
        End If

        Return Returns.Success

    End Function

    Private Function Fnc_CHK_試案コード(blnMessage As Boolean) As SysConst.Returns
        Dim int試案コード As Integer = SysValope.ObjToInt(gcn試案コード.Value)
        ' The name is cleared first, so a failed lookup never leaves an old name beside a new
        ' code.
        gcf試案名.Text = String.Empty

        If int試案コード = 0 Then
            gcn試案コード.Focus()
            ' Sub_CLR_Body passes blnMessage as False to prefill the field without messages; focus
            ' still moves to the field.
            If blnMessage Then
                SysMsg.MessageID = SysMsg.ID.E1902
                SysMsg.MessageItem1 = "試案コード"
                SysMsg.MessageItem2 = CstrTitleText
                SysMsg.MessageDsp()
            End If

            Return Returns.Failure

        Else
            Dim str試案名 As String = String.Empty

            ' A code the lookup finds gives its name; any other result fails the check.
            If Fnc_DB_Get献立試案日別(int試案コード, str試案名) = Returns.Success Then

                gcf試案名.Text = str試案名

            Else
                gcn試案コード.Focus()

                If blnMessage Then

                    SysMsg.MessageID = SysMsg.ID.E5901
                    SysMsg.MessageItem1 = "該当する試案ｽｹｼﾞｭｰﾙがありません。"
                    SysMsg.MessageItem2 = CstrTitleText
                    SysMsg.MessageDsp()
                End If

                Return Returns.Failure

            End If
        End If

        Return Returns.Success
    End Function

    Private Function Fnc_DB_Get献立試案日別(ByVal int試案コード As Integer, ByRef str試案名 As String) As SysConst.Returns
        ' Reads through the 献立DB connection, while the diary fetch uses the default DataAccess
        ' constructor.
        Using dna As New DataAccess(DataAccess.DBConnection.献立DB)
            Using dpa As New DataParam_SQLServer
                dpa.Add_In("@i試案コード", int試案コード)

                Using tbl As New DataTable
                    If dna.SP_GetData("MYZMI140S000Get献立試案日別", dpa, tbl) <> Returns.Success Then Return Returns.Failure
                    ' Takes SIANNAME from the first returned row.
                    str試案名 = SysValope.ObjToStr(tbl.Rows(0)("SIANNAME"))
                End Using
            End Using
        End Using
        Return Returns.Success
    End Function

    '*| サブNo | SP** |
    '*| サブ名 | Fnc_DB_Get給食日誌 |
    '*| 機能　 | 給食日誌データを取得する |
    Private Function Fnc_DB_Get給食日誌(ByRef dttData As DataTable) As SysConst.Returns
        Dim dtm期間FR As DateTime
        Dim dtm期間TO As DateTime
        Dim str対象区分 As String = String.Empty
        Dim str発行日付 As String = String.Empty
        Dim int食品名 As Integer
        Dim int納入業者 As Integer
        Dim intアレルギー表示 As Integer

        ' Fnc_CHK_Body has already checked the dates before this runs; CdtmErr_日付 is passed if
        ' parsing still fails.
        If SysValope.ObjTryToDate(gcn期間年.Value & "/" & gcn期間月.Value & "/" & gcn期間日FR.Value, dtm期間FR) <> Returns.Success Then
            dtm期間FR = CdtmErr_日付
        End If

        If SysValope.ObjTryToDate(gcn期間年.Value & "/" & gcn期間月.Value & "/" & gcn期間日TO.Value, dtm期間TO) <> Returns.Success Then
            dtm期間TO = CdtmErr_日付
        End If

        ' Each radio pair becomes a 0/1 flag: 1 means short food names, printing suppliers and
        ' showing allergies respectively.
        int食品名 = 0
        If rdo略名.Checked Then int食品名 = 1

        int納入業者 = 0
        If rdo印刷する.Checked Then int納入業者 = 1

        intアレルギー表示 = 0
        If rdo表示する.Checked Then intアレルギー表示 = 1


        Using dna As New DataAccess
            Using prm As New DataParam_SQLServer


                ' The parameter list is cleared before the seven inputs are added.
                prm.Item.Clear()

                prm.Add_In("@i期間FR", dtm期間FR)
                prm.Add_In("@i期間TO", dtm期間TO)
                prm.Add_In("@i試案コード", SysValope.ObjToInt(gcn試案コード.Value))
                prm.Add_In("@i対象区分", SysValope.ObjToInt(gcn対象区分.Value))
                prm.Add_In("@i食品名略名", int食品名)
                prm.Add_In("@i納入業者印刷する", int納入業者)
                prm.Add_In("@iアレルギー表示する", intアレルギー表示)

                ' The table is filled through the ByRef argument. Success falls through to the
                ' final return, and NoTarget and other results are passed back to Sub_ACT_作成.
                Select Case dna.SP_GetData("MYZMI140S100Get給食日誌", prm, dttData)

                    Case Returns.Success

                    Case Returns.NoTarget
                        Return Returns.NoTarget

                    Case Else
                        Return Returns.Failure
                End Select
            End Using
        End Using

        Return Returns.Success

    End Function
    '*| サブNo | SP-INI |
    '*| サブ名 | Sub_CLR_Body |
    '*| 機能　 | 入力項目をクリア |

    Private Sub Sub_CLR_Body()
        ' Year, month and start day come from the parameter month start; the end day comes from
        ' the month-end date.
        gcn期間年.Value = Pdtm作成日初期値FR.Year
        gcn期間月.Value = Pdtm作成日初期値FR.Month
        gcn期間日FR.Value = Pdtm作成日初期値FR.Day
        gcn期間日TO.Value = Pdtm作成日初期値TO.Day

        ' Composes the default trial code from a four-digit year, a zero-padded two-digit month
        ' and a trailing 1; for month 4, the digits after the year are 041, giving a seven-digit
        ' integer.
        gcn試案コード.Value = SysValope.ObjToInt(Pdtm作成日初期値FR.Year.ToString("0000") & Pdtm作成日初期値FR.Month.ToString("00") & "1")

        ' Looks up the code without messages to fill the trial name; a code that is not found
        ' leaves the name blank.
        Fnc_CHK_試案コード(False)

        ' Target category defaults to 2.
        gcn対象区分.Value = 2

        gcf対象区分ガイド.Text = Pstr対象区分ガイド

        rdo略名.Checked = True

        rdo印刷する.Checked = True


        rdo表示する.Checked = True


        gcf操作案内1.Text = OpeGuide.MSG_001
        gcf操作案内2.Text = OpeGuide.MSG_002

        gcf操作案内3.Text = String.Empty
        gcf操作案内4.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Argument to Fnc_ControlPracticable: Begin takes the busy lock and End releases it.
    ''' </summary>
    Private Enum ProcessMode
        [End] = 0
        Begin = 1
    End Enum

    ''' <summary>
    ''' Busy state kept in mProcessState and returned by Fnc_ControlPracticable.
    ''' </summary>
    Private Enum ProcessState
        Off = 0
        [On] = 1
    End Enum

End Class
