' This form lets the user choose an order-group range and export quotation-request (sample
' attached) data to Excel for the target year and month read from the parameter master at load.
' Form_Load reads the parameter master, presets year and month, loads the group list, resets the
' range to 0–99 and focuses the start field. Enter moves from the start field to the end field and
' checks that start is not greater than end. F3, F9 and F10 click the Excel, cancel and exit
' buttons. Excel and cancel share a busy guard, Fnc_ControlPracticable, so a second request while
' one is running returns at once.
Imports ItsAppBase
Imports GrapeCity.Win.Containers
Imports GrapeCity.Win.Editors

Public Class ZENVOVELF0

#Region " 定　数 "

    'タイトル文言
    Const CstrTitleText As String = "見積り依頼書（見本品添付）作成"

#End Region


#Region " 変　数 "

    '　制御項目
    Private PobjTopControl As Control                   '画面遷移制御
    ''' <summary>
    ''' Set only when Fnc_INI_Program fails in Form_Load; Form_FormClosing reads it so a form that
    ''' could not start closes without the exit confirmation.
    ''' </summary>
    Private FLG_起動エラー As Boolean = False           '起動エラーフラグ
    ''' <summary>
    ''' Set by the F10 shortcut before the exit button is clicked and cleared by ProcessKeyPreview
    ''' on every previewed message, so that method does not call Sub_ACT_終了 again for an F10 already
    ''' routed through the shortcut.
    ''' </summary>
    Private isF10_Processed As Boolean = False
    ''' <summary>
    ''' Filled by Fnc_INI_Program and read by Sub_CLR_Body_INIT to preset the target year and month.
    ''' </summary>
    Private PobjWKFDPARAF As WKFDPARAF = New WKFDPARAF

#End Region


#Region " 構造体定義 "

    ''' <summary>
    ''' Fnc_INI_Program resets every field to empty or zero before the read, so a failed read leaves
    ''' only these defaults.
    ''' </summary>
    Private Structure WKFDPARAF
        Dim グループ献立区分 As String 'グループ献立区分
        Dim 翌年 As Int32 '翌年度
        Dim 翌月 As Int32 '翌月度
        Dim センター名 As String
    End Structure

#End Region


#Region " 操作案内定義 "

    ''' <summary>
    ''' Texts shown in gcf操作案内1_S7: MSG_001–003 as focus enters each field, MSG_004 while the
    ''' workbook is written, MSG_005 when the range check fails.
    ''' </summary>
    Private Class OpeGuide
        Public Shared MSG_001 As String = "開始範囲を入力して下さい。" & ItsAppBase.SysConst.Chars.CrLf & _
                                          "指定した範囲が対象になります。"
        Public Shared MSG_002 As String = "終了範囲を入力して下さい。" & ItsAppBase.SysConst.Chars.CrLf & _
                                          "指定した範囲が対象になります。"
        Public Shared MSG_003 As String = "入力した範囲はＯＫですか。" & ItsAppBase.SysConst.Chars.CrLf & _
                                          "Excel(F3)キーを押してください。"
        Public Shared MSG_004 As String = "帳票作成中..." & ItsAppBase.SysConst.Chars.CrLf & _
                                          "しばらくお待ちください。"
        Public Shared MSG_005 As String = "発注群の範囲が不適切です。"
    End Class

#End Region


#Region " 列挙体定義 "

    ''' <summary>
    ''' Returned by Fnc_ControlPracticable; On means a Begin was refused because another action is
    ''' still running.
    ''' </summary>
    Private Enum ProcessState
        Off = 0
        [On] = 1
    End Enum

    Private Enum ProcessMode
        [End] = 0
        Begin = 1
    End Enum
#End Region


#Region " プロパティー "

    Public Property コマンドライン引数() As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(value As String())
            _コマンドライン引数 = value
        End Set
    End Property
    Dim _コマンドライン引数 As String()
    ''' <summary>
    ''' Busy flag shared by the Excel and cancel handlers; Begin sets it On and End sets it Off.
    ''' </summary>
    Private _ProcessState As ProcessState

#End Region


#Region " プログラム開始処理 "
    ''' <summary>
    ''' プログラム開始処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Fnc_INI_Program() As SysConst.Returns

        'ローカル変数－初期化
        PobjWKFDPARAF.グループ献立区分 = String.Empty
        PobjWKFDPARAF.翌年 = 0
        PobjWKFDPARAF.翌月 = 0
        PobjWKFDPARAF.センター名 = String.Empty

        'パラメータマスタ読込
        Using objFDPARAF As New ItsEntity.FDPARAF
            '翌年度月度取得
            Using objCTM As New ItsCustom.Master()
                ' Only an OK result copies the four values. Any other result returns ERR, and
                ' Form_Load then sets the start-error flag and closes the form.
                If objCTM.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.グループ献立区分, objFDPARAF) = SysConst.Returns.OK Then
                    PobjWKFDPARAF.グループ献立区分 = objFDPARAF.PARCTL
                    ' PARYY2 and PARMM2 become the default target year and month shown on the
                    ' screen.
                    PobjWKFDPARAF.翌年 = objFDPARAF.PARYY2
                    PobjWKFDPARAF.翌月 = objFDPARAF.PARMM2
                    PobjWKFDPARAF.センター名 = objFDPARAF.PARCNAME
                Else
                    Return SysConst.Returns.ERR
                End If
            End Using
        End Using

        Return SysConst.Returns.OK
    End Function

#End Region


#Region " ショートカット設定処理 "
    ''' <summary>
    ''' ショートカット設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_Shortcut()

        'ショートカットの追加
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F3)
        ' Only registered keys raise ShortcutKeyDown, and the handler maps exactly these three.
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F9)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F10)

    End Sub
#End Region


#Region " ショートカットキータッチ処理 "
    ''' <summary>
    ''' ショートカットキータッチ処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown

        ' Acts only while this form is the active form, so keys pressed while a message box or
        ' another form has focus click nothing. e.Handled is set only in that case.
        If Me Is Form.ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F3
                    Me.gcbEXCEL表.PerformClick()  'ファイル保存
                Case Keys.F9
                    Me.gcb取消.PerformClick()  '取消
                Case Keys.F10
                    ' The flag is raised before the click so ProcessKeyPreview does not start a
                    ' second close for the same key.
                    isF10_Processed = True
                    Me.gcb終了.PerformClick()  '終了
            End Select
            e.Handled = True
        End If

    End Sub
#End Region


#Region " 処理ボタン 処理 "

    Private Sub gcbEXCEL表_Click(sender As Object, e As EventArgs) Handles gcbEXCEL表.Click
        Try
            ' Begin returns On when an action is already running, so a repeated click or F3 during
            ' an export is ignored. End runs in the inner Finally only after Begin succeeded, so a
            ' refused click never clears the running action's busy state.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.[On] Then Return
            Try
                Sub_ACT_EXCEL表()
            Finally
                Fnc_ControlPracticable(ProcessMode.[End])
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click
        Try
            ' Same guard as the Excel button, so cancel cannot interleave with an export.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.[On] Then Return
            Try
                Sub_ACT_取消()
            Finally
                Fnc_ControlPracticable(ProcessMode.[End])
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        Try
            ' Exit is not wrapped in the busy guard; the confirmation happens in Form_FormClosing,
            ' which Close raises.
            Sub_ACT_終了()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' An F10 system key-down that the shortcut did not flag closes the form here. The flag is
        ' then cleared on every message, so it covers only the message that follows the shortcut.
        If m.WParam = CType(Keys.F10, System.IntPtr) AndAlso _
           Not isF10_Processed AndAlso m.Msg = WM_SYSKEYDOWN Then
            Call Sub_ACT_終了()
        End If
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function
#End Region


#Region " Form 処理 "

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'プログラム開始処理
            If Fnc_INI_Program() <> SysConst.Returns.OK Then
                ' The flag must be set before Close so FormClosing skips the question. Exit Sub
                ' stops the remaining setup, which depends on the parameter values.
                FLG_起動エラー = True
                Me.Close()
                Exit Sub
            End If

            'コントロール属性設定
            ItsControls.ControlSettings.SetIniForm(Me, GcStylePlus1)

            'ショートカット設定
            Sub_INI_Shortcut()

            'タイトル表示
            Me.Text = Common.FormTitle
            ' The window caption comes from the shared program title; the fixed title constant
            ' goes into the form's title label.
            Me.gclタイトル_S7.Text = CstrTitleText

            '画面項目の初期化
            Sub_CLR_Body_INIT()

            '画面項目の初期化
            Sub_CLR_Body()

            '画面制御
            Me.cntBody.Enabled = True


            'フォームを表示
            Me.Show()
            Me.Focus()

            'カーソル位置
            PobjTopControl = gcn発注群FR
            ' The start field is kept as the control that the Excel and cancel actions refocus
            ' after resetting the range.
            PobjTopControl.Focus()

            '画面表示
            ItsControls.ControlSettings.SelectText(Me)

        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try
    End Sub
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Has effect only while KeyPreview is True, which Fnc_ControlPracticable sets only
            ' during a button action, so key-downs during processing are kept from the focused
            ' control.
            e.Handled = True
        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try
    End Sub

    '-----------------------------------------------------------------
    ' フォームクロース時発生
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Does nothing if another handler already cancelled. A failed start closes without
            ' asking; otherwise any answer but OK cancels the close and returns focus to the start
            ' field.
            If e.Cancel = False Then
                If FLG_起動エラー Then
                    '起動エラーの場合はそのまま終了

                    Sub_Dispose()                                                       'フォームの破棄
                ElseIf ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.終了, Common.ProgramName) = DialogResult.OK Then
                    Sub_Dispose()                                                       'フォームの破棄
                Else
                    e.Cancel = True                                                     'フォームを閉じない
                    Sub_Cancel_Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    '-----------------------------------------------------------------
    ' フォームリサイズ時発生
    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

    End Sub

    'EnterイベントとKeyDownイベントをbodyのコントロールに追加
    '-----------------------------------------------------------------
    ' コントロールEnter時発生

    Private Sub Body_Controls_Enter(sender As Object, e As EventArgs) Handles _
                                    gcn発注群FR.Enter, _
                                    gcn発注群TO.Enter, _
                                    gcbEXCEL表.Enter

        Try
            ' Each sender gets its own guidance text; focus on any other control leaves the
            ' previous text in place.
            If sender Is gcn発注群FR Then Me.gcf操作案内1_S7.Text = OpeGuide.MSG_001
            If sender Is gcn発注群TO Then Me.gcf操作案内1_S7.Text = OpeGuide.MSG_002
            If sender Is gcbEXCEL表 Then Me.gcf操作案内1_S7.Text = OpeGuide.MSG_003


        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try
    End Sub
    '-----------------------------------------------------------------
    ' KeyDown発生


    Private Sub Body_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles _
                                    gcn発注群FR.KeyDown, _
                                    gcn発注群TO.KeyDown

        Try
            ' Enter on the start field only moves focus to the end field. Enter on the end field
            ' runs the range check and moves to the Excel button only if it passes. The Finally
            ' selects text even after Exit Sub.
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Try
                    If sender Is gcn発注群FR Then gcn発注群TO.Focus() : Exit Sub
                    If sender Is gcn発注群TO Then
                        ' On failure the check has already focused the end field and shown
                        ' MSG_005, so focus stays there.
                        If Fnc_CHK_発注群TO() <> SysConst.Returns.OK Then Exit Sub
                        gcbEXCEL表.Focus()
                    End If
                Finally
                    ItsControls.ControlSettings.SelectText(Me)
                End Try
            End If
        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region


#Region " 終了処理 "

    Private Sub Sub_Dispose()
    End Sub

#End Region


#Region " Private "

    ''' <summary>
    ''' Begin turns on KeyPreview and shows the wait cursor, with Refresh painting it before the
    ''' long work starts. End restores the cursor and then clears the flag. Off is returned in every
    ''' case except a refused Begin.
    ''' </summary>
    Private Function Fnc_ControlPracticable(enmMode As ProcessMode) As ProcessState
        If enmMode = ProcessMode.[Begin] Then
            If _ProcessState = ProcessState.[On] Then Return ProcessState.[On]
            _ProcessState = ProcessState.[On]
            KeyPreview = True
            Me.Cursor = Cursors.WaitCursor
            Me.Refresh()
        ElseIf enmMode = ProcessMode.[End] Then
            Me.Cursor = Cursors.[Default]
            ' Pending messages are processed while KeyPreview is still True, so key-downs queued
            ' during the work reach Form_KeyDown and are marked handled before normal input
            ' resumes.
            Application.DoEvents()
            KeyPreview = False
            _ProcessState = ProcessState.[Off]
        End If
        Return ProcessState.[Off]
    End Function
#End Region


#Region " Actionロジック "

#Region "    帳票処理     "

    Private Sub Sub_ACT_EXCEL表()

        ' An invalid range stops here with no confirmation and no database access.
        If Fnc_CHK_Body() = SysConst.Returns.OK Then


            SysMsg.MessageID = SysMsg.ID.確認_追加_問合せ
            SysMsg.MessageItem1 = "作成を開始します。"
            SysMsg.MessageItem2 = Common.ProgramName
            ' Only an OK answer continues; the reset in the Finally below applies only after this
            ' confirmation.
            If SysMsg.MessageDsp() = DialogResult.OK Then

                ' Whether data is found, missing or fails to load, the Finally resets the range to
                ' 0–99 and refocuses the start field.
                Try
                    Using dttData As New DataTable
                        ' OK exports the rows, NG reports that there is no data, and any other
                        ' result reports a read error.
                        Select Case Fnc_DB_Get見積り依頼書(dttData)
                            Case SysConst.Returns.OK
                                Me.gcf操作案内1_S7.Text = OpeGuide.MSG_004
                                Try
                                    Using objRpt1 As New ZENVOVEL_EC0()        'Excel　出力

                                        Dim objHeader As New ZENVOVEL_EC0.clsヘッダー
                                        ' The header month is the first day of the month built
                                        ' from the year and month fields, matching the
                                        ' stored-procedure parameter. A month outside 1–12 makes
                                        ' New Date throw, and the click handler's Catch shows the
                                        ' error.
                                        objHeader.対象年月 = New Date(ItsAppBase.SysValope.ObjToInt(Me.gcn対象年.Value), ItsAppBase.SysValope.ObjToInt(Me.gcn対象月.Value), 1)

                                        Select Case objRpt1.Export(objHeader, dttData)

                                            Case SysConst.Returns.OK

                                            Case Else

                                        End Select

                                    End Using
                                Finally
                                    ' The guidance text goes back to MSG_001 whether the export
                                    ' returns or throws, because focus returns to the start field.
                                    Me.gcf操作案内1_S7.Text = OpeGuide.MSG_001
                                End Try

                            Case SysConst.Returns.NG
                                SysMsg.MessageID = SysMsg.ID.DB操作_出力データ無
                                SysMsg.MessageItem2 = Common.ProgramName
                                SysMsg.MessageDsp()
                            Case Else
                                SysMsg.MessageID = SysMsg.ID.DB操作_RET_no0_no1
                                SysMsg.MessageItem1 = "出力データの読込"
                                SysMsg.MessageItem2 = Common.ProgramName
                                SysMsg.MessageDsp()
                        End Select
                    End Using
                Finally
                    'Body項目初期化
                    Call Sub_CLR_Body()
                    '画面遷移制御
                    PobjTopControl.Focus()
                End Try
            End If
        End If

        'カーソル選択処理
        Call ItsControls.ControlSettings.SelectText(Me)
    End Sub
    Private Sub Sub_ACT_取消()

        ' OK clears the range and focuses the start field; any other answer only moves focus
        ' there. Year and month are never reset, because Sub_CLR_Body touches only the range.
        If ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.復旧, Common.ProgramName) = DialogResult.OK Then
            'Body項目初期化
            Call Sub_CLR_Body()
            '画面遷移制御
            PobjTopControl.Focus()
        Else
            Call Sub_Cancel_Focus()
        End If


        'カーソル選択処理
        Call ItsControls.ControlSettings.SelectText(Me)
    End Sub

    Private Sub Sub_ACT_終了()
        ' Close raises Form_FormClosing, which asks for confirmation unless the start-error flag
        ' is set.
        Me.Close()
    End Sub

#End Region

#End Region


#Region " チェック処理 "

    ''' <summary>
    ''' The range check is the only body check, and any failure is reported as ERR.
    ''' </summary>
    Private Function Fnc_CHK_Body() As SysConst.Returns

        'ボディ情報の取得
        If Fnc_CHK_発注群TO() <> SysConst.Returns.OK Then Return SysConst.Returns.ERR  'チェック

        '終了
        Return SysConst.Returns.OK

    End Function

    Private Function Fnc_CHK_発注群TO() As SysConst.Returns

        '値の取得
        Dim S As Integer = SysValope.ObjToInt(gcn発注群FR.Value)
        ' Both ends are read as integers. Equal values pass: 5 and 5 is accepted, while 7 and 3
        ' fails, focuses the end field and shows MSG_005.
        Dim E As Integer = SysValope.ObjToInt(gcn発注群TO.Value)

        '発注群の範囲チェック
        If S > E Then
            Call Me.gcn発注群TO.Focus()
            Me.gcf操作案内1_S7.Text = OpeGuide.MSG_005
            Return SysConst.Returns.ERR  '発注群の範囲が不適切です。
        End If

        Return SysConst.Returns.OK
    End Function

#End Region


#Region " DB処理√ "

    ''' <summary>
    ''' 発注群一覧取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Get発注群一覧() As SysConst.Returns

        ' Runs the list procedure with no parameters. OK binds the rows, NG clears the range and
        ' returns NG, and any other result returns ERR. Sub_CLR_Body_INIT discards the result, so
        ' loading continues either way.
        Using objData As New ItsAppBase.DataAccess(DataAccess.DBConnection.QUALARO)
            Using objParam As New ItsAppBase.DataParam_SQLServer

                Using dttData As New DataTable
                    Select Case objData.SP_GetData("ZENVOVELS000Get発注群一覧", objParam, dttData)
                        Case SysConst.Returns.OK
                            '------------------------------------------------
                            '一覧表示
                            Sub_SET_Display_一覧(dttData)

                        Case SysConst.Returns.NG
                            '------------------------------------------------
                            '画面項目の初期化
                            Call Sub_CLR_Body()
                            Return SysConst.Returns.NG
                            '------------------------------------------------

                        Case Else
                            Return SysConst.Returns.ERR

                    End Select
                End Using
            End Using
        End Using

        Return SysConst.Returns.OK

    End Function

    ''' <summary>
    ''' 見積り依頼書データ取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Get見積り依頼書(ByRef dttData As DataTable) As SysConst.Returns

        ' dttData belongs to the caller, which owns and disposes it; SP_GetData fills it. An OK
        ' result falls through to return OK.
        Using objData As New ItsAppBase.DataAccess(DataAccess.DBConnection.QUALARO)
            Using objParam As New ItsAppBase.DataParam_SQLServer

                'パラメータ設定
                Sub_DB_SetParam(objParam)

                'データ取得
                Select Case objData.SP_GetData("ZENVOVELS100Get見積り依頼書作成(見本品添付)", objParam, dttData)
                    Case SysConst.Returns.OK
                    Case SysConst.Returns.NG
                        Return SysConst.Returns.NG
                    Case Else
                        Return SysConst.Returns.ERR
                End Select
            End Using
        End Using

        Return SysConst.Returns.OK

    End Function

    Private Sub Sub_DB_SetParam(ByRef objParam As ItsAppBase.DataParam_SQLServer)

        With objParam

            ' Clearing first keeps parameters from accumulating. The three values are read from
            ' the screen when the export runs, so they match what the user confirmed.
            .Item.Clear()
            '対象年月
            .Add_In("@i対象年月", New Date(SysValope.ObjToInt(Me.gcn対象年.Value), SysValope.ObjToInt(Me.gcn対象月.Value), 1))
            '発注群FR
            .Add_In("@i発注群FR", SysValope.ObjToInt(Me.gcn発注群FR.Value))
            '発注群TO
            .Add_In("@i発注群TO", SysValope.ObjToInt(Me.gcn発注群TO.Value))

        End With

    End Sub

#End Region


#Region " Body 処理 "

    Private Sub Sub_CLR_Body()

        '開始
        gcn発注群FR.Value = 0
        ' 0 to 99 is the default full range, and it passes the start-not-greater-than-end check.
        gcn発注群TO.Value = 99

    End Sub
    Private Sub Sub_CLR_Body_INIT()

        'パラメーターマスタ読込項目の設定
        '対象年月
        gcn対象年.Value = PobjWKFDPARAF.翌年                '翌年度月度取得
        ' Year and month are set before the list is loaded. Form_Load reaches this only after the
        ' parameter read succeeded.
        gcn対象月.Value = PobjWKFDPARAF.翌月                '翌年度月度取得

        '発注群一覧取得
        Fnc_DB_Get発注群一覧()

    End Sub

    Private Sub Sub_SET_Display_一覧(ByVal dttData As DataTable)
        Dim pdatSelect As DataTable
        ' The grid binds a copy because the caller's table is disposed by its Using block right
        ' after this returns.
        pdatSelect = dttData.Copy

        '再表示
        Me.gcl発注群.AutoGenerateColumns = False
        Me.gcl発注群.DataSource = pdatSelect
        ' The column is created only on the first binding, so reloading never duplicates it. It
        ' shows the 選択肢 field.
        If Me.gcl発注群.Columns.Count = 0 Then
            Dim objColList As New GrapeCity.Win.Editors.ListColumn("選択肢")
            objColList.DataPropertyName = "選択肢"
            objColList.AutoWidth = True
            Me.gcl発注群.Columns.Add(objColList)
        End If
        ' No group is selected after rebinding.
        Me.gcl発注群.SelectedIndex = -1
    End Sub
#End Region


#Region " PrvBody処理 "
    ''' <summary>
    ''' カーソル移動 開始
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_Cancel_Focus()
        ' Shared focus target when a cancel or a close is declined.
        Me.gcn発注群FR.Focus()

    End Sub
#End Region


End Class
