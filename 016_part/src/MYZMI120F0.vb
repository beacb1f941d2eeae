' Builds a weekly report for one school from up to five days of a chosen month. The form checks
' the year, month, days and school code against the current and next month read from the center
' master. It then runs a setup stored procedure, gathers up to seven result tables into a DataSet,
' and passes them with a header object to MYZMI120_EC0.Export. F3, F9 and F10 (shortcut keys or
' buttons) run 作成, 取消 and 終了. 作成 and 取消 go through Fnc_ControlPracticable, which blocks a second
' run while one is active. Fnc_INI_Program must succeed in Form_Load first, because the year and
' month it loads drive both the defaults and the validation.
Option Explicit On
Option Strict On

Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.Messages
Imports ItsAppBase.SysMsg.ID
Imports ItsControls.ControlSettings
Imports ItsCustom.AskMsg.種別
Imports ItsCustom.Master.パラメータ取得区分
Imports ItsEntity.FDPARAF
Imports ItsEntity.FDSCHOOLHD
Imports ItsSearch.Search
Imports MYZMI120_EC0.clsヘッダー

Public Class MYZMI120F0

    '****************************************
    'メッセージ定義
    '****************************************
    Private Class ProcGuide         '作業案内
        ''' <summary>
        ''' Guide texts for the gcf処理内容 labels; Sub_CLR_Body shows MSG_1_002 and MSG_2_001.
        ''' </summary>
        Public Const MSG_1_001 As String = "県教委へ提出する書式の週報を作成"      '作成処理区分入力時
        Public Const MSG_1_002 As String = "県教委へ提出する書式の週報を作成"      '作成処理区分入力時
        Public Const MSG_2_001 As String = "作成する日付を入力してください"        'メニューから起動
        Public Const MSG_2_002 As String = "作成する年月を入力してください"        'メニューから起動
    End Class

    ''' <summary>
    ''' Guide texts for gcf操作案内1 (per-field prompt) and gcf操作案内2 (status or error line). The checks
    ''' and Body_Controls_Enter switch between them.
    ''' </summary>
    Private Class OpeGuide          '操作案内
        Public Const MSG_1_001 As String = "範囲を入力してください"
        Public Const MSG_1_002 As String = "入力した範囲は　ＯＫですか　？"
        Public Const MSG_1_003 As String = "作表を開始しました　！"
        Public Const MSG_1_004 As String = "Excel出力中です..."
        Public Const MSG_1_010 As String = "作成する日付を入力してください"
        Public Const MSG_1_011 As String = "小学校、中学校、又は学校を指定してください"
        Public Const MSG_1_012 As String = "都道府県名を入力してください"
        Public Const MSG_1_013 As String = "学校区分を指定してください"
        Public Const MSG_1_014 As String = "学校コードを入力してください"
        Public Const MSG_1_015 As String = "献立区分を指定してください"
        Public Const MSG_1_016 As String = "作成する月を入力してください"
        Public Const MSG_1_017 As String = "作成する日付を入力してください"
        Public Const MSG_1_018 As String = "食品名の印字方法を指定してください"
        Public Const MSG_2_001 As String = "　　指定した範囲が　処理の対象となります"
        ''' <summary>
        ''' Shown by the year check, by the day-past-month-end check and when every day is blank.
        ''' </summary>
        Public Const MSG_2_002 As String = "期間の範囲指定がおかしい　　　　　再入力"
        Public Const MSG_2_003 As String = "処理区分の指定がおかしい　　　　　再入力"
        Public Const MSG_2_004 As String = "期間範囲の月がおかしい　　　　　　再入力"
        Public Const MSG_2_005 As String = "学校コードの範囲指定がおかしい　　再入力"
        Public Const MSG_2_006 As String = "Excel（F3）キーを押して下さい（終了：ＰＦ１０）"
        Public Const MSG_2_007 As String = "月曜日が指定されていない　　　　　再入力"
        Public Const MSG_2_008 As String = "　　　　しばらくお待ちください"
        ''' <summary>
        ''' Shown when a day number equals another day field's value.
        ''' </summary>
        Public Const MSG_2_009 As String = "この日付は指定済です　　　　　　　再入力"
    End Class

    '****************************************
    'プログラム名
    '****************************************
    Private Const CstrTitleText1 As String = "週報（宮崎県）"

    '****************************************
    '定数定義
    '****************************************
    Private Const CdtmErr_日付 As DateTime = #1/1/1900#
    ''' <summary>
    ''' Chooses which parameter set Sub_Set_パラメータ builds, one member for each stored procedure
    ''' called in the data-fetch functions.
    ''' </summary>
    Private Enum パラメータセット区分
        週報データ
        ''' <summary>
        ''' X日目データ, Page1_1データ and Page3_1データ get an empty parameter list.
        ''' </summary>
        X日目データ
        Page1_1データ
        Page1_2データ
        Page2データ
        Page3_1データ
        Page3_2データ
        Page3_3データ
    End Enum

    '****************************************
    '列挙型定義
    '****************************************
    Private Enum 学校区分   'センターマスター(FDPARAF).PARちゅうしょうくいき
        単独小学校
        共同小学校
        単独中学校
        共同中学校
        夜間高校
    End Enum
    ''' <summary>
    ''' Its integer value goes to the header as 処理区分. Sub_ACT_作成 always picks 学校コード指定, so 処理区分 is 2.
    ''' </summary>
    Private Enum 対象区分
        小学校合計
        中学校合計
        学校コード指定
    End Enum
    '食品名の印字方法
    Private Enum 食品名区分
        略名
        正式名
    End Enum

    '****************************************
    'モジュール変数定義
    '****************************************
    Private PobjTopControl As Control                      'FOrmのTOPコントロール
    ''' <summary>
    ''' Printed as the center name and, for joint school kinds, as the joint kitchen name.
    ''' </summary>
    Private Pstrセンター名 As String                       'センターマスター(FDPARAF).PARCNAME
    ''' <summary>
    ''' Pint当年/Pint当月 and Pint翌月年/Pint翌月 are the only year and month combinations the checks accept.
    ''' Pint当年/Pint当月 are also the defaults after a clear.
    ''' </summary>
    Private Pint当年 As Integer                            '現在の年度(年)
    Private Pint当月 As Integer                            '〃(月)
    Private Pint翌月年 As Integer                          '翌月の年度(年)
    Private Pint翌月 As Integer                            '〃(月)
    Private Pintパターン区分 As Integer                    'センターマスター(FDPARAF).PARTAISYOKBN
    ''' <summary>
    ''' Set only when initialization fails. FormClosing then closes without the confirmation prompt,
    ''' which would otherwise call PobjTopControl.Focus before that field was ever set.
    ''' </summary>
    Private FLG_終了確認不要 As Boolean = False
    ''' <summary>
    ''' Form単位のProcessKeyPreview処理が一度実行されたことを示すフラグ
    ''' </summary>
    Private isF10_Processed As Boolean = False

#Region "コマンドライン引数"

    Private _コマンドライン引数() As String

    ''' <summary>
    ''' コマンドライン引数のFormへの引き渡し
    ''' </summary>
    Public Property コマンドライン引数() As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(値 As String())
            _コマンドライン引数 = 値
        End Set
    End Property
#End Region

#Region "プログラムステータス"

    ''' <summary>
    ''' Shared re-entry guard: On while an F3 or F9 action runs, Off otherwise. Only
    ''' Fnc_ControlPracticable changes it.
    ''' </summary>
    Private _ProcessState As ProcessState

    Private Enum ProcessState
        Off
        [On]
    End Enum

    Private Enum ProcessMode
        [End]
        Begin
    End Enum

#End Region

#Region "イニシャライズ"

    ''' <summary>
    ''' Loads the center master row into the module fields. Any result other than Success returns
    ''' Critical, and Form_Load then closes the form without asking.
    ''' </summary>
    Private Function Fnc_INI_Program() As SysConst.Returns

        Using cmData As New ItsCustom.Master
            Using objDT As New ItsEntity.FDPARAF
                '  センターマスター(FDPARAF）
                Select Case cmData.GetFDPARAF(FDPARAF, objDT)
                    Case SysConst.Returns.Success
                    Case Else
                        Return SysConst.Returns.Critical
                End Select

                'Entity値の設定
                Pstrセンター名 = objDT.PARCNAME
                Pint当年 = objDT.PARYY1
                Pint当月 = objDT.PARMM1
                Pint翌月年 = objDT.PARYY2
                Pint翌月 = objDT.PARMM2
                ' PARTAISYOKBN is converted with ObjToInt; the other fields are assigned directly.
                Pintパターン区分 = SysValope.ObjToInt(objDT.PARTAISYOKBN)


            End Using
        End Using

        Return SysConst.Returns.Success

    End Function

    ''' <summary>
    ''' Registers the three function keys so GcShortcut1_ShortcutKeyDown receives them.
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        GcShortcut1.ShortcutKeys.Add(Keys.F3)
        GcShortcut1.ShortcutKeys.Add(Keys.F9)
        GcShortcut1.ShortcutKeys.Add(Keys.F10)
    End Sub

    ''' <summary>
    ''' Fills the combo with the 学校区分 member names in declaration order, so list index equals enum
    ''' value. This must run before Sub_CLR_Body, which sets SelectedIndex = 0.
    ''' </summary>
    Private Sub Sub_INI_ComboBox()
        '学校区分コンボボックス
        cmb学校区分.DropDownStyle = ComboBoxStyle.DropDownList
        cmb学校区分.ListHeaderPane.Visible = False
        For Each rec As 学校区分 In [Enum].GetValues(GetType(学校区分))
            cmb学校区分.Items.Add([Enum].GetName(GetType(学校区分), rec))
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Ｆ３，Ｆ９，Ｆ１０キーの処理呼び出し
    ''' </summary>
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Acts only when this form is the active form. Each key clicks the matching button, so
        ' keyboard and mouse share the same handlers and the same re-entry guard.
        If Me Is ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F3
                    Me.gcb作成.PerformClick()
                Case Keys.F9
                    Me.gcb取消.PerformClick()
                Case Keys.F10
                    Me.gcb終了.PerformClick()
            End Select
            ' Marks the key handled so it is not processed again after the button action.
            e.Handled = True
        End If
    End Sub

#Region "Ｆ３＿作成"

    ''' <summary>
    ''' Ｆ３＿作成押下時の処理
    ''' </summary>'''
    Private Sub gcb作成_Click(sender As Object, e As System.EventArgs) Handles gcb作成.Click
        Try
            ' If an action is already running, Begin returns On and this click ends here. The
            ' inner Try is never entered, so End is called only by the invocation that set the
            ' state to On.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Return
            Try
                Sub_ACT_作成()
            Finally
                ' Runs even if Sub_ACT_作成 throws, so the buttons are re-enabled and the guard is
                ' released before the outer Catch shows the error.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "Ｆ９＿取消"

    ''' <summary>
    ''' Ｆ９＿取消押下時の処理
    ''' </summary>
    Private Sub gcb取消_Click(sender As Object, e As System.EventArgs) Handles gcb取消.Click
        Try
            ' Same guard pattern as 作成: only the invocation that acquired the state releases it.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Return
            Try
                Sub_ACT_取消()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "Ｆ１０＿終了"

    ''' <summary>
    ''' Ｆ１０＿終了押下時の処理
    ''' </summary>
    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        Try
            ' Not wrapped in the re-entry guard. Closing goes through Form_FormClosing, which asks
            ' for confirmation.
            Sub_ACT_終了()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Form単位のF10処理が実行されたことをisF10_Processedフラグに退避します
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' Closes the form when F10 arrives as a system key-down (WM_SYSKEYDOWN) from a child
        ' control. The flag is reset on every message below, so the test passes whenever it is
        ' False.
        If (m.WParam = CType(Keys.F10, IntPtr)) AndAlso Not isF10_Processed _
            AndAlso (m.Msg = WM_SYSKEYDOWN) Then
            Call Sub_ACT_終了()
        End If

        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function

#End Region

#Region "MainForm"

    ''' <summary>
    ''' Startup order matters: parameters, then styles and shortcuts, then combo items, then the
    ''' clear that relies on those items and fields. Focus is set last, once the form is shown.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            '*****************************
            'プログラムパラメータを取得する
            '*****************************
            If Fnc_INI_Program() <> SysConst.Returns.Success Then
                ' Skips the closing prompt, because PobjTopControl has not been set yet.
                FLG_終了確認不要 = True
                Close()
                Exit Sub
            End If

            'フォームのコントロールの初期値を設定する
            'フォームのスタイルの変更を行う()
            SetIniForm(Me, Me.GcStylePlus1)

            'コントロールのショートカットキー設定を行う()

            Sub_INI_Shortcut()

            'コンボボックスの初期化
            Sub_INI_ComboBox()

            'タイトルをセットする
            Me.Text = ItsAppBase.Common.FormTitle

            TitleContainerCtrl1.TitleText = CstrTitleText1

            'コントロールのクリア()
            Sub_CLR_Ctrl()

            '本体部のクリア
            Sub_CLR_Body()

            '本体部の使用可能
            Me.cntBody.Enabled = True

            ' Shown before focusing, because Focus has no effect on a control whose form is not
            ' yet visible.
            Me.Show()
            Me.Focus()

            '入力項目コントロールにフォーカスを設定する
            PobjTopControl = Me.grb種類選択1
            ' Entering this control raises Body_Controls_Enter, which shows the date-entry guide.
            PobjTopControl.Focus()


            'すべてのコントロールのテキストを選択状態にする
            SelectText(Me)

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Swallows every key that reaches the form level. With KeyPreview, which
    ''' Fnc_ControlPracticable turns on only while an action runs, this drops child keystrokes
    ''' during processing.
    ''' </summary>
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try

            e.Handled = True

        Catch ex As Exception
            Common.ErrMsgDsp(ex)

        End Try
    End Sub

    ''' <summary>
    ''' If another handler has already cancelled the close, nothing is done. Otherwise the close
    ''' either proceeds straight to Sub_Dispose when no confirmation is needed, or asks Q終了確認 and,
    ''' on refusal, cancels and returns focus to the top control.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            '※キャンセルによって終了処理が中止された場合

            If Not e.Cancel Then
                '終了確認が必要ないプログラムの場合
                If FLG_終了確認不要 Then
                    Sub_Dispose()
                Else
                    '終了確認メッセージを表示
                    If ItsCustom.AskMsg.MessageDsp(Q終了確認, ProgramName) = Windows.Forms.DialogResult.OK Then
                        Sub_Dispose()
                    Else
                        e.Cancel = True
                        PobjTopControl.Focus()  '指定された入力項目にフォーカスを設定
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
    End Sub

#End Region

#Region "Body_Controls"

    ''' <summary>
    ''' Double-clicking the school code field opens the school list search.
    ''' </summary>
    Private Sub Body_Controls_DoubleClick(sender As Object, e As EventArgs) Handles _
        gcn学校コード.DoubleClick
        Try
            '一覧表示機能
            If sender Is gcn学校コード Then
                Sub_ACT_一覧表示(DirectCast(sender, Control))
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the guide text for the control being entered. gcf操作案内2 is reset to MSG_2_001 on every
    ''' Enter, which is why the checks set their error text only after calling Focus.
    ''' </summary>
    Private Sub Body_Controls_Enter(sender As Object, e As EventArgs) Handles _
        gcn対象日1.Enter, gcn対象日2.Enter, gcn対象日3.Enter, gcn対象日4.Enter, gcn対象日5.Enter,
        gcn対象年.Enter, gcn対象月.Enter, gct都道府県名.Enter, cmb学校区分.Enter, gcn学校コード.Enter, grb種類選択1.Enter,
        grb食品名表示選択1.Enter, grb食品名表示選択2.Enter, gcb作成.Enter
        '操作案内の処理
        If sender Is Me.grb種類選択1 Then
            gcf操作案内1.Text = OpeGuide.MSG_1_010
        End If
        If sender Is Me.gcn対象年 Then
            gcf操作案内1.Text = OpeGuide.MSG_1_001
        End If
        If sender Is Me.gcn対象月 Then
            gcf操作案内1.Text = OpeGuide.MSG_1_016
        End If
        If sender Is Me.gcn対象日1 OrElse
           sender Is Me.gcn対象日2 OrElse
           sender Is Me.gcn対象日3 OrElse
           sender Is Me.gcn対象日4 OrElse
           sender Is Me.gcn対象日5 Then
            gcf操作案内1.Text = OpeGuide.MSG_1_017
        End If
        If sender Is Me.gct都道府県名 Then
            gcf操作案内1.Text = OpeGuide.MSG_1_012
        End If
        If sender Is Me.gcn学校コード Then
            gcf操作案内1.Text = OpeGuide.MSG_1_014
        End If
        If sender Is Me.cmb学校区分 Then
            gcf操作案内1.Text = OpeGuide.MSG_1_013
        End If
        If sender Is Me.grb食品名表示選択1 OrElse sender Is Me.grb食品名表示選択2 Then
            gcf操作案内1.Text = OpeGuide.MSG_1_018
        End If

        ' Resets the status line for every control except the 作成 button, which overrides both
        ' lines just below.
        gcf操作案内2.Text = OpeGuide.MSG_2_001
        If sender Is Me.gcb作成 Then
            gcf操作案内1.Text = OpeGuide.MSG_1_002
            gcf操作案内2.Text = OpeGuide.MSG_2_006
        End If

    End Sub

    ''' <summary>
    ''' On Enter, validates only the field being left and moves focus forward only if that check
    ''' passes. Other keys pass through untouched.
    ''' </summary>
    Private Sub Body_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles _
        gcn対象日1.KeyDown, gcn対象日2.KeyDown, gcn対象日3.KeyDown, gcn対象日4.KeyDown, gcn対象日5.KeyDown,
        gcn対象年.KeyDown, gcn対象月.KeyDown, gct都道府県名.KeyDown, cmb学校区分.KeyDown, gcn学校コード.KeyDown, grb種類選択1.KeyDown,
        grb食品名表示選択1.KeyDown, grb食品名表示選択2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Handled here so the Enter key does not reach the control itself; focus is moved
                ' manually below.
                e.Handled = True
                Try
                    '入力済チェックの追加
                    If sender Is gcn対象年 AndAlso Fnc_CHK_対象年(True) <> SysConst.Returns.Success Then
                        ' A failed check has already refocused the field and set the error text.
                        ' Exit Sub still runs the Finally below.
                        Exit Sub
                    End If

                    If sender Is gcn対象月 AndAlso Fnc_CHK_対象月(True) <> SysConst.Returns.Success Then
                        Exit Sub
                    End If

                    If sender Is gcn対象日1 AndAlso Fnc_CHK_対象日1(True) <> SysConst.Returns.Success Then
                        Exit Sub
                    End If

                    If sender Is gcn対象日2 AndAlso Fnc_CHK_対象日2(True) <> SysConst.Returns.Success Then
                        Exit Sub
                    End If

                    If sender Is gcn対象日3 AndAlso Fnc_CHK_対象日3(True) <> SysConst.Returns.Success Then
                        Exit Sub
                    End If

                    If sender Is gcn対象日4 AndAlso Fnc_CHK_対象日4(True) <> SysConst.Returns.Success Then
                        Exit Sub
                    End If

                    If sender Is gcn対象日5 AndAlso Fnc_CHK_対象日5(True) <> SysConst.Returns.Success Then
                        Exit Sub
                    End If

                    If sender Is gcn学校コード AndAlso Fnc_CHK_学校コード(True) <> SysConst.Returns.Success Then
                        Exit Sub
                    End If

                    ' Moves to the next tab stop, descending into containers and wrapping past the
                    ' last control.
                    Call SelectNextControl(DirectCast(sender, Control), True, True, True, True)
                Finally
                    'すべてのコントロールのテキストを選択状態にする
                    SelectText(Me)
                End Try
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "終了処理"

    Private Sub Sub_Dispose()

    End Sub

    ''' <summary>
    ''' Begin marks the form busy and returns Off, or returns On at once if it is already busy. It
    ''' disables the button panel, turns on KeyPreview so Form_KeyDown swallows keys, and shows the
    ''' wait cursor. End reverses these steps, processes queued messages while the buttons are
    ''' enabled, and clears the state. Example: a second F3 press during a run gets On and returns
    ''' without work.
    ''' </summary>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then Return ProcessState.On
            _ProcessState = ProcessState.On

            Me.cntButtons.Enabled = False

            Me.KeyPreview = True

            Me.Cursor = Cursors.WaitCursor
            ' Repaints now so the disabled buttons and wait cursor appear before the long task
            ' blocks the message loop.
            Me.Refresh()
        ElseIf enmMode = ProcessMode.End Then
            Me.Cursor = Cursors.[Default]

            Me.cntButtons.Enabled = True
            ' Pumps pending messages before KeyPreview is turned off. Keystrokes queued during the
            ' run are therefore still swallowed by Form_KeyDown.
            Application.DoEvents()

            Me.KeyPreview = False

            _ProcessState = ProcessState.Off
        End If

        Return ProcessState.Off

    End Function

#End Region

#Region "一覧表示"

    ''' <summary>
    ''' Opens the school list search. On Success it writes the chosen code and name into the fields
    ''' and advances focus like a confirmed Enter. Any other result leaves the fields unchanged.
    ''' </summary>
    Private Sub Sub_ACT_一覧表示(sender As Control)
        Dim objRet As SysConst.Returns_Search = SysConst.Returns_Search.NotFound

        Using objSchoolHD As New ItsEntity.FDSCHOOLHD
            Using obj一覧検索 As New ItsSearch.Search
                objRet = obj一覧検索.search学校一覧(objSchoolHD)
            End Using
            If objRet = SysConst.Returns_Search.Success Then
                DirectCast(sender, GrapeCity.Win.Editors.GcNumber).Value = objSchoolHD.SCHCODE
                Me.gcr学校名称.Text = objSchoolHD.SCHSCHNM

                Call SelectNextControl(sender, True, True, True, True)

            End If
        End Using

        'すべてのコントロールのテキストを選択状態にする
        SelectText(Me)
    End Sub

#End Region

#Region "作表開始制御"

    ''' <summary>
    ''' Validates everything, then runs the data steps in a fixed order: the 週報データ setup procedure,
    ''' then the X日目 table, then the six page tables. Each step runs only if the previous one
    ''' succeeded. Exit Try abandons the remaining steps and jumps to Finally, which always restores
    ''' the guide texts and focus.
    ''' </summary>
    Private Sub Sub_ACT_作成()
        '入力項目のチェック
        Dim dtm対象日付1 As DateTime
        Dim dtm対象日付2 As DateTime
        Dim dtm対象日付3 As DateTime
        Dim dtm対象日付4 As DateTime
        Dim dtm対象日付5 As DateTime

        If Fnc_CHK_Body() = SysConst.Returns.Success Then
            Try

                '　　　　しばらくお待ちください
                gcf操作案内1.Text = OpeGuide.MSG_1_004
                gcf操作案内2.Text = OpeGuide.MSG_2_008
                ' Repaints so the "please wait" texts are visible before the database calls block
                ' the UI thread.
                Me.Refresh()
                Dim objRet01 As SysConst.Returns
                Dim objRet02 As SysConst.Returns
                Dim objRet03 As SysConst.Returns

                Dim intSchoolCode学校 As Integer = SysValope.ObjToInt(gcn学校コード.Value)
                Dim intパラメータ処理区分 As 対象区分

                '日付の設定
                Dim int対象年度 As Integer = SysValope.ObjToInt(gcn対象年.Value)
                Dim int対象月 As Integer = SysValope.ObjToInt(gcn対象月.Value)
                ' Dates are built and sorted the same way as in Sub_Set_パラメータ, so the header shows
                ' the same order the procedures receive.
                Call SysValope.V8IntTryToDate(int対象年度, int対象月, SysValope.ObjToInt(gcn対象日1.Value), dtm対象日付1)
                Call SysValope.V8IntTryToDate(int対象年度, int対象月, SysValope.ObjToInt(gcn対象日2.Value), dtm対象日付2)
                Call SysValope.V8IntTryToDate(int対象年度, int対象月, SysValope.ObjToInt(gcn対象日3.Value), dtm対象日付3)
                Call SysValope.V8IntTryToDate(int対象年度, int対象月, SysValope.ObjToInt(gcn対象日4.Value), dtm対象日付4)
                Call SysValope.V8IntTryToDate(int対象年度, int対象月, SysValope.ObjToInt(gcn対象日5.Value), dtm対象日付5)
                Call Sub_Sort日付(dtm対象日付1, dtm対象日付2, dtm対象日付3, dtm対象日付4, dtm対象日付5)

                '種類区分の設定
                Select Case True
                    Case Else : intパラメータ処理区分 = 対象区分.学校コード指定
                End Select

                Using objDS最終データセット As New System.Data.DataSet

                    'DBからのデータ取得
                    objRet01 = Fnc_DB_Set_週報データ()
                    Select Case objRet01
                        Case SysConst.Returns.Success

                        ' Info means the output count was zero. A no-data message is shown and no
                        ' output is produced.
                        Case SysConst.Returns.Info
                            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.Information1903
                            ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Program.プログラム名
                            ItsAppBase.SysMsg.MessageDsp()
                            Exit Try

                        Case Else
                            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.Critical2013
                            ItsAppBase.SysMsg.MessageItem1 = "出力データの作成"
                            ItsAppBase.SysMsg.MessageDsp()
                            Exit Try

                    End Select

                    ' Info is accepted here. In that case Fnc_DB_Set_X日目データ returns before adding
                    ' its table, so the DataSet has no "X日目" table.
                    objRet02 = Fnc_DB_Set_X日目データ(objDS最終データセット)
                    ' On Critical the called function has already shown Critical2014, so the user
                    ' sees that message and then this Critical2013.
                    If objRet02 <> SysConst.Returns.Success AndAlso objRet02 <> SysConst.Returns.Info Then
                        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.Critical2013
                        ItsAppBase.SysMsg.MessageItem1 = "出力データの読込"
                        ItsAppBase.SysMsg.MessageDsp()
                        Exit Try
                    End If

                    ' Info from any single page query is accepted; a failure may leave earlier
                    ' page tables already in the DataSet.
                    objRet03 = Fnc_DB_Set_Page123データ(objDS最終データセット)
                    If objRet03 <> SysConst.Returns.Success AndAlso objRet03 <> SysConst.Returns.Info Then
                        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.Critical2013
                        ItsAppBase.SysMsg.MessageItem1 = "出力データの読込"
                        ItsAppBase.SysMsg.MessageDsp()
                        Exit Try
                    End If

                    'Excelの全データ出力
                    Using objEC0 As New MYZMI120_EC0

                        Dim obj各帳票データ As New MYZMI120_EC0.clsヘッダー
                        obj各帳票データ.出力年度 = SysValope.ObjToInt(gcn対象年.Value)
                        obj各帳票データ.出力月 = SysValope.ObjToInt(gcn対象月.Value)
                        obj各帳票データ.センター名 = Pstrセンター名
                        obj各帳票データ.都道府県名 = gct都道府県名.Text.TrimEnd      '任意入力
                        obj各帳票データ.処理区分 = SysValope.ObjToInt(intパラメータ処理区分)
                        obj各帳票データ.報告対象学校区分名 = cmb学校区分.Text.TrimEnd
                        obj各帳票データ.対象日付1 = dtm対象日付1
                        obj各帳票データ.対象日付2 = dtm対象日付2
                        obj各帳票データ.対象日付3 = dtm対象日付3
                        obj各帳票データ.対象日付4 = dtm対象日付4
                        obj各帳票データ.対象日付5 = dtm対象日付5

                        ' Relies on the combo items being in 学校区分 order. For example, index 1
                        ' (共同小学校) or 3 (共同中学校) prints the center name as the joint kitchen.
                        If cmb学校区分.SelectedIndex = 学校区分.共同小学校 OrElse cmb学校区分.SelectedIndex = 学校区分.共同中学校 Then
                            obj各帳票データ.共同調理場名 = Pstrセンター名
                        Else
                            obj各帳票データ.共同調理場名 = String.Empty
                        End If

                        ' Always true with the current selection above. The school name comes from
                        ' the school master, and becomes empty if that lookup does not succeed.
                        If intパラメータ処理区分 = 対象区分.学校コード指定 Then
                            Using cmData As New ItsCustom.Master
                                Using objDT As New ItsEntity.FDSCHOOLHD
                                    '学校マスター(FDSCHOOLHD)
                                    Select Case cmData.GetFDSCHOOLHD(intSchoolCode学校, objDT)
                                        Case SysConst.Returns.Success
                                            obj各帳票データ.学校名 = objDT.SCHSCHNM.TrimEnd
                                        Case Else
                                            obj各帳票データ.学校名 = String.Empty
                                    End Select
                                End Using
                            End Using
                        Else
                            obj各帳票データ.学校名 = Pstrセンター名
                        End If

                        Dim obj戻り As SysConst.Returns
                        ' Hands the header and the collected tables to the output class.
                        obj戻り = objEC0.Export(obj各帳票データ, objDS最終データセット)

                    End Using
                End Using

            Finally
                '　　　　指定した範囲が　処理の対象となります
                gcf操作案内2.Text = OpeGuide.MSG_2_001
                '操作案内メッセージを表示（範囲を入力してください）
                gcf操作案内1.Text = OpeGuide.MSG_1_001
                ' 入力項目コントロールにフォーカスを設定する
                PobjTopControl.Focus()

            End Try
        End If
        'すべてのコントロールのテキストを選択状態にする
        SelectText(Me)
    End Sub

#End Region

#Region "Ｆ９取消制御"

    ''' <summary>
    ''' Clears the inputs back to their defaults only after the user confirms Q取消確認; otherwise
    ''' nothing changes.
    ''' </summary>
    Private Sub Sub_ACT_取消()
        If ItsCustom.AskMsg.MessageDsp(Q取消確認, ProgramName) = Windows.Forms.DialogResult.OK Then
            Sub_CLR_Body()
            PobjTopControl.Focus()
        End If

        'すべてのコントロールのテキストを選択状態にする
        SelectText(Me)
    End Sub

#End Region

#Region "Ｆ10終了制御"

    ''' <summary>
    ''' Close raises Form_FormClosing, which decides whether to prompt.
    ''' </summary>
    Private Sub Sub_ACT_終了()
        '終了する
        Close()
    End Sub

#End Region

#Region "チェック制御"

    ''' <summary>
    ''' Runs the field checks in screen order and stops at the first failure, so focus and the error
    ''' text point at the earliest bad field. Fnc_CHK_対象日 runs last, so a per-day error wins over
    ''' the "all days blank" error. All checks run with messages on.
    ''' </summary>
    Private Function Fnc_CHK_Body() As SysConst.Returns

        If Fnc_CHK_対象年(True) <> SysConst.Returns.Success Then
            Return SysConst.Returns.Critical
        ElseIf Fnc_CHK_対象月(True) <> SysConst.Returns.Success Then
            Return SysConst.Returns.Critical
        ElseIf Fnc_CHK_対象日1(True) <> SysConst.Returns.Success Then
            Return SysConst.Returns.Critical
        ElseIf Fnc_CHK_対象日2(True) <> SysConst.Returns.Success Then
            Return SysConst.Returns.Critical
        ElseIf Fnc_CHK_対象日3(True) <> SysConst.Returns.Success Then
            Return SysConst.Returns.Critical
        ElseIf Fnc_CHK_対象日4(True) <> SysConst.Returns.Success Then
            Return SysConst.Returns.Critical
        ElseIf Fnc_CHK_対象日5(True) <> SysConst.Returns.Success Then
            Return SysConst.Returns.Critical
        ElseIf Fnc_CHK_学校コード(True) <> SysConst.Returns.Success Then
            Return SysConst.Returns.Critical
        ElseIf Fnc_CHK_対象日(True) <> SysConst.Returns.Success Then
            Return SysConst.Returns.Critical
        End If

        Return SysConst.Returns.Success

    End Function

    ''' <summary>
    ''' The year must equal Pint当年 or Pint翌月年. For example, with 当年 N and 翌月年 N+1, only N and N+1
    ''' pass.
    ''' </summary>
    Private Function Fnc_CHK_対象年(ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim int対象年度 As Integer = SysValope.ObjToInt(gcn対象年.Value)

        If int対象年度 <> Pint当年 AndAlso int対象年度 <> Pint翌月年 Then
            gcn対象年.Focus()
            If blnDspMessage Then
                gcf操作案内2.Text = OpeGuide.MSG_2_002
            End If
            Return SysConst.Returns.Critical
        End If

        Return SysConst.Returns.Success
    End Function

    ''' <summary>
    ''' Accepts only the current month or the next month under their own years. When both share a
    ''' year, either month passes under that year. When the next month rolls into a new year, 当年
    ''' allows only 当月 and 翌月年 allows only 翌月. Example: 当月 12, 翌月 1, 翌月年 = 当年+1: year 当年 with month
    ''' 1 fails; year 当年+1 with month 1 passes.
    ''' </summary>
    Private Function Fnc_CHK_対象月(ByVal blnDspMessage As Boolean) As SysConst.Returns
        Dim int対象年度 As Integer = SysValope.ObjToInt(gcn対象年.Value)
        Dim int対象月 As Integer = SysValope.ObjToInt(gcn対象月.Value)

        If int対象年度 = Pint当年 Then
            ' When 当年 equals 翌月年, this branch handles that year, and the ElseIf below is not
            ' reached for it.
            If Pint当年 = Pint翌月年 Then
                If int対象月 <> Pint当月 AndAlso int対象月 <> Pint翌月 Then
                    gcn対象月.Focus()
                    If blnDspMessage Then
                        gcf操作案内2.Text = OpeGuide.MSG_2_004
                    End If
                    Return SysConst.Returns.Critical
                End If
            Else
                If int対象月 <> Pint当月 Then
                    gcn対象月.Focus()
                    If blnDspMessage Then
                        gcf操作案内2.Text = OpeGuide.MSG_2_004
                    End If
                    Return SysConst.Returns.Critical
                End If
            End If
        ElseIf int対象年度 = Pint翌月年 Then
            If int対象月 <> Pint翌月 Then
                gcn対象月.Focus()
                If blnDspMessage Then
                    gcf操作案内2.Text = OpeGuide.MSG_2_004
                End If
                Return SysConst.Returns.Critical
            End If
        Else
            gcn対象年.Focus()
            If blnDspMessage Then
                gcf操作案内2.Text = OpeGuide.MSG_2_002
            End If
            Return SysConst.Returns.Critical
        End If

        Return SysConst.Returns.Success
    End Function

    ''' <summary>
    ''' A hidden or zero day counts as unused and passes. A day past the end of the month fails with
    ''' MSG_2_002; this test is skipped if year and month do not form a valid date. A day equal to
    ''' any other day field fails with MSG_2_009.
    ''' </summary>
    Private Function Fnc_CHK_対象日1(ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim objRet As SysConst.Returns
        Dim dtm対象日付 As DateTime
        Dim int対象年度 As Integer = SysValope.ObjToInt(gcn対象年.Value)
        Dim int対象月 As Integer = SysValope.ObjToInt(gcn対象月.Value)
        Dim int対象日1 As Integer = SysValope.ObjToInt(gcn対象日1.Value)
        Dim int対象日2 As Integer = SysValope.ObjToInt(gcn対象日2.Value)
        Dim int対象日3 As Integer = SysValope.ObjToInt(gcn対象日3.Value)
        Dim int対象日4 As Integer = SysValope.ObjToInt(gcn対象日4.Value)
        Dim int対象日5 As Integer = SysValope.ObjToInt(gcn対象日5.Value)

        If Not gcn対象日1.Visible Then
            Return SysConst.Returns.Success
        End If

        ' Zero means blank, which is also why comparing with other blank fields (0) below cannot
        ' produce a false duplicate.
        If int対象日1 = 0 Then
            Return SysConst.Returns.Success
        End If

        ' Builds a date from year and month only, so DateGetEndOfMonth can give the month length.
        ' Example: a 30-day month makes day 31 fail.
        objRet = SysValope.V8IntTryToDate(int対象年度, int対象月, dtm対象日付)
        If objRet = SysConst.Returns.Success Then
            If int対象日1 > SysValope.DateGetEndOfMonth(dtm対象日付).Day Then
                gcn対象日1.Focus()
                If blnDspMessage Then
                    gcf操作案内2.Text = OpeGuide.MSG_2_002
                End If
                Return SysConst.Returns.Critical
            End If
        End If

        ' Example: day 1 = 5 and day 3 = 5 fails here, and focus goes to this field.
        If int対象日1 = int対象日2 OrElse
           int対象日1 = int対象日3 OrElse
           int対象日1 = int対象日4 OrElse
           int対象日1 = int対象日5 Then
            gcn対象日1.Focus()
            If blnDspMessage Then
                gcf操作案内2.Text = OpeGuide.MSG_2_009
            End If
            Return SysConst.Returns.Critical
        End If

        Return SysConst.Returns.Success
    End Function
    ''' <summary>
    ''' Same rules as Fnc_CHK_対象日1, applied to day field 2 against the other four.
    ''' </summary>
    Private Function Fnc_CHK_対象日2(ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim objRet As SysConst.Returns
        Dim dtm対象日付 As DateTime
        Dim int対象年度 As Integer = SysValope.ObjToInt(gcn対象年.Value)
        Dim int対象月 As Integer = SysValope.ObjToInt(gcn対象月.Value)
        Dim int対象日1 As Integer = SysValope.ObjToInt(gcn対象日1.Value)
        Dim int対象日2 As Integer = SysValope.ObjToInt(gcn対象日2.Value)
        Dim int対象日3 As Integer = SysValope.ObjToInt(gcn対象日3.Value)
        Dim int対象日4 As Integer = SysValope.ObjToInt(gcn対象日4.Value)
        Dim int対象日5 As Integer = SysValope.ObjToInt(gcn対象日5.Value)

        If Not gcn対象日2.Visible Then
            Return SysConst.Returns.Success
        End If

        If int対象日2 = 0 Then
            Return SysConst.Returns.Success
        End If

        objRet = SysValope.V8IntTryToDate(int対象年度, int対象月, dtm対象日付)
        If objRet = SysConst.Returns.Success Then
            If int対象日2 > SysValope.DateGetEndOfMonth(dtm対象日付).Day Then
                gcn対象日2.Focus()
                If blnDspMessage Then
                    gcf操作案内2.Text = OpeGuide.MSG_2_002
                End If
                Return SysConst.Returns.Critical
            End If
        End If

        If int対象日2 = int対象日1 OrElse
           int対象日2 = int対象日3 OrElse
           int対象日2 = int対象日4 OrElse
           int対象日2 = int対象日5 Then
            gcn対象日2.Focus()
            If blnDspMessage Then
                gcf操作案内2.Text = OpeGuide.MSG_2_009
            End If
            Return SysConst.Returns.Critical
        End If

        Return SysConst.Returns.Success
    End Function

    ''' <summary>
    ''' Same rules as Fnc_CHK_対象日1, applied to day field 3 against the other four.
    ''' </summary>
    Private Function Fnc_CHK_対象日3(ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim objRet As SysConst.Returns
        Dim dtm対象日付 As DateTime
        Dim int対象年度 As Integer = SysValope.ObjToInt(gcn対象年.Value)
        Dim int対象月 As Integer = SysValope.ObjToInt(gcn対象月.Value)
        Dim int対象日1 As Integer = SysValope.ObjToInt(gcn対象日1.Value)
        Dim int対象日2 As Integer = SysValope.ObjToInt(gcn対象日2.Value)
        Dim int対象日3 As Integer = SysValope.ObjToInt(gcn対象日3.Value)
        Dim int対象日4 As Integer = SysValope.ObjToInt(gcn対象日4.Value)
        Dim int対象日5 As Integer = SysValope.ObjToInt(gcn対象日5.Value)

        If Not gcn対象日3.Visible Then
            Return SysConst.Returns.Success
        End If

        If int対象日3 = 0 Then
            Return SysConst.Returns.Success
        End If

        objRet = SysValope.V8IntTryToDate(int対象年度, int対象月, dtm対象日付)
        If objRet = SysConst.Returns.Success Then
            If int対象日3 > SysValope.DateGetEndOfMonth(dtm対象日付).Day Then
                gcn対象日3.Focus()
                If blnDspMessage Then
                    gcf操作案内2.Text = OpeGuide.MSG_2_002
                End If
                Return SysConst.Returns.Critical
            End If
        End If

        If int対象日3 = int対象日1 OrElse
           int対象日3 = int対象日2 OrElse
           int対象日3 = int対象日4 OrElse
           int対象日3 = int対象日5 Then
            gcn対象日3.Focus()
            If blnDspMessage Then
                gcf操作案内2.Text = OpeGuide.MSG_2_009
            End If
            Return SysConst.Returns.Critical
        End If

        Return SysConst.Returns.Success
    End Function
    ''' <summary>
    ''' Same rules as Fnc_CHK_対象日1, applied to day field 4 against the other four.
    ''' </summary>
    Private Function Fnc_CHK_対象日4(ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim objRet As SysConst.Returns
        Dim dtm対象日付 As DateTime
        Dim int対象年度 As Integer = SysValope.ObjToInt(gcn対象年.Value)
        Dim int対象月 As Integer = SysValope.ObjToInt(gcn対象月.Value)
        Dim int対象日1 As Integer = SysValope.ObjToInt(gcn対象日1.Value)
        Dim int対象日2 As Integer = SysValope.ObjToInt(gcn対象日2.Value)
        Dim int対象日3 As Integer = SysValope.ObjToInt(gcn対象日3.Value)
        Dim int対象日4 As Integer = SysValope.ObjToInt(gcn対象日4.Value)
        Dim int対象日5 As Integer = SysValope.ObjToInt(gcn対象日5.Value)

        If Not gcn対象日4.Visible Then
            Return SysConst.Returns.Success
        End If

        If int対象日4 = 0 Then
            Return SysConst.Returns.Success
        End If

        objRet = SysValope.V8IntTryToDate(int対象年度, int対象月, dtm対象日付)
        If objRet = SysConst.Returns.Success Then
            If int対象日4 > SysValope.DateGetEndOfMonth(dtm対象日付).Day Then
                gcn対象日4.Focus()
                If blnDspMessage Then
                    gcf操作案内2.Text = OpeGuide.MSG_2_002
                End If
                Return SysConst.Returns.Critical
            End If
        End If

        If int対象日4 = int対象日1 OrElse
           int対象日4 = int対象日2 OrElse
           int対象日4 = int対象日3 OrElse
           int対象日4 = int対象日5 Then
            gcn対象日4.Focus()
            If blnDspMessage Then
                gcf操作案内2.Text = OpeGuide.MSG_2_009
            End If
            Return SysConst.Returns.Critical
        End If

        Return SysConst.Returns.Success
    End Function
    ''' <summary>
    ''' Same rules as Fnc_CHK_対象日1, applied to day field 5 against the other four.
    ''' </summary>
    Private Function Fnc_CHK_対象日5(ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim objRet As SysConst.Returns
        Dim dtm対象日付 As DateTime
        Dim int対象年度 As Integer = SysValope.ObjToInt(gcn対象年.Value)
        Dim int対象月 As Integer = SysValope.ObjToInt(gcn対象月.Value)
        Dim int対象日1 As Integer = SysValope.ObjToInt(gcn対象日1.Value)
        Dim int対象日2 As Integer = SysValope.ObjToInt(gcn対象日2.Value)
        Dim int対象日3 As Integer = SysValope.ObjToInt(gcn対象日3.Value)
        Dim int対象日4 As Integer = SysValope.ObjToInt(gcn対象日4.Value)
        Dim int対象日5 As Integer = SysValope.ObjToInt(gcn対象日5.Value)
        If Not gcn対象日5.Visible Then
            Return SysConst.Returns.Success
        End If

        If int対象日5 = 0 Then
            Return SysConst.Returns.Success
        End If

        objRet = SysValope.V8IntTryToDate(int対象年度, int対象月, dtm対象日付)
        If objRet = SysConst.Returns.Success Then
            If int対象日5 > SysValope.DateGetEndOfMonth(dtm対象日付).Day Then
                gcn対象日5.Focus()
                If blnDspMessage Then
                    gcf操作案内2.Text = OpeGuide.MSG_2_002
                End If
                Return SysConst.Returns.Critical
            End If
        End If

        If int対象日5 = int対象日1 OrElse
           int対象日5 = int対象日2 OrElse
           int対象日5 = int対象日3 OrElse
           int対象日5 = int対象日4 Then
            gcn対象日5.Focus()
            If blnDspMessage Then
                gcf操作案内2.Text = OpeGuide.MSG_2_009
            End If
            Return SysConst.Returns.Critical
        End If

        Return SysConst.Returns.Success

    End Function
    ''' <summary>
    ''' Requires at least one non-zero day unless all five day fields are hidden. The per-day checks
    ''' accept blanks, so this is where an empty selection is rejected.
    ''' </summary>
    Private Function Fnc_CHK_対象日(ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim int対象日1 As Integer = SysValope.ObjToInt(gcn対象日1.Value)
        Dim int対象日2 As Integer = SysValope.ObjToInt(gcn対象日2.Value)
        Dim int対象日3 As Integer = SysValope.ObjToInt(gcn対象日3.Value)
        Dim int対象日4 As Integer = SysValope.ObjToInt(gcn対象日4.Value)
        Dim int対象日5 As Integer = SysValope.ObjToInt(gcn対象日5.Value)

        If Not gcn対象日1.Visible AndAlso
           Not gcn対象日2.Visible AndAlso
           Not gcn対象日3.Visible AndAlso
           Not gcn対象日4.Visible AndAlso
           Not gcn対象日5.Visible Then
            Return SysConst.Returns.Success
        End If

        If int対象日1 = 0 AndAlso
           int対象日2 = 0 AndAlso
           int対象日3 = 0 AndAlso
           int対象日4 = 0 AndAlso
           int対象日5 = 0 Then
            gcn対象日1.Focus()
            If blnDspMessage Then
                gcf操作案内2.Text = OpeGuide.MSG_2_002
            End If
            Return SysConst.Returns.Critical
        End If

        Return SysConst.Returns.Success

    End Function

    ''' <summary>
    ''' Rejects code 0 and looks the code up in the school master, showing the name on success. The
    ''' name is cleared first, so any failure leaves it blank. An Info result also raises
    ''' Warning2004 when messages are on. Any other failure only refocuses the field and shows no
    ''' text.
    ''' </summary>
    Private Function Fnc_CHK_学校コード(ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim int学校コード As Integer = SysValope.ObjToInt(gcn学校コード.Value)
        Me.gcr学校名称.Text = String.Empty
        If int学校コード = 0 Then
            gcn学校コード.Focus()
            If blnDspMessage Then
                gcf操作案内2.Text = OpeGuide.MSG_2_005
            End If
            Return SysConst.Returns.Critical
        End If

        '学校マスター(FDSCHOOLHD)
        Using cmData As New ItsCustom.Master
            Using objDT As New ItsEntity.FDSCHOOLHD
                Select Case cmData.GetFDSCHOOLHD(int学校コード, objDT)
                    Case SysConst.Returns.Success
                        Me.gcr学校名称.Text = objDT.SCHSCHNM
                    Case SysConst.Returns.Info
                        gcn学校コード.Focus()
                        If blnDspMessage Then
                            gcf操作案内2.Text = OpeGuide.MSG_2_005
                            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.Warning2004
                            ItsAppBase.SysMsg.MessageItem1 = "学校"
                            ItsAppBase.SysMsg.MessageDsp()
                        End If
                        Return SysConst.Returns.Critical
                    Case Else
                        gcn学校コード.Focus()
                        Return SysConst.Returns.Critical
                End Select

            End Using
        End Using
        Return SysConst.Returns.Success

    End Function

#End Region

#Region "チェック制御"

    ''' <summary>
    ''' Runs the setup procedure with the full parameter set and reads the output count. A zero
    ''' count gives Info. A failed call gives Critical without a message, and the caller shows one.
    ''' </summary>
    Public Function Fnc_DB_Set_週報データ() As SysConst.Returns

        Using objDA As New ItsAppBase.DataAccess
            Using objP As New ItsAppBase.DataParam_SQLServer
                Sub_Set_パラメータ(objP, パラメータセット区分.週報データ)
                If objDA.SP_Execute("MYZMI120S000Set週報データ", objP) = SysConst.Returns.Success Then
                    If SysValope.ObjToInt(objP.Item("@oデータ件数").Value) = 0 Then
                        Return SysConst.Returns.Info
                    End If
                Else
                    Return SysConst.Returns.Critical
                End If

            End Using
        End Using

        Return SysConst.Returns.Success

    End Function
    ''' <summary>
    ''' Fetches the X日目 table and adds a copy to the caller's DataSet. Info is returned before the
    ''' add, so no table is added in that case. Other failures show Critical2014 here and return
    ''' Critical.
    ''' </summary>
    Public Function Fnc_DB_Set_X日目データ(objDS As System.Data.DataSet) As SysConst.Returns
        Dim objRet As SysConst.Returns

        Using objDA As New ItsAppBase.DataAccess
            Using objP As New ItsAppBase.DataParam_SQLServer
                Sub_Set_パラメータ(objP, パラメータセット区分.X日目データ)
                Using objDT As New System.Data.DataTable

                    objRet = objDA.SP_GetData("MYZMI120S100GetX日目データ", objP, objDT)
                    If objRet <> SysConst.Returns.Success Then
                        If objRet = SysConst.Returns.Info Then
                            Return SysConst.Returns.Info
                        End If
                        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.Critical2014
                        ItsAppBase.SysMsg.MessageItem1 = "X日目データ取得失敗"
                        ItsAppBase.SysMsg.MessageDsp()
                        Return SysConst.Returns.Critical
                    End If

                    objDT.TableName = "X日目"
                    ' A copy is added because objDT is disposed when its Using block ends.
                    objDS.Tables.Add(objDT.Copy)
                End Using
            End Using
        End Using
        Return SysConst.Returns.Success

    End Function

    ''' <summary>
    ''' Fetches six tables in a fixed order, each with its own parameter object, and adds copies
    ''' named Page1_1 through Page3_3. Info is treated like Success, and the table is still added.
    ''' The first real failure shows Critical2014 and returns at once, leaving the tables already
    ''' added in objDS.
    ''' </summary>
    Public Function Fnc_DB_Set_Page123データ(objDS As System.Data.DataSet) As SysConst.Returns
        Dim objRet1_1 As SysConst.Returns
        Dim objRet1_2 As SysConst.Returns
        Dim objRet2 As SysConst.Returns
        Dim objRet3_1 As SysConst.Returns
        Dim objRet3_2 As SysConst.Returns
        Dim objRet3_3 As SysConst.Returns

        Using objDA As New ItsAppBase.DataAccess

            '１０日分献立メニューデータ
            Using objP As New ItsAppBase.DataParam_SQLServer
                Sub_Set_パラメータ(objP, パラメータセット区分.Page1_1データ)
                Using objDT As New System.Data.DataTable

                    objRet1_1 = objDA.SP_GetData("MYZMI120S200GetPage1_1データ", objP, objDT)
                    If objRet1_1 <> SysConst.Returns.Success AndAlso objRet1_1 <> SysConst.Returns.Info Then
                        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.Critical2014
                        ItsAppBase.SysMsg.MessageItem1 = "Page1_1データ取得失敗"
                        ItsAppBase.SysMsg.MessageDsp()
                        Return SysConst.Returns.Critical
                    End If

                    objDT.TableName = "Page1_1"
                    objDS.Tables.Add(objDT.Copy)
                End Using
            End Using

            '１０日分児童生徒数等データ
            Using objP As New ItsAppBase.DataParam_SQLServer
                Sub_Set_パラメータ(objP, パラメータセット区分.Page1_2データ)
                Using objDT As New System.Data.DataTable

                    objRet1_2 = objDA.SP_GetData("MYZMI120S300GetPage1_2データ", objP, objDT)
                    If objRet1_2 <> SysConst.Returns.Success AndAlso objRet1_2 <> SysConst.Returns.Info Then
                        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.Critical2014
                        ItsAppBase.SysMsg.MessageItem1 = "Page1_2データ取得失敗"
                        ItsAppBase.SysMsg.MessageDsp()
                        Return SysConst.Returns.Critical
                    End If

                    objDT.TableName = "Page1_2"
                    objDS.Tables.Add(objDT.Copy)
                End Using
            End Using

            '（１食分の）食材購入データ
            Using objP As New ItsAppBase.DataParam_SQLServer
                Sub_Set_パラメータ(objP, パラメータセット区分.Page2データ)
                Using objDT As New System.Data.DataTable

                    objRet2 = objDA.SP_GetData("MYZMI120S400GetPage2データ", objP, objDT)
                    If objRet2 <> SysConst.Returns.Success AndAlso objRet2 <> SysConst.Returns.Info Then
                        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.Critical2014
                        ItsAppBase.SysMsg.MessageItem1 = "Page2データ取得失敗"
                        ItsAppBase.SysMsg.MessageDsp()
                        Return SysConst.Returns.Critical
                    End If

                    objDT.TableName = "Page2"
                    objDS.Tables.Add(objDT.Copy)
                End Using
            End Using

            '次期献立を作るときの参考資料（その１）
            Using objP As New ItsAppBase.DataParam_SQLServer
                Sub_Set_パラメータ(objP, パラメータセット区分.Page3_1データ)
                Using objDT As New System.Data.DataTable

                    objRet3_1 = objDA.SP_GetData("MYZMI120S500GetPage3_1データ", objP, objDT)
                    If objRet3_1 <> SysConst.Returns.Success AndAlso objRet3_1 <> SysConst.Returns.Info Then
                        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.Critical2014
                        ItsAppBase.SysMsg.MessageItem1 = "Page3_1データ取得失敗"
                        ItsAppBase.SysMsg.MessageDsp()
                        Return SysConst.Returns.Critical
                    End If

                    objDT.TableName = "Page3_1"
                    objDS.Tables.Add(objDT.Copy)
                End Using
            End Using

            '次期献立を作るときの参考資料（その２）
            Using objP As New ItsAppBase.DataParam_SQLServer
                Sub_Set_パラメータ(objP, パラメータセット区分.Page3_2データ)
                Using objDT As New System.Data.DataTable

                    objRet3_2 = objDA.SP_GetData("MYZMI120S600GetPage3_2データ", objP, objDT)
                    If objRet3_2 <> SysConst.Returns.Success AndAlso objRet3_2 <> SysConst.Returns.Info Then
                        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.Critical2014
                        ItsAppBase.SysMsg.MessageItem1 = "Page3_2データ取得失敗"
                        ItsAppBase.SysMsg.MessageDsp()
                        Return SysConst.Returns.Critical
                    End If

                    objDT.TableName = "Page3_2"
                    objDS.Tables.Add(objDT.Copy)
                End Using
            End Using

            '次期献立で変更が望ましい食品リスト
            '  （その１中項目で見付けた 85%以下の食材を、現在の献立に該当している物のみ記述する）
            Using objP As New ItsAppBase.DataParam_SQLServer
                Sub_Set_パラメータ(objP, パラメータセット区分.Page3_3データ)
                Using objDT As New System.Data.DataTable

                    objRet3_3 = objDA.SP_GetData("MYZMI120S700GetPage3_3データ", objP, objDT)
                    If objRet3_3 <> SysConst.Returns.Success AndAlso objRet3_3 <> SysConst.Returns.Info Then
                        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.Critical2014
                        ItsAppBase.SysMsg.MessageItem1 = "Page3_3データ取得失敗"
                        ItsAppBase.SysMsg.MessageDsp()
                        Return SysConst.Returns.Critical
                    End If

                    objDT.TableName = "Page3_3"
                    objDS.Tables.Add(objDT.Copy)
                End Using
            End Using


        End Using

        Return SysConst.Returns.Success

    End Function
    ''' <summary>
    ''' Clears objParam and fills it for the chosen procedure from the current control values, so
    ''' every call in one 作成 run sees the same inputs. Dates are sorted first, with unset dates
    ''' moved to the end. Both school range bounds are the single entered code.
    ''' </summary>
    Private Sub Sub_Set_パラメータ(ByRef objParam As ItsAppBase.DataParam_SQLServer, enm処理区分 As パラメータセット区分)
        Dim dtm対象日付1 As DateTime
        Dim dtm対象日付2 As DateTime
        Dim dtm対象日付3 As DateTime
        Dim dtm対象日付4 As DateTime
        Dim dtm対象日付5 As DateTime
        Dim int学校コードFR As Integer
        Dim int学校コードTO As Integer
        Dim int食品名区分 As 食品名区分

        '日付の設定
        Dim int対象年度 As Integer = SysValope.ObjToInt(gcn対象年.Value)
        Dim int対象月 As Integer = SysValope.ObjToInt(gcn対象月.Value)
        Call SysValope.V8IntTryToDate(int対象年度, int対象月, SysValope.ObjToInt(gcn対象日1.Value), dtm対象日付1)
        Call SysValope.V8IntTryToDate(int対象年度, int対象月, SysValope.ObjToInt(gcn対象日2.Value), dtm対象日付2)
        Call SysValope.V8IntTryToDate(int対象年度, int対象月, SysValope.ObjToInt(gcn対象日3.Value), dtm対象日付3)
        Call SysValope.V8IntTryToDate(int対象年度, int対象月, SysValope.ObjToInt(gcn対象日4.Value), dtm対象日付4)
        Call SysValope.V8IntTryToDate(int対象年度, int対象月, SysValope.ObjToInt(gcn対象日5.Value), dtm対象日付5)
        Call Sub_Sort日付(dtm対象日付1, dtm対象日付2, dtm対象日付3, dtm対象日付4, dtm対象日付5)

        ' FR and TO are the same code, so the range covers exactly one school.
        int学校コードFR = SysValope.ObjToInt(gcn学校コード.Value)
        int学校コードTO = SysValope.ObjToInt(gcn学校コード.Value)

        Select Case True
            Case grb食品名表示選択1.Checked
                int食品名区分 = 食品名区分.略名
            Case Else
                int食品名区分 = 食品名区分.正式名
        End Select

        ' Clears first because each call builds a fresh list; leftover parameters would be passed
        ' to the next procedure.
        objParam.Item.Clear()
        Select Case enm処理区分

            Case パラメータセット区分.週報データ
                objParam.Add_In("@i対象日付1", dtm対象日付1)
                objParam.Add_In("@i対象日付2", dtm対象日付2)
                objParam.Add_In("@i対象日付3", dtm対象日付3)
                objParam.Add_In("@i対象日付4", dtm対象日付4)
                objParam.Add_In("@i対象日付5", dtm対象日付5)
                objParam.Add_In("@i学校コードFR", int学校コードFR)
                objParam.Add_In("@i学校コードTO", int学校コードTO)
                objParam.Add_In("@i食品名区分", int食品名区分)
                objParam.Add_In("@i対象パターン区分", Pintパターン区分)
                ' Output parameter read back by Fnc_DB_Set_週報データ; zero there means no data.
                objParam.Add_Out("@oデータ件数", 0, SqlDbType.Int)

            Case パラメータセット区分.Page1_2データ
                objParam.Add_In("@i学校コードFR", int学校コードFR)
            Case パラメータセット区分.Page2データ
                objParam.Add_In("@i対象日付1", dtm対象日付1)
                objParam.Add_In("@i対象日付2", dtm対象日付2)
                objParam.Add_In("@i対象日付3", dtm対象日付3)
                objParam.Add_In("@i対象日付4", dtm対象日付4)
                objParam.Add_In("@i対象日付5", dtm対象日付5)
                objParam.Add_In("@i学校コードFR", int学校コードFR)
                objParam.Add_In("@i対象パターン区分", Pintパターン区分)

            Case パラメータセット区分.Page3_2データ
                objParam.Add_In("@i対象日付1", dtm対象日付1)
                objParam.Add_In("@i対象日付2", dtm対象日付2)
                objParam.Add_In("@i対象日付3", dtm対象日付3)
                objParam.Add_In("@i対象日付4", dtm対象日付4)
                objParam.Add_In("@i対象日付5", dtm対象日付5)
            Case パラメータセット区分.Page3_3データ
                objParam.Add_In("@i対象日付1", dtm対象日付1)
                objParam.Add_In("@i対象日付2", dtm対象日付2)
                objParam.Add_In("@i対象日付3", dtm対象日付3)
                objParam.Add_In("@i対象日付4", dtm対象日付4)
                objParam.Add_In("@i対象日付5", dtm対象日付5)
            Case パラメータセット区分.X日目データ, パラメータセット区分.Page1_1データ, パラメータセット区分.Page3_1データ
                '     パラメータなし
        End Select
    End Sub

#End Region

#Region "クリア制御"

    Private Sub Sub_CLR_Ctrl()

    End Sub

    ''' <summary>
    ''' Restores the defaults: current year and month, blank days (0), an empty school, the first
    ''' school kind, and abbreviated food names. The guide texts are reset as well. The combo must
    ''' already be filled, or SelectedIndex = 0 fails.
    ''' </summary>
    Private Sub Sub_CLR_Body()

        Me.grb種類選択1.Checked = True
        Me.gcn対象年.Value = Pint当年
        Me.gcn対象月.Value = Pint当月
        Me.gcn対象日1.Value = 0
        Me.gcn対象日2.Value = 0
        Me.gcn対象日3.Value = 0
        Me.gcn対象日4.Value = 0
        Me.gcn対象日5.Value = 0

        Me.gct都道府県名.Text = "宮崎県"

        Me.gcn学校コード.Value = 0
        Me.gcr学校名称.Text = String.Empty

        ' Index 0 is 単独小学校, the first 学校区分 member.
        Me.cmb学校区分.SelectedIndex = 0
        Me.grb食品名表示選択1.Checked = True
        Me.grb食品名表示選択2.Checked = False

        Me.gcf処理内容1.Text = ProcGuide.MSG_1_002
        Me.gcf処理内容2.Text = ProcGuide.MSG_2_001

        Me.gcf操作案内1.Text = OpeGuide.MSG_1_010
        Me.gcf操作案内2.Text = OpeGuide.MSG_2_001
    End Sub

#End Region

    ''' <summary>
    ''' 日付を時系列にソートする
    ''' </summary>
    ''' <param name="dtm対象日付1">日付１(NULLは無効)（Out Type）</param>
    ''' <param name="dtm対象日付2">日付2(NULLは無効)（Out Type）</param>
    ''' <param name="dtm対象日付3">日付3(NULLは無効)（Out Type）</param>
    ''' <param name="dtm対象日付4">日付4(NULLは無効)（Out Type）</param>
    ''' <param name="dtm対象日付5">日付5(NULLは無効)（Out Type）</param>
    Private Sub Sub_Sort日付(ByRef dtm対象日付1 As DateTime, ByRef dtm対象日付2 As DateTime, ByRef dtm対象日付3 As DateTime, ByRef dtm対象日付4 As DateTime, ByRef dtm対象日付5 As DateTime)
        ' 12/31/2099 is used as a temporary sentinel, so unset dates sort after real ones.
        Dim dtmCompare As DateTime = #12/31/2099#

        If dtm対象日付1 = CdtmErr_日付 Then
            dtm対象日付1 = dtmCompare
        End If
        If dtm対象日付2 = CdtmErr_日付 Then
            dtm対象日付2 = dtmCompare
        End If
        If dtm対象日付3 = CdtmErr_日付 Then
            dtm対象日付3 = dtmCompare
        End If
        If dtm対象日付4 = CdtmErr_日付 Then
            dtm対象日付4 = dtmCompare
        End If
        If dtm対象日付5 = CdtmErr_日付 Then
            dtm対象日付5 = dtmCompare
        End If

        Dim dtm日付work(4) As DateTime
        dtm日付work(0) = dtm対象日付1
        dtm日付work(1) = dtm対象日付2
        dtm日付work(2) = dtm対象日付3
        dtm日付work(3) = dtm対象日付4
        dtm日付work(4) = dtm対象日付5
        ' Example: 1900/1/1, day 10, 1900/1/1, day 3, day 17 becomes day 3, day 10, day 17, then
        ' two sentinels. The sentinels are turned back into CdtmErr_日付 below.
        Array.Sort(dtm日付work)
        dtm対象日付1 = dtm日付work(0)
        dtm対象日付2 = dtm日付work(1)
        dtm対象日付3 = dtm日付work(2)
        dtm対象日付4 = dtm日付work(3)
        dtm対象日付5 = dtm日付work(4)

        ' Restores the unset marker for the trailing slots so callers still see CdtmErr_日付 there.
        If dtm対象日付1 = dtmCompare Then
            dtm対象日付1 = CdtmErr_日付 '（クリア値でない限り、かならず複写）
        End If
        If dtm対象日付2 = dtmCompare Then
            dtm対象日付2 = CdtmErr_日付
        End If
        If dtm対象日付3 = dtmCompare Then
            dtm対象日付3 = CdtmErr_日付
        End If
        If dtm対象日付4 = dtmCompare Then
            dtm対象日付4 = CdtmErr_日付
        End If
        If dtm対象日付5 = dtmCompare Then
            dtm対象日付5 = CdtmErr_日付
        End If
    End Sub

End Class
