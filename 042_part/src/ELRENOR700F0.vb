' Builds a menu food survey report from a trial-menu code and a year and month, either as a
' preview or printout through an ActiveReports section layout, or as an Excel export. On load the
' form reads two parameter year-month pairs from a master record into m_year1..m_month2 and
' prefills the code for the second pair. Input moves from the code to the year to the month with
' Enter, validating each step, and double-clicking the code field opens a search dialog. The
' Excel, preview and print actions each validate with Fnc_CHK_Body and then fetch rows with
' Fnc_DB_Get帳票データ; the print path pads the rows to whole pages before Fnc_Print. While an action
' runs, _ProcessState guards against re-entry and Sub_Enabled_Control disables the inputs and
' buttons.
Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysMsg
Imports ItsAppBase.SysValope
Imports ItsControls
Imports ItsControls.ControlSettings

Public Class ELRENOR700F0

#Region " CONSTANTS "
    Private Const CstrTitleText As String = "献立食品調査表 作成"
    Private Const CstrListTitle As String = "献立食品調査表"
    ''' <summary>
    ''' Rows per printed page; Sub_ACT_リスト adds blank rows so the row count is always a whole
    ''' multiple of this value.
    ''' </summary>
    Private Const CintPageRowNum As Integer = 32

    ''' <summary>
    ''' Guide texts for the header and guide labels; Sub_Enabled_Control shows MSG_001, MSG_002 and
    ''' MSG_003 when idle and MSG_006 while running.
    ''' </summary>
    Private Class OpeGuide
        Public Shared MSG_001 As String = "献立食品調査表を出力します。"
        Public Shared MSG_002 As String = "範囲を入力して下さい"
        Public Shared MSG_003 As String = "指定した範囲が処理の対象になります。"
        Public Shared MSG_004 As String = "入力した範囲はＯＫですか。"
        Public Shared MSG_005 As String = "印刷（F5）キーを押してください。"
        Public Shared MSG_006 As String = "処理中..."
    End Class

    '実行モード
    Private Enum 実行モード
        初期状態
        実行
    End Enum
#End Region

#Region " OBJECTS "
    ''' <summary>
    ''' Control that receives focus after loading and after a confirmed cancel; Form_Load sets it to
    ''' the code field.
    ''' </summary>
    Private PobjTopControl As Control
#End Region

#Region " VARIABLES "
    ''' <summary>
    ''' The two parameter year-month pairs read in Sub_CLR_Body_INIT; Fnc_CHK_Body accepts the
    ''' entered year and month only if they equal one of these pairs. They stay 0 if the parameter
    ''' read fails.
    ''' </summary>
    Dim m_year1 As Integer
    Dim m_month1 As Integer
    Dim m_year2 As Integer
    Dim m_month2 As Integer

    ''' <summary>
    ''' When True, closing skips the exit confirmation and goes straight to Sub_Dispose.
    ''' </summary>
    Private FLG_起動エラー As Boolean = False
#End Region

#Region " CLASS VARIABLES "
    ''' <summary>
    ''' Checked and cleared on each key preview; the F10 system key closes the form only while it is
    ''' False.
    ''' </summary>
    Private isF10_Processed As Boolean = False  'F10キー押下　検知フラグ
#End Region

#Region " 外部プロパティ "
    Private _コマンドライン引数 As String()
    Public Property コマンドライン引数() As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(ByVal value As String())
            _コマンドライン引数 = value
        End Set
    End Property

    Private _W印刷設定 As ItsEntity.W印刷設定
    Public Property W印刷設定() As ItsEntity.W印刷設定
        Get
            Return _W印刷設定
        End Get
        Set(ByVal value As ItsEntity.W印刷設定)
            _W印刷設定 = value
        End Set
    End Property
#End Region

#Region " プログラム関連サブルーチン/ファンクション "
    Private Function Fnc_INI_Program() As Returns
    End Function

    Private Sub Sub_INI_Shortcut()
        ' F6 and F8 are registered but have no case in the shortcut handler, so they are only
        ' marked handled.
        GcShortcut1.ShortcutKeys.Add(Keys.F3)   'Excel
        GcShortcut1.ShortcutKeys.Add(Keys.F4)   'プレビュー
        GcShortcut1.ShortcutKeys.Add(Keys.F5)   '印刷
        GcShortcut1.ShortcutKeys.Add(Keys.F6)
        GcShortcut1.ShortcutKeys.Add(Keys.F8)
        GcShortcut1.ShortcutKeys.Add(Keys.F9)   '取消
        GcShortcut1.ShortcutKeys.Add(Keys.F10)  '終了
    End Sub

#Region "Shortcut Control"
    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Shortcuts act only when this form is active, so keys pressed in another open form are
        ' not routed to these buttons.
        If Me Is Form.ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F3
                    gcbEXCEL表.PerformClick()
                Case Keys.F4
                    gcbプレビュー.PerformClick()
                Case Keys.F5
                    gcb印刷.PerformClick()
                Case Keys.F9
                    gcb取消.PerformClick()
                Case Keys.F10
                    gcb終了.PerformClick()
            End Select
            ' Marking each registered key handled stops it from also reaching the focused control.
            e.Handled = True
        End If
    End Sub
#End Region

#Region " ファンクションキー制御"
    Private Sub gcb実行_Click(sender As Object, e As EventArgs)
        Try
            Sub_ACT_実行()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The Excel, preview, print and cancel buttons share one pattern: Begin returns On when
    ''' another action is already running, so a second click exits at once, and the Finally always
    ''' releases the busy state even if the action throws.
    ''' </summary>
    Private Sub gcbEXCEL表_Click(sender As Object, e As EventArgs) Handles gcbEXCEL表.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                Sub_ACT_EXCEL表()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    Private Sub gcbプレビュー_Click(sender As Object, e As EventArgs) Handles gcbプレビュー.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                Call Sub_ACT_リスト(ItsPrint_AR.PrintOpen.PrintMode.Preview)
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    Private Sub gcb印刷_Click(sender As Object, e As EventArgs) Handles gcb印刷.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                Call Sub_ACT_リスト(ItsPrint_AR.PrintOpen.PrintMode.Print)
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                Call Sub_ACT_取消()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Exit does not take the busy guard, so it can be reached while the form is otherwise locked.
    ''' </summary>
    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        Try
            Call Sub_ACT_終了()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        Const WM_SYSKEYDOWN As Integer = &H104
        ' F10 arrives as WM_SYSKEYDOWN rather than a normal key down, because Windows treats it as
        ' a menu key; this catches it and closes the form.
        If m.WParam = CType(Keys.F10, IntPtr) AndAlso Not isF10_Processed AndAlso m.Msg = WM_SYSKEYDOWN Then
            Sub_ACT_終了()
        End If
        isF10_Processed = False 'フラグを毎回クリアする
        ' The base call still runs, so the form's KeyDown event is raised while KeyPreview is
        ' True.
        Return MyBase.ProcessKeyPreview(m)
    End Function
#End Region

#Region " イベントプロシージャ "

    ''' <summary>
    ''' フォーム LOAD　イベント
    ''' </summary>

    Private Sub Form_Load(ByVal sender As System.Object, _
                          ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Form styling is applied before anything else so the controls set below keep their
            ' values.
            SetIniForm(Me, GcStylePlus1)

            Call Sub_INI_Shortcut()

            Me.Text = CstrTitleText
            TitleContainerCtrl1.TitleText = CstrTitleText

            Call Sub_CLR_Head()
            Call Sub_CLR_Ctrl()
            Call Sub_CLR_Body()
            ' Reads the parameter months and prefills the code; it must run after Sub_CLR_Body,
            ' which would otherwise reset the code to 0.
            Sub_CLR_Body_INIT()

            cntBody.Enabled = True

            ' The form is shown before focusing because a control on a hidden form cannot take
            ' focus.
            Me.Show()
            Me.Focus()

            PobjTopControl = gcnスケジュールNo
            PobjTopControl.Focus()

            Call Sub_Enabled_Control(実行モード.初期状態)

            ControlSettings.SelectText(Me)              'フォーム内のテキスト選択

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Form_KeyDown(ByVal sender As System.Object, _
                             ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            ' Every key reaching the form is discarded; this only takes effect while KeyPreview is
            ' True, which Fnc_ControlPracticable sets during an action, so typing is ignored while
            ' work runs.
            e.Handled = True

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Form_FormClosing(ByVal sender As System.Object, _
                                 ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try

            ' Only an uncancelled close is handled, so a cancel set by another handler is left
            ' alone.
            If e.Cancel = False Then

                If FLG_起動エラー = True Then
                    Call Sub_Dispose()
                    Exit Sub
                End If

                If ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.終了処理, Common.ProgramName) <> Windows.Forms.DialogResult.OK Then

                    ' Declining the confirmation keeps the form open and puts the cursor back on
                    ' the year field.
                    e.Cancel = True

                    gcn摘要年.Focus()
                    Exit Sub

                End If

                Call Sub_Dispose()

            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub Form_Resize(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles MyBase.Resize
    End Sub

    ''' <summary>
    ''' Double-clicking the code field opens the trial-menu search; no other control is wired to
    ''' this handler.
    ''' </summary>
    Private Sub Body_Controls_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcnスケジュールNo.DoubleClick
        Try
            If sender Is gcnスケジュールNo Then
                Call Sub_ACT_検索()
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Body_Controls_KeyDown(ByVal sender As System.Object, _
                                      ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcnスケジュールNo.KeyDown, _
                                                                                            gcn摘要年.KeyDown, _
                                                                                            gcn摘要月.KeyDown
        ' Enter validates the current field and moves on only when the check returns 0; on failure
        ' the check has already focused the bad field, so the cursor stays there.
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True

                    Try
                        If sender Is gcnスケジュールNo Then
                            ' Passing True lets a valid code overwrite the year and month with the
                            ' code's own date before focus moves to the year.
                            If Fnc_CHK_スケジュールNO(True) <> 0 Then Exit Sub
                            Me.gcn摘要年.Focus()
                        End If
                        If sender Is gcn摘要年 Then
                            If Fnc_CHK_摘要年() <> 0 Then Exit Sub
                            Me.gcn摘要月.Focus()
                        End If
                        If sender Is gcn摘要月 Then
                            If Fnc_CHK_摘要月() <> 0 Then Exit Sub
                            Me.gcb印刷.Focus()
                        End If
                    Finally
                        ' Runs whether or not the step passed, so the text of whichever field now
                        ' has focus is selected.
                        ControlSettings.SelectText(Me)
                    End Try
            End Select

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Sub_Dispose()

    End Sub

#End Region

#Region "処理中制御"
    ''' <summary>
    ''' Begin and End are the two calls Fnc_ControlPracticable expects around each action;
    ''' ProcessState records whether one is running.
    ''' </summary>
    Private Enum ProcessMode
        [End] = 0
        Begin = 1
    End Enum

    Private Enum ProcessState
        Off = 0
        [On] = 1
    End Enum

    Private _ProcessState As ProcessState

    ''' <summary>
    ''' Re-entry guard for the action buttons. Begin returns On without changing anything if an
    ''' action is already running; otherwise it marks the form busy, turns on KeyPreview so
    ''' Form_KeyDown swallows keys, shows the wait cursor and repaints. End restores the cursor and
    ''' runs DoEvents while KeyPreview is still True, so keys queued during the action are discarded
    ''' instead of triggering another action, and then clears the flags.
    ''' </summary>
    Private Function Fnc_ControlPracticable(enmMode As ProcessMode) As ProcessState
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then
                Return ProcessState.On
            End If
            _ProcessState = ProcessState.On
            Me.KeyPreview = True            ' 受付停止
            Cursor = Cursors.WaitCursor
            Refresh()
        ElseIf enmMode = ProcessMode.End Then
            Cursor = Cursors.Default        ' 受付解放
            Call Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If
        ' Returned for a successful Begin and for every End call, so callers compare only against
        ' On.
        Return ProcessState.Off
    End Function
#End Region

#End Region

#Region " ファンクション "


#Region "ファンクション　ACTION"

    ''' <summary>
    ''' 検索ファンクションキーアクション
    ''' </summary>
    Private Sub Sub_ACT_検索()

        Dim enm検索結果 As ItsAppBase.SysConst.Returns_Search = ItsAppBase.SysConst.Returns_Search.取消

        Dim int試案コード As Integer
        Dim str摘要 As String
        Dim str作成月 As String

        ' The search runs only when the code field is the active control, which it is after a
        ' double-click on it.
        If Me.ActiveControl Is gcnスケジュールNo Then
            Using clsSearch As New ItsSearch.Search
                enm検索結果 = clsSearch.search献立試案一覧(0, 0, int試案コード, str摘要, str作成月)
            End Using

            If enm検索結果 = ItsAppBase.SysConst.Returns_Search.決定 Then
                gcnスケジュールNo.Value = int試案コード
                ' The search returns the month as text with 年 and 月 markers; removing them leaves
                ' four year digits followed by two month digits, which the substrings split apart.
                Dim str年月 As String = str作成月.Replace("年", "").Replace("月", "")
                gcn摘要年.Value = ItsAppBase.SysValope.ObjToInt(str年月.Substring(0, 4))
                gcn摘要月.Value = ItsAppBase.SysValope.ObjToInt(str年月.Substring(4, 2))

                ' Re-validating with True replaces the year and month just parsed with the values
                ' from the code's SIAYMD date.
                Call Fnc_CHK_スケジュールNO(True)
                SelectNextControl(Me.ActiveControl, True, True, True, True)
            End If
        End If
        ItsControls.ControlSettings.SelectText(Me)
    End Sub

    Private Sub Sub_ACT_実行()

        ' Validation failure leaves the controls enabled; on success the form switches to the
        ' running layout and focus goes to the Excel button.
        If Fnc_CHK_Body() <> 0 Then
            Exit Sub
        End If

        Sub_Enabled_Control(実行モード.実行)

        gcbEXCEL表.Focus()

    End Sub


    Private Sub Sub_ACT_EXCEL表()

        Dim enmReturns As Returns

        ' The export starts only after validation passes and the user confirms the start message;
        ' declining does nothing further.
        If Fnc_CHK_Body() = 0 Then

            MessageID = ItsAppBase.SysMsg.ID.作成を開始します
            MessageItem1 = "作成を開始します。"
            MessageItem2 = CstrTitleText
            If MessageDsp() = Windows.Forms.DialogResult.OK Then

                Try

                    Sub_Enabled_Control(実行モード.実行)

                    ' The DataTable is filled by Fnc_DB_Get帳票データ and passed with a header of code,
                    ' year and two-digit month to the export class.
                    Using dttReportData As New DataTable

                        enmReturns = Fnc_DB_Get帳票データ(dttReportData)

                        Select Case enmReturns
                            Case Returns.正常終了
                                Using modResult As New ELRENOR700_EC0
                                    Dim objHead As New ELRENOR700_EC0.clsヘッダー()
                                    objHead.試案コード = ObjToInt(gcnスケジュールNo.Value)
                                    objHead.摘要年 = gcn摘要年.Value.ToString
                                    objHead.摘要月 = ObjToInt(gcn摘要月.Value).ToString("00")

                                    Call modResult.Export(objHead, dttReportData)
                                End Using

                            Case Returns.対象データなし
                                'メッセージ表示
                                MessageID = SysMsg.ID.該当する帳票データがありません
                                MessageItem2 = ProgramName
                                Call MessageDsp()
                        End Select

                    End Using

                Finally
                    ' Runs even if the fetch or export throws, so the inputs and buttons are
                    ' always re-enabled.
                    Sub_Enabled_Control(実行モード.初期状態)

                End Try

            End If

        End If

        ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' Fallback date used when the code's SIAYMD value cannot be converted, giving year 1900 and
    ''' month 1.
    ''' </summary>
    Private Const CdtmErr_日付 As Date = #1/1/1900#

    Private Sub Sub_ACT_リスト(ByVal enm印刷区分 As ItsPrint_AR.PrintOpen.PrintMode)

        If Fnc_CHK_Body() = 0 Then

            Sub_Enabled_Control(実行モード.実行)

            '帳票用データ生成
            Dim DT_Report As New DataTable
            Try

                Dim enmReturns As Returns = Fnc_DB_Get帳票データ(DT_Report)
                Select Case enmReturns
                    Case Returns.正常終了

                        ' Number of pages rounded up; Decimal division avoids integer truncation
                        ' before the ceiling.
                        Dim intPageRowNum As Integer = Convert.ToInt32(Math.Ceiling(CDec(DT_Report.Rows.Count) / CintPageRowNum))
                        Dim intAddRowNum As Integer = 0

                        '最終ページの空行数
                        intAddRowNum = CintPageRowNum - (DT_Report.Rows.Count - CintPageRowNum * (intPageRowNum - 1))

                        ' Blank rows copy header fields from the last real row, which exists
                        ' because Returns.正常終了 is reached only when the procedure reported a
                        ' non-zero count.
                        Dim drLast As DataRow = DT_Report.Rows(DT_Report.Rows.Count - 1)

                        For j As Integer = 1 To intAddRowNum
                            Dim dr As DataRow = DT_Report.NewRow()
                            ' Each blank row continues the running row number and carries its
                            ' position j among the blank rows and the number of blank rows.
                            dr("総行") = DT_Report.Rows.Count + 1
                            dr("行") = j
                            dr("最大行") = intAddRowNum
                            dr("試案番号") = drLast("試案番号")
                            dr("番号") = 0
                            dr("年") = drLast("年")
                            dr("月") = drLast("月")
                            dr("SIANNAME") = drLast("SIANNAME")
                            dr("出力日付") = DateTime.Now
                            dr("献立区分") = String.Empty
                            ' The 27 numbered ARERUGINM columns are copied so the allergen
                            ' headings still print on the padded page.
                            For l As Integer = 1 To 27
                                dr("ARERUGINM" & l) = drLast("ARERUGINM" & l)
                            Next
                            DT_Report.Rows.Add(dr)
                        Next

                        ' A failed print returns early, but the Finally below still disposes the
                        ' table and re-enables the controls.
                        If Fnc_Print(enm印刷区分, DT_Report) <> 0 Then Exit Sub

                    Case Returns.対象データなし
                        'メッセージ表示
                        MessageID = SysMsg.ID.該当する帳票データがありません
                        MessageItem2 = ProgramName
                        Call MessageDsp()

                    Case Else
                        'エラー
                        MessageID = SysMsg.ID.DBアクセスエラー
                        MessageItem1 = "印刷データの読込"
                        MessageDsp()

                End Select

            Finally
                ' Cleanup runs on every path, including errors, leaving the form idle with focus
                ' on the print button.
                DT_Report.Dispose()
                Sub_Enabled_Control(実行モード.初期状態)
                gcb印刷.Focus()
            End Try

        End If

        ControlSettings.SelectText(Me)
    End Sub
    Private Sub Sub_ACT_取消()

        'メッセージ表示
        If ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.入力取消, Common.ProgramName) = Windows.Forms.DialogResult.OK Then

            ' Clearing sets the code to 0 and empties year and month, so all three must be entered
            ' again or found by search.
            Call Sub_CLR_Body()

            Call Sub_Enabled_Control(実行モード.初期状態)

            PobjTopControl.Focus()

        End If

        ControlSettings.SelectText(Me)          'フォーム内のテキスト選択

    End Sub

    Private Sub Sub_ACT_終了()

        ' Closing raises FormClosing, which asks for confirmation unless the startup error flag is
        ' set.
        Me.Close()

    End Sub

#End Region

#Region " ファンクション "

#Region "帳票出力"

    ''' <summary>
    ''' 帳票表示
    ''' </summary>
    ''' <param name="enm印刷区分"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_Print(ByVal enm印刷区分 As ItsPrint_AR.PrintOpen.PrintMode, _
                               ByVal objDT As DataTable) As Returns

        Dim strRepFile As String
        Dim strLayoutFile As String = String.Empty

        '===================================================================
        '帳票管理マスタ
        Using clsC帳票管理 As New ItsCustom.Master
            Using objC帳票管理 As New ItsEntity.AppC帳票管理

                ' The report file name comes from the report master row for this program ID and
                ' sequence 0; a missing row shows a setup error and stops.
                If clsC帳票管理.getC帳票管理(Common.ProgramID, 0, objC帳票管理) = Returns.正常終了 Then

                    'レポートファイル取得
                    strRepFile = objC帳票管理.レポートファイル

                Else
                    'メッセージ表示
                    MessageID = SysMsg.ID.指定されたパラメータ情報が存在しません
                    MessageItem1 = "帳票管理マスタが登録されていません。[" & ItsAppBase.Common.ProgramID & "]"
                    MessageItem2 = "システム環境エラー"
                    MessageDsp()
                    Return -1
                End If
            End Using
        End Using
        '===================================================================

        'frxファイル存在チェック ※ItsAppBase.Common.ReportFilePathクラスにReportFilePath（Read Only）のプロパティを追加
        strLayoutFile = IO.Path.Combine(Common.ReportFilePath, strRepFile)

        If IO.File.Exists(strLayoutFile) = False Then

            'メッセージ表示
            MessageID = SysMsg.ID.指定されたパラメータ情報が存在しません
            MessageItem1 = "レポートファイル[" & strRepFile & "]が存在しません。" & _
                                SysConst.Chars.CrLf & _
                                "指定フォルダ[" & Common.ReportFilePath & "]"
            MessageItem2 = "エラー"
            MessageDsp()

            Return -1
        End If

        '***************************************************************************
        '印刷処理
        Using rpt As New GrapeCity.ActiveReports.SectionReport()
            ' The layout file is read as XML straight into the section report before output.
            Using frx As New System.Xml.XmlTextReader(strLayoutFile)
                '-----------------------------------------------------------------------
                'レイアウトファイルの読込み
                rpt.LoadLayout(frx)
                frx.Close()

                'OpenModeによりレポート出力 (印刷PG単位で印刷区分が異なる場合が有る為、テンプレートファイルでは対応しない)
                Call ItsPrint_AR.PrintOpen.PrintAction(enm印刷区分, CstrListTitle, rpt, W印刷設定, objDT, Me, False, True)
                '-----------------------------------------------------------------------
            End Using
        End Using
        'レポート後処理
        '***************************************************************************

        Fnc_Print = Returns.正常終了

    End Function

#End Region

#Region " チェックファンクション "


    ''' <summary>
    ''' Checks in order: year, then month, then the year-month pair against the parameter months,
    ''' then the code. A failing step returns 致命的なエラー and leaves focus on the field to correct.
    ''' </summary>
    Private Function Fnc_CHK_Body() As Returns

        Dim bln摘出条件変更 As Boolean?

        If Fnc_CHK_摘要年() <> 0 Then Return Returns.致命的なエラー
        If Fnc_CHK_摘要月() <> 0 Then Return Returns.致命的なエラー

        ' Year and month must match one parameter month as a pair. A mismatch stops the run with
        ' focus on the year and no message.
        bln摘出条件変更 = Not ((gcn摘要年.Value = m_year1 And gcn摘要月.Value = m_month1) Or
                          (gcn摘要年.Value = m_year2 And gcn摘要月.Value = m_month2))
        If bln摘出条件変更 Then
            gcn摘要年.Focus()
            Return Returns.致命的なエラー
        End If

        ' False here keeps the entered year and month; the code is only checked to exist for that
        ' year-month.
        If Fnc_CHK_スケジュールNO(False) <> 0 Then
            gcnスケジュールNo.Focus()
            Return Returns.致命的なエラー
        End If

        Return Returns.正常終了

    End Function

    ''' <summary>
    ''' Checks the code against the stored procedure for the entered year-month. A code of 0 returns
    ''' 対象データなし, and an empty result or a failed call returns 致命的なエラー with focus on the code. With
    ''' flgGet日付 True, the year and month fields are overwritten from the first row's SIAYMD.
    ''' </summary>
    Private Function Fnc_CHK_スケジュールNO(flgGet日付 As Boolean) As Returns

        Dim SIADATE As New Date

        Dim enmReturns As Returns = Returns.正常終了

        Dim int試案コード As Integer = ObjToInt(Me.gcnスケジュールNo.Value)

        ' For an Integer, Nothing equals 0, so this tests for an empty or zero code.
        If int試案コード = Nothing Then
            Me.gcnスケジュールNo.Focus()
            Return Returns.対象データなし
        End If

        Using clsDataAccess As New ItsAppBase.DataAccess

            Using clsDataParam As New ItsAppBase.DataParam_SQLServer

                '入力データチェック
                Dim str年月 As String = String.Empty
                ' The year is joined unpadded to a two-digit month; for example year 1234 and
                ' month 4 give "123404".
                str年月 = gcn摘要年.Value & ObjToInt(gcn摘要月.Value).ToString("00")


                clsDataParam.Add_In("@i試案コード", int試案コード)
                clsDataParam.Add_In("@i年月", str年月)

                Using dttGetData As New DataTable

                    enmReturns = clsDataAccess.SP_GetData("ELRENOR700S100Check試案コード", clsDataParam, dttGetData)
                    If enmReturns = Returns.正常終了 Then

                        If dttGetData.Rows.Count = 0 Then
                            Me.gcnスケジュールNo.Focus()
                            Return Returns.致命的なエラー

                        Else
                            'データあり

                            If flgGet日付 Then
                                '摘出事由以後
                                If ObjTryToDate(dttGetData.Rows(0)("SIAYMD"), SIADATE) <> 0 Then
                                    '変換に失敗した場合
                                    SIADATE = CdtmErr_日付
                                End If

                                gcn摘要年.Value = SIADATE.Year
                                gcn摘要月.Value = SIADATE.Month

                            End If

                        End If

                    Else
                        Me.gcnスケジュールNo.Focus()
                        Return Returns.致命的なエラー
                    End If

                End Using

            End Using
        End Using


        Return Returns.正常終了
    End Function
    ''' <summary>
    ''' Both field checks treat a value that converts to 0 as missing, focus the field and return
    ''' 致命的なエラー.
    ''' </summary>
    Private Function Fnc_CHK_摘要年() As Returns

        If ObjToInt(Me.gcn摘要年.Value) = Nothing Then

            Me.gcn摘要年.Focus()
            Return Returns.致命的なエラー

        End If

        Return Returns.正常終了
    End Function

    Private Function Fnc_CHK_摘要月() As Returns

        If ObjToInt(Me.gcn摘要月.Value) = Nothing Then

            Me.gcn摘要月.Focus()
            Return Returns.致命的なエラー

        End If

        Return Returns.正常終了
    End Function

    ''' <summary>
    ''' Looks up target names from the first result row. Code 0 joins the four short names, each
    ''' after its digit 1 to 4; any other code reads that numbered column, so 3 reads
    ''' PARTAISYORYAK3. A non-success result returns an empty string.
    ''' </summary>
    Private Function Fnc_Get対象名称(int対象コード As Integer) As String
        Dim str対象名称 As String = String.Empty
        Using clsDataAccess As New ItsAppBase.DataAccess(ItsAppBase.DataAccess.DBConnection.ItsXDB)
            Using clsDataParam As New ItsAppBase.DataParam_SQLServer

                Using dttGetData As New DataTable

                    Dim enmReturns As Returns = clsDataAccess.SP_GetData("ELRENOR019S000Get対象名", clsDataParam, dttGetData)
                    Select Case enmReturns
                        Case Returns.正常終了
                            Dim dr As DataRow = dttGetData.Rows(0)
                            Select Case int対象コード
                                Case 0
                                    str対象名称 = "1" & ObjToStr(dr("PARTAISYORYAK1")) & "2" & ObjToStr(dr("PARTAISYORYAK2")) & "3" & ObjToStr(dr("PARTAISYORYAK3")) & "4" & ObjToStr(dr("PARTAISYORYAK4"))
                                Case Else
                                    str対象名称 = ObjToStr(dr("PARTAISYORYAK" & int対象コード))
                            End Select

                        Case Else

                    End Select
                End Using
            End Using
        End Using

        Return str対象名称
    End Function
#End Region

#End Region
#End Region


    ''' <summary>
    ''' 試案コード取得
    ''' </summary>
    Private Sub Sub_Get試案コード(str年月 As String, int年月区分 As Integer, ByRef int試案コード As Integer)
        ' Looks up the trial-menu code for a year-month and kind. On success the first row's
        ' SIACODE is taken, and on no data the result is 0. Any other result leaves the ByRef
        ' value as the caller passed it.
        Using clsDataAccess As New ItsAppBase.DataAccess(ItsAppBase.DataAccess.DBConnection.ItsXDB)

            Using clsDataParam As New ItsAppBase.DataParam_SQLServer

                clsDataParam.Add_In("@i年月", str年月)
                clsDataParam.Add_In("@i年月区分", int年月区分)

                Using dttGetData As New DataTable
                    Dim enmReturns As Returns = clsDataAccess.SP_GetData("ELRENOR700S000Get試案コード", clsDataParam, dttGetData)
                    Select Case enmReturns
                        Case Returns.正常終了
                            Dim dr As DataRow = dttGetData.Rows(0)
                            int試案コード = ObjToInt(dr("SIACODE"))

                        Case Returns.対象データなし
                            int試案コード = 0

                        Case Else

                    End Select
                End Using
            End Using
        End Using
    End Sub

#Region " SQL välitys "

#Region " 帳票データ "
    Private Function Fnc_DB_Get帳票データ(ByRef dttData As System.Data.DataTable) As Returns

        Using clsDataAccess As New ItsAppBase.DataAccess(ItsAppBase.DataAccess.DBConnection.ItsXDB)

            Using objParam As New ItsAppBase.DataParam_SQLServer

                'パラメータ設定
                Call Sub_DB_SetParam(objParam)
                ' The output parameter is added after Sub_DB_SetParam, because that routine clears
                ' the parameter list first.
                objParam.Add_Out("@s件数", 0, System.Data.SqlDbType.Int)

                Select Case clsDataAccess.SP_GetData("ELRENOR700S500Get帳票データ", objParam, dttData)

                    Case Returns.正常終了
                        If ObjToInt(objParam.Item("@s件数").Value) = 0 Then
                            Return Returns.対象データなし
                        End If

                    Case Returns.対象データなし
                        Return Returns.対象データなし

                    Case Else
                        Return Returns.致命的なエラー

                End Select

            End Using
        End Using

        Return Returns.正常終了

    End Function

#End Region

#Region "SQLパラメータセット"

    ''' <summary>
    ''' SQL パラメータセット
    ''' </summary>
    ''' <param name="objParam">パラメータクラス</param>
    Private Sub Sub_DB_SetParam(ByRef objParam As ItsAppBase.DataParam_SQLServer)

        ' Clearing first lets the same parameter object be reused without duplicate names.
        objParam.Item.Clear()

        Dim str_Year As String = String.Empty

        ' Builds the same year followed by two-digit month string that the code check uses, so
        ' both procedures get the same key.
        str_Year = gcn摘要年.Value & Convert.ToInt32(gcn摘要月.Value).ToString("00")

        '### パラメータの設定 ################################################################################

        objParam.Add_In("@i試案コード", ObjToInt(gcnスケジュールNo.Value))
        objParam.Add_In("@i年月", str_Year)

        '######################################################################################################

    End Sub

#End Region

#End Region

#Region "クリア"
    Private Sub Sub_CLR_Head()
        gcf処理内容1.Text = String.Empty
        gcf処理内容2.Text = String.Empty
    End Sub

    Private Sub Sub_CLR_Ctrl()
        gcf操作案内1.Text = String.Empty
        gcf操作案内2.Text = String.Empty
    End Sub
    Private Sub Sub_CLR_Body()

        ' Code 0 is the value Fnc_CHK_スケジュールNO treats as empty.
        gcnスケジュールNo.Value = 0
        gcn摘要年.Value = Nothing
        gcn摘要月.Value = Nothing

    End Sub

    Private Sub Sub_CLR_Body_INIT()
        Dim int試案コード As Integer
        Dim str年月 As String

        '対象パラメータ取得
        Using clsMaster As New ItsCustom.Master
            Using objFDPARAF As New ItsEntity.FDPARAF
                ' If the parameter record cannot be read, the four fields stay 0; a zero year is
                ' already rejected, so the pair test in Fnc_CHK_Body then refuses every entry.
                If clsMaster.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.旧NEXCS, objFDPARAF) = Returns.正常終了 Then
                    m_year1 = objFDPARAF.PARYY1
                    m_month1 = objFDPARAF.PARMM1
                    m_year2 = objFDPARAF.PARYY2
                    m_month2 = objFDPARAF.PARMM2
                End If
            End Using
        End Using

        str年月 = String.Empty
        ' The default code is looked up for the second parameter pair with kind 1; if none exists,
        ' the code field is set to 0.
        str年月 = m_year2 & m_month2.ToString("00")
        Sub_Get試案コード(str年月, 1, int試案コード)
        gcnスケジュールNo.Value = int試案コード
    End Sub

#End Region

#Region " コントロール制御 "

    ''' <summary>
    ''' コントロール使用可否制御
    ''' </summary>
    ''' <param name="enum実行モード"></param>

    Private Sub Sub_Enabled_Control(ByVal enum実行モード As 実行モード)

        ' Initial mode enables every input and button and shows the range guide; running mode
        ' disables all of them, including exit, and shows the processing guide.
        Select Case enum実行モード

            Case 実行モード.初期状態

                gcnスケジュールNo.Enabled = True
                Me.gcn摘要年.Enabled = True
                Me.gcn摘要月.Enabled = True

                Me.gcbEXCEL表.Enabled = True
                Me.gcbプレビュー.Enabled = True
                Me.gcb印刷.Enabled = True
                Me.gcb取消.Enabled = True
                Me.gcb終了.Enabled = True

                Me.gcf処理内容1.Text = OpeGuide.MSG_001
                Me.gcf処理内容2.Text = String.Empty

                Me.gcf操作案内1.Text = OpeGuide.MSG_002
                Me.gcf操作案内2.Text = OpeGuide.MSG_003

            Case 実行モード.実行

                gcnスケジュールNo.Enabled = False
                Me.gcn摘要年.Enabled = False
                Me.gcn摘要月.Enabled = False
                Me.gcbEXCEL表.Enabled = False
                Me.gcbプレビュー.Enabled = False
                Me.gcb印刷.Enabled = False
                Me.gcb取消.Enabled = False
                Me.gcb終了.Enabled = False

                Me.gcf処理内容1.Text = OpeGuide.MSG_001
                Me.gcf処理内容2.Text = String.Empty

                Me.gcf操作案内1.Text = OpeGuide.MSG_006
                Me.gcf操作案内2.Text = String.Empty
        End Select

        ' Repainting now makes the new enabled states and guide text visible before a long
        ' database or print step starts.
        Refresh()

    End Sub

#End Region


End Class
