' Builds an order-sheet Excel workbook for a school-lunch association from a year and month
' entered on this form. On load it reads system parameters into PobjWKFDPARAF. Their 発注対象区分 then
' decides which selector is shown, enabled, focused first and sent to the stored procedure: none,
' the school code, or 対象区分/group. Enter moves through the fields with a check for each one, and
' the Excel button or F3 checks everything again, asks for confirmation, runs
' CALDARIXS000Get給食物資注文書 over one month's date range and hands the resulting DataTable to
' CALDARIX_EC0. Fnc_ControlPracticable brackets each export so repeated clicks or keys during a
' run are dropped, and closing asks for confirmation unless parameter loading failed.
Option Compare Text

Imports ItsV8Tools
Imports ItsAppBase
Imports ItsControls
Imports ItsCustom

Public Class CALDARIXF0

    ''----------------------------------------------------------------------------------------------------------------------------------
    ''　定数
    ''----------------------------------------------------------------------------------------------------------------------------------
    Private Const CstrTitleText As String = "青葉県学校給食会用｢注文書｣作成"               '画面表題

    ''----------------------------------------------------------------------------------------------------------------------------------
    ''　変数
    ''----------------------------------------------------------------------------------------------------------------------------------
    Private PobjTopControl As Control                                  '初期フォーカスコントロール
    ''' <summary>
    ''' Filled by Fnc_INI_Program before anything else. Its 発注対象区分 and グループ献立区分 are read by layout,
    ''' validation and parameter building, so Sub_CLR_Body must not run before it is loaded.
    ''' </summary>
    Private PobjWKFDPARAF As WKFDPARAF                                 'パラメータ保存ワーク

    ''' <summary>
    ''' Built from the parameters' next-month year and month, and used only to seed the default year
    ''' and month in Sub_CLR_Body.
    ''' </summary>
    Private PdtmPARF翌年月日 As Date                                   '給食月 = 基準日 + 1 月 の日付
    Private Pstrセンター名 As String
    Private Pint対象年 As Integer
    Private Pint対象月 As Integer

    ''' <summary>
    ''' Set only when parameter loading fails in Form_Load, so Form_FormClosing closes at once
    ''' without the confirmation prompt.
    ''' </summary>
    Private FLG_終了確認不要 As Boolean = False
    ''' <summary>
    ''' Read by ProcessKeyPreview and reset to False after every previewed message.
    ''' </summary>
    Private isF10_Processed As Boolean = False

    Private _コマンドライン引数 As String()

    Public Property コマンドライン引数 As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(value As String())
            _コマンドライン引数 = value
        End Set
    End Property

    ''' <summary>
    ''' Guard used by Fnc_ControlPracticable; On while an Excel run is in progress.
    ''' </summary>
    Private _ProcessState As ProcessState                              '処理制御用

    ''----------------------------------------------------------------------------------------------------------------------------------
    ''　列挙型
    ''----------------------------------------------------------------------------------------------------------------------------------
#Region "列挙体 - <処理制御用>"

    ''' <summary>
    ''' 処理状態制御列挙用
    ''' </summary>
    Private Enum ProcessMode
        ''' <summary>
        ''' Begin starts a guarded run and End finishes it; both are passed to
        ''' Fnc_ControlPracticable.
        ''' </summary>
        [End] = 0
        Begin
    End Enum

    ''' <summary>
    ''' 処理状態列挙用
    ''' </summary>
    Private Enum ProcessState
        ''' <summary>
        ''' On returned from Fnc_ControlPracticable(Begin) tells the caller that a run is already
        ''' active and it must stop.
        ''' </summary>
        Off = 0
        [On]
    End Enum

#End Region

#Region "エラーメッセージ定数"
    ''-----------------------------------------------------------------------------------
    ''　文字　定数
    ''-----------------------------------------------------------------------------------
    Private Class ErrMsg
        ''' <summary>
        ''' Shown by Fnc_CHK_対象月 when the year and month cannot form a valid date.
        ''' </summary>
        Public Shared MSG004 As String = "年月の入力が不正です。"
        Public Shared ERRMSG066 As String = "該当データがありません。" & ItsAppBase.SysConst.Chars.CrLf &
                                            "条件を変更し再度実行してください。"
    End Class
#End Region

#Region "エラー発生値定数"
    ''-----------------------------------------------------------------------------------
    ''　日付　定数
    ''-----------------------------------------------------------------------------------
    Private Const CdtmErr_日付 As Date = #1/1/1900#
    ''' <summary>
    ''' Fallback for PdtmPARF翌年月日 when the parameter year and month do not convert, so the form
    ''' still gets a default year and month.
    ''' </summary>
    Private Const CdtmErr_作成日初期値日付 As Date = #1/1/2000#

#End Region

#Region "システムパラメータ設定"
    ''' <summary>
    ''' システムパラメータ設定
    ''' </summary>
    ''' <returns></returns>
    Private Function Fnc_INI_Program() As SysConst.Returns
        ' Receives the parameter row for the base date; only five of its columns are copied into
        ' the work structure.
        Dim objFDPARAF As New ItsEntity.FDPARAF

        ' Resets the work structure first, so a failed read leaves known zero values rather than
        ' earlier ones.
        Call Sub_CLR_WKFDPARAF()

        Using MM As New ItsCustom.Master
            ' A failed read returns Failure, and Form_Load then closes the form without asking.
            If MM.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.基準日のデータを取得, objFDPARAF) <> SysConst.Returns.Success Then
                Return SysConst.Returns.Failure
            Else
                ' PobjWKFDPARAF is a structure held in a field, so these assignments update the
                ' form's own copy directly.
                PobjWKFDPARAF.発注対象区分 = objFDPARAF.PARHACPTN
                PobjWKFDPARAF.グループ献立区分 = objFDPARAF.PARCTL
                PobjWKFDPARAF.県給食会コード = objFDPARAF.PARKENKYUCD
                PobjWKFDPARAF.翌月_年 = objFDPARAF.PARYY2
                PobjWKFDPARAF.翌月_月 = objFDPARAF.PARMM2
            End If
        End Using

        '基準日の翌月末日をセット
        If SysValope.V8IntTryToDate(PobjWKFDPARAF.翌月_年, PobjWKFDPARAF.翌月_月, PdtmPARF翌年月日) <> ItsAppBase.SysConst.Returns.Success Then
            ' Conversion failure is not fatal; the defaults then come from the fixed fallback
            ' date.
            PdtmPARF翌年月日 = CdtmErr_作成日初期値日付
        End If

        ' Only the master read can make this method fail; a bad year or month still reports
        ' Success.
        Return ItsAppBase.SysConst.Returns.Success
    End Function

#End Region

#Region "ショートカットキー設定Sub　Sub_INI_Shortcut"
    ''' <summary>
    ''' ショートカットキー設定
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        ' Only F3 and F10 are registered; the handler below maps them to the Excel and close
        ' buttons.
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F3)
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F10)
    End Sub
#End Region

#Region "ショートカットイベント　GcShortcut1_ShortcutKeyDown"
    ''' <summary>
    ''' ショートカットイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Keys are acted on only while this form is the active one, so a message box or another
        ' form in front does not trigger the buttons.
        If Me Is Form.ActiveForm Then
            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.F3
                    gcbExcel.PerformClick()
                Case System.Windows.Forms.Keys.F10
                    gcb終了.PerformClick()
            End Select

            ' Marks the key as consumed only when this form handled it.
            e.Handled = True

        End If
    End Sub
#End Region

#Region "Excel　クリックイベント　gcbEXCEL_Click"
    ''' <summary>
    ''' Runs the export inside the Begin/End bracket, so a second click while one is running returns
    ''' at once.
    ''' </summary>
    Private Sub gcbEXCEL_Click(sender As Object, e As EventArgs) Handles gcbExcel.Click
        Try
            '処理制御のチェック
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            ' The inner Finally always releases the guard, even if the export throws, before the
            ' outer Catch shows the error.
            Try
                Sub_ACT_EXCEL()
            Finally
                '処理制御
                Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch oExcept As Exception
            Call ErrMsgDsp(oExcept)
        End Try
    End Sub
#End Region

#Region "終了　クリックイベント　gcb終了_Click"
    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        Try
            ' Closing goes through Me.Close, so Form_FormClosing still shows its confirmation.
            Sub_ACT_終了()
        Catch oExcept As Exception
            Call ErrMsgDsp(oExcept)
        End Try
    End Sub

    ' F10キーでフォームが閉じるのを防止する
    ' Form Keypreview True , Form KeyDown Handled True もしくは
    ' GcShortcutのF10を使用しても閉じられた
    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        ' A system key-down for F10 arriving through a child control is routed to Sub_ACT_終了, so
        ' the close goes through the normal confirmation rather than the default F10 handling.
        If m.WParam = Keys.F10 AndAlso isF10_Processed = False AndAlso m.Msg = WM_SYSKEYDOWN Then
            ' F10が使用された場合の処理（ここではフォームを閉じる）
            Call Sub_ACT_終了()
        End If
        ' The flag is cleared after every message, whatever its type, before normal preview
        ' processing continues.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function

#End Region

#Region "フォームロードイベント　Form_Load"
    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            'システムパラメータ取得
            If Fnc_INI_Program() <> SysConst.Returns.Success Then
                ' Skips the closing prompt, since the form cannot work without its parameters.
                FLG_終了確認不要 = True         '終了メッセージ不要（強制終了）
                Me.Close()
                Exit Sub
            End If

            '画面サイズ､位置､項目フォーマットの設定
            ControlSettings.SetIniForm(Me, GcStylePlus1)

            'ショートカットキー設定
            Call Sub_INI_Shortcut()

            '表題の設定
            Me.Text = FormTitle

            'タイトル領域の設定
            TitleContainerCtrl1.TitleText = CstrTitleText

            '初期状態のクリア（フォーカス設定部品を求めるため最初に実施）
            Call Sub_CLR_Body(True)

            '全ての入力部品を有効化
            cntBody.Enabled = True

            '初期処理（フォーカスセットコントロールの設定）
            cntButtons.Enabled = True
            ' The form is shown before focusing, because focus cannot move to a control on a form
            ' that is not yet visible.
            Me.Show()
            Me.Focus()

            ' Picks the first input for the current mode; this control also gets focus back after
            ' a cancelled close or a no-data result.
            Select Case PobjWKFDPARAF.発注対象区分
                Case 0                      '給食会のみ
                    PobjTopControl = gcn対象年
                Case 1                      '学校
                    PobjTopControl = gcn学校コード
                Case 2, 3                   '給食会とグループ 対象区分
                    PobjTopControl = gcn対象区分
            End Select

            PobjTopControl.Focus()

            '全コントロールの文字を選択状態にする
            ControlSettings.SelectText(Me)


        Catch oExcept As Exception
            Call ErrMsgDsp(oExcept)
        End Try
    End Sub
#End Region

#Region "キーダウンイベント　Form_KeyDown"
    ''' <summary>
    ''' Fires for child-control keys only while KeyPreview is True, which Fnc_ControlPracticable
    ''' sets during an export, so every key is swallowed until the run ends.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            '全てのキー操作を無効にする
            e.Handled = True


        Catch oExcept As Exception
            Call ErrMsgDsp(oExcept)
        End Try
    End Sub
#End Region

#Region "フォームクロジングイベント　Form_FormClosing"
    ''' <summary>
    ''' Runs for every close request, including Sub_ACT_終了, F10 and the window's close box.
    ''' </summary>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' A close already cancelled elsewhere is left alone.
            If e.Cancel = True Then Exit Sub        'キャンセルの場合は、何もしない。処理終了

            '閉じる前の処理
            If FLG_終了確認不要 = True Then
                '不要の場合、すぐ終了
                Call Sub_Dispose()

            Else
                ' Only an OK answer lets the form close; any other answer cancels it.
                If AskMsg.MessageDsp(AskMsg.種別.終了, Common.ProgramName) = DialogResult.OK Then
                    '閉じる後(Dispose等)の処理
                    Call Sub_Dispose()
                Else
                    ' Cancelling keeps the form open and returns focus to the mode's first input.
                    e.Cancel = True                     'キャンセル
                    PobjTopControl.Focus()              '最初にフォーカスをセット
                End If
            End If

        Catch
        End Try
    End Sub
#End Region

#Region "フォームリサイズイベント　Form_Resize"
    Private Sub Form_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        Try

        Catch oExcept As Exception
            Call ErrMsgDsp(oExcept)
        End Try
    End Sub
#End Region

#Region "Panel（body or buttom）エントリーイベント　Panel_Enter"
    ''' <summary>
    ''' Re-enables both footer buttons whenever focus enters the body or the button panel.
    ''' </summary>
    Private Sub Panel_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntBody.Enter, cntButtons.Enter
        Try
            'フッター項目の設定
            Call Sub_SET_Buttom()

        Catch oExcept As Exception
            Call ErrMsgDsp(oExcept)
        End Try
    End Sub
#End Region

#Region "ボディーエントリーイベント　Body_Controls_Enter"
    Private Sub Body_Controls_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcn学校コード.Enter, gcn対象区分.Enter, gcbExcel.Enter
        '何もしない
    End Sub
#End Region

#Region "Body コントロールのダブルクリックイベント　Body_Controls_DoubleClick"
    Private Sub Body_Controls_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles gcn学校コード.DoubleClick
        Try
            ' Double-clicking the school code opens the school search list.
            If sender Is gcn学校コード Then Call Sub_ACT_検索()

        Catch oExcept As Exception
            Call ErrMsgDsp(oExcept)
        End Try
    End Sub
#End Region

#Region "Bodyコントロール フォーカス遷移　Body_Controls_KeyDown"
    ''' <summary>
    ''' Enter moves forward field by field. Each check method sets focus back to its own field on
    ''' failure, so a failed check leaves the cursor where the error is.
    ''' </summary>
    Private Sub Body_Controls_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles gcn学校コード.KeyDown, gcn対象区分.KeyDown, gcn対象年.KeyDown, gcn対象月.KeyDown
        Try
            'keyDownイベントコントロールチェック
            If e.KeyCode <> System.Windows.Forms.Keys.Enter Then Exit Sub      'Enterキー以外は、イベントを終了

            ' Marked handled before validating, so Enter does not reach the control's own input
            ' handling.
            e.Handled = True                                '通常の入力操作の無効

            Try
                ' The school code and 対象区分 both lead to the year field; which one is reachable
                ' depends on the mode's Enabled settings.
                If sender Is gcn学校コード Then
                    If Fnc_CHK_学校コード() <> ItsAppBase.SysConst.Returns.Success Then Exit Sub
                    '次項目へポジショニング
                    gcn対象年.Focus()

                End If

                If sender Is gcn対象区分 Then
                    If Fnc_CHK_対象区分() <> ItsAppBase.SysConst.Returns.Success Then Exit Sub
                    '次項目へポジショニング
                    gcn対象年.Focus()

                End If

                If sender Is gcn対象年 Then
                    If Fnc_CHK_対象年() <> ItsAppBase.SysConst.Returns.Success Then Exit Sub
                    '次項目へポジショニング
                    gcn対象月.Focus()

                End If

                ' A valid month sends focus to the Excel button, so the next Enter press can run
                ' the export.
                If sender Is gcn対象月 Then
                    If Fnc_CHK_対象月() <> ItsAppBase.SysConst.Returns.Success Then Exit Sub
                    '次項目へポジショニング
                    gcbExcel.Focus()

                End If


            Finally
                '全コントロールの文字を選択状態にする
                ControlSettings.SelectText(Me)
            End Try
        Catch oExcept As Exception
            Call ErrMsgDsp(oExcept)
        End Try
    End Sub
#End Region

#Region "フォームのDisposeイベント　Sub_Dispose"
    Private Sub Sub_Dispose()

    End Sub
#End Region

#Region "処理制御　Fnc_ControlPracticable"
    ''' <summary>
    ''' 処理制御
    ''' </summary>
    ''' <param name="enmMode">処理状態</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState
        ' Begin returns On without changing anything if a run is already active. Otherwise it
        ' marks a run active, turns on KeyPreview so Form_KeyDown swallows keys, and shows the
        ' wait cursor.
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then Return ProcessState.On
            _ProcessState = ProcessState.On
            Me.KeyPreview = True
            Me.Cursor = Cursors.WaitCursor
            Me.Refresh()
        ElseIf enmMode = ProcessMode.End Then
            Me.Cursor = Cursors.Default
            ' Pending messages are processed while the state is still On, so clicks queued during
            ' the export reach Begin and are rejected before the guard is released.
            Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If
        ' Off means the caller may proceed; End also returns Off.
        Return ProcessState.Off
    End Function

#End Region

#Region "処理　検索"
    ''' <summary>
    ''' 処理　検索
    ''' </summary>
    Private Sub Sub_ACT_検索()
        ' Stays Failure unless the search returns Success, so a cancelled search changes nothing.
        Dim enmSerchReturns As SysConst.Returns_Search = SysConst.Returns_Search.Failure

        'フォーカスの有無チェック
        If Me.ActiveControl Is gcn学校コード Then
            ' The search runs only when the school code field holds focus.
            Using FDSCHOOLHD As New ItsEntity.FDSCHOOLHD
                Using SCH As New ItsSearch.Search
                    enmSerchReturns = SCH.search学校一覧(FDSCHOOLHD)
                End Using
                '成功時（キーがセットされた場合）
                If enmSerchReturns = SysConst.Returns_Search.Success Then
                    ' The chosen code is written into the field and then checked, which also fills
                    ' the school name before focus moves to the year.
                    gcn学校コード.Value = FDSCHOOLHD.SCHCODE
                    If Fnc_CHK_学校コード() = ItsAppBase.SysConst.Returns.Success Then
                        gcn対象年.Focus()
                    End If
                End If
            End Using
        End If

        '全コントロールの文字を選択状態にする
        ControlSettings.SelectText(Me)
    End Sub
#End Region

#Region "処理　Excel"
    ''' <summary>
    ''' 処理　Excel
    ''' </summary>
    Private Sub Sub_ACT_EXCEL()
        'エラーチェック
        If Fnc_CHK_Body() = ItsAppBase.SysConst.Returns.Success Then

            ' Focus and repaint happen before the confirmation dialog so the screen is current
            ' behind it.
            gcbExcel.Focus()
            Refresh()
            Try
                'EXCEL確認のメッセージを出力
                SysMsg.MessageID = SysMsg.ID.MSG確認
                SysMsg.MessageItem1 = "Excel表を作成します。"
                SysMsg.MessageItem2 = Common.ProgramName
                If SysMsg.MessageDsp() = DialogResult.OK Then

                    ' The table is disposed after the export or message, whichever path runs.
                    Using dttData As DataTable = New DataTable

                        ' Success, NoData and any other result each lead to a different branch
                        ' below.
                        Dim Returns As SysConst.Returns = Fnc_DB_Get給食物資注文書(dttData)

                        Select Case Returns
                            Case ItsAppBase.SysConst.Returns.Success

                                '確認の結果、保存可能であれば
                                Using ExcelAccess As New CALDARIX_EC0
                                    'DataTableの内容をEXCELに書き込む
                                    Dim head As New CALDARIX_EC0.clsヘッダー
                                    ' The header object is passed as newly created; CALDARIX_EC0
                                    ' writes the DataTable rows to the workbook.
                                    Dim Returns2 As SysConst.Returns = ExcelAccess.Export(head, dttData)

                                    If Returns2 <> ItsAppBase.SysConst.Returns.Success Then

                                    End If
                                End Using

                                ' After an export, focus moves to the close button.
                                gcb終了.Focus()

                            ' With no matching rows, focus goes back to the first input so the
                            ' conditions can be changed.
                            Case ItsAppBase.SysConst.Returns.NoData
                                SysMsg.MessageID = ItsAppBase.SysMsg.ID.MSG該当
                                SysMsg.MessageItem2 = Common.ProgramName
                                SysMsg.MessageDsp()
                                PobjTopControl.Focus()

                            ' Any other result is reported as a read failure for the Excel data.
                            Case Else
                                SysMsg.MessageID = ItsAppBase.SysMsg.ID.MSGデータ取得
                                SysMsg.MessageItem1 = "Excel出力データの読込"
                                SysMsg.MessageItem2 = Common.ProgramName
                                SysMsg.MessageDsp()
                                gcb終了.Focus()
                        End Select

                    End Using
                End If

            Finally
                '処理後（終了後）の画面再表示
                Me.Refresh()
            End Try
        End If

        '全コントロールの文字を選択状態にする
        ControlSettings.SelectText(Me)
    End Sub
#End Region

#Region "処理　終了"
    ''' <summary>
    ''' 処理　終了
    ''' </summary>
    Private Sub Sub_ACT_終了()
        ' Closing triggers Form_FormClosing, which applies the confirmation rules.
        Me.Close()
    End Sub
#End Region

#Region "チェック処理　ボディーチェック"
    ''' <summary>
    ''' チェック処理　ボディーチェック
    ''' </summary>
    ''' <returns></returns>
    Private Function Fnc_CHK_Body() As SysConst.Returns

        'エラーチェック
        If gcn学校コード.Enabled = True Then
            ' The school code is checked only when Sub_SET_BVisible enabled it, which happens in
            ' mode 1 alone.
            If Fnc_CHK_学校コード() <> SysConst.Returns.Success Then Return SysConst.Returns.Failure
        End If
        ' 対象区分 is checked only in modes 2 and 3, where it is enabled.
        If gcn対象区分.Enabled = True Then
            If Fnc_CHK_対象区分() <> SysConst.Returns.Success Then Return SysConst.Returns.Failure
        End If
        ' Year and month are always checked, in this order, and the first failure stops the chain,
        ' so only one message appears.
        If Fnc_CHK_対象年() <> SysConst.Returns.Success Then Return SysConst.Returns.Failure
        If Fnc_CHK_対象月() <> SysConst.Returns.Success Then Return SysConst.Returns.Failure

        Return SysConst.Returns.Success

    End Function
#End Region

#Region "チェック処理　学校コード"
    ''' <summary>
    ''' チェック処理　学校コード
    ''' </summary>
    ''' <returns></returns>
    Private Function Fnc_CHK_学校コード() As SysConst.Returns
        ' A value of 0 is treated as not entered.
        Dim intCode As Integer = ItsAppBase.SysValope.ObjToInt(gcn学校コード.Value)

        'ヌルCHK
        If intCode = 0 Then

            gcn学校コード.Focus()
            SysMsg.MessageID = SysMsg.ID.MSG入力チェック
            SysMsg.MessageItem1 = "学校コード"
            SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
            SysMsg.MessageDsp()
            Return SysConst.Returns.Failure
        End If

        '存在CHK
        Using FDSCHOOLHD As New ItsEntity.FDSCHOOLHD()
            ' The code must also exist in the school master; on success the school name label is
            ' filled from it.
            Using MM As New ItsCustom.Master
                '基本マスタに該当データなし
                If MM.GetFDSCHOOLHD(intCode, FDSCHOOLHD) <> SysConst.Returns.Success Then
                    SysMsg.MessageID = SysMsg.ID.MSG存在チェック
                    SysMsg.MessageItem1 = "学校コード"
                    SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                    SysMsg.MessageDsp()
                    gcn学校コード.Focus()
                    Return SysConst.Returns.Failure
                Else
                    ' The name is refreshed on every successful check, so it follows the current
                    ' code.
                    gcr学校名.Text = FDSCHOOLHD.SCHSCHNM
                End If
            End Using
        End Using

        Return SysConst.Returns.Success

    End Function
#End Region

#Region "チェック処理　対象区分"
    ''' <summary>
    ''' チェック処理　対象区分
    ''' </summary>
    ''' <returns></returns>
    Private Function Fnc_CHK_対象区分() As SysConst.Returns
        ' The allowed range comes from MinValue and MaxValue set in Sub_CLR_Body for the current
        ' mode.
        Dim intCode As Integer = ItsAppBase.SysValope.ObjToInt(gcn対象区分.Value)

        'ヌルCHK
        If gcn対象区分.Value Is Nothing OrElse (intCode = 0 AndAlso gcn対象区分.MinValue > 0) Then
            ' An empty value, or zero when the range starts above zero, counts as not entered and is
            ' rejected before the range test. The label in the message depends on グループ献立区分.
            gcn対象区分.Focus()
            SysMsg.MessageID = SysMsg.ID.MSG入力チェック
            If PobjWKFDPARAF.グループ献立区分 = 0.ToString Then
                SysMsg.MessageItem1 = "対象区分"
            Else
                SysMsg.MessageItem1 = "グループ"
            End If
            SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
            SysMsg.MessageDsp()
            Return SysConst.Returns.Failure
        End If

        '範囲CHK
        If intCode < gcn対象区分.MinValue Or intCode > gcn対象区分.MaxValue Then
            ' Out-of-range values only return focus, with no message. In mode 3 (range 1 to 3),
            ' entering 4 fails here; in group mode (range 0 to 9), 0 passes both checks.
            gcn対象区分.Focus()

            Return SysConst.Returns.Failure
        End If

        Return SysConst.Returns.Success

    End Function

#End Region

#Region "チェック処理　対象年"
    ''' <summary>
    ''' チェック処理　対象年
    ''' </summary>
    ''' <returns></returns>
    Private Function Fnc_CHK_対象年() As SysConst.Returns
        ' 0 means not entered; the message label is "年月", the same one the month check uses.
        Dim intCode As Integer = ItsAppBase.SysValope.ObjToInt(gcn対象年.Value)

        'ヌルCHK
        If intCode = 0 Then

            gcn対象年.Focus()
            SysMsg.MessageID = SysMsg.ID.MSG入力チェック
            SysMsg.MessageItem1 = "年月"
            SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
            SysMsg.MessageDsp()
            Return SysConst.Returns.Failure
        End If

        '範囲CHK
        If intCode > gcn対象年.MaxValue Then
            ' Only the upper limit is tested here.
            gcn対象年.Focus()

            Return SysConst.Returns.Failure
        End If

        Return SysConst.Returns.Success

    End Function
#End Region

#Region "チェック処理　対象月"
    ''' <summary>
    ''' チェック処理　対象月
    ''' </summary>
    ''' <returns></returns>
    Private Function Fnc_CHK_対象月() As SysConst.Returns
        ' dtmIN is filled only to confirm that the date can be built; its value is not used
        ' afterward.
        Dim intCode As Integer = ItsAppBase.SysValope.ObjToInt(gcn対象月.Value)
        Dim dtmIN As Date

        'ヌルCHK
        If intCode = 0 Then

            gcn対象月.Focus()
            SysMsg.MessageID = SysMsg.ID.MSG入力チェック
            SysMsg.MessageItem1 = "年月"
            SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
            SysMsg.MessageDsp()
            Return SysConst.Returns.Failure
        End If

        '範囲CHK
        If intCode > gcn対象月.MaxValue Then
            gcn対象月.Focus()

            Return SysConst.Returns.Failure
        End If

        ' Builds the first day of the entered year and month; if that fails, MSG004 is shown and
        ' focus stays on the month.
        If SysValope.V8IntTryToDate(SysValope.ObjToInt(gcn対象年.Value), intCode, 1, dtmIN) <> SysConst.Returns.Success Then
            gcn対象月.Focus()
            SysMsg.MessageID = SysMsg.ID.MSG不正
            SysMsg.MessageItem1 = ErrMsg.MSG004
            SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
            SysMsg.MessageDsp()
            Return SysConst.Returns.Failure
        End If


        Return SysConst.Returns.Success

    End Function
#End Region

#Region "データ取得　送り状"

    ''' <summary>
    ''' データ取得メソッド
    ''' </summary>
    ''' <param name="dttData">データテーブル</param>
    ''' <returns>0:OK/1:該当データなし/2:Error</returns>
    Private Function Fnc_DB_Get給食物資注文書(ByRef dttData As DataTable) As SysConst.Returns

        ' The stored procedure fills dttData through the ByRef argument.
        Using DataAccess As New DataAccess(DataAccess.DBConnection.GARDEZO)
            Using Param As New DataParam_SQLServer

                Call Sub_DB_SetParam(Param)
                Dim Returns As SysConst.Returns = DataAccess.SP_GetData("CALDARIXS000Get給食物資注文書", Param, dttData)

                ' Any non-Success code, including NoData, is passed back unchanged, so
                ' Sub_ACT_EXCEL can tell no data apart from an error.
                If Returns <> ItsAppBase.SysConst.Returns.Success Then
                    Return Returns
                End If

            End Using
        End Using

        Return ItsAppBase.SysConst.Returns.Success
    End Function

#End Region

#Region "データアクセス　SQLパラメータ　入力用　共通　（SQLServer用　オーバーロード）"
    Private Sub Sub_DB_SetParam(ByRef objParam As DataParam_SQLServer)

        '初期化
        Dim iCode As Integer = 0
        Dim i対象年 As Integer = 0
        Dim i対象月 As Integer = 0
        Dim dtm初期値 As Date


        ' The single code parameter depends on the mode: 0 sends 0, 1 sends the school code, and 2
        ' or 3 send 対象区分. Other mode values leave it at 0.
        Select Case PobjWKFDPARAF.発注対象区分
            Case 0                      '給食会のみ
                iCode = 0
            Case 1                      '学校

                iCode = ItsAppBase.SysValope.ObjToInt(gcn学校コード.Value)
            Case 2, 3                   'グループ

                iCode = ItsAppBase.SysValope.ObjToInt(gcn対象区分.Value)
        End Select

        ' Year and month are read again from the controls, so the values already validated by
        ' Fnc_CHK_Body are the ones used.
        i対象年 = ItsAppBase.SysValope.ObjToInt(gcn対象年.Value)
        i対象月 = ItsAppBase.SysValope.ObjToInt(gcn対象月.Value)

        '使用日の範囲をセット
        If SysValope.V8IntTryToDate(i対象年, i対象月, 1, dtm初期値) <> ItsAppBase.SysConst.Returns.Success Then
            ' If the date cannot be built, the range falls back to January 1900.
            dtm初期値 = #1/1/1900#
        End If

        Dim dtmFR As Date = dtm初期値
        ' TO is the last day of the same month: for month 4, FR is the 1st of April and TO is the
        ' 1st of May minus one day, the 30th of April.
        Dim dtmTO As Date = dtm初期値.AddMonths(1).AddDays(-1)

        ' Items are cleared first so reusing the parameter object does not add duplicate entries.
        objParam.Item.Clear()
        objParam.Add_In("@i使用日FR", dtmFR)
        objParam.Add_In("@i使用日TO", dtmTO)
        objParam.Add_In("@i給食会コード", PobjWKFDPARAF.県給食会コード)
        objParam.Add_In("@iコード", iCode)

        '電話番号、FAX番号
        objParam.Add_In("@iSYS_TEL", SysFile.Tell.TrimEnd)
        ' Trailing spaces are trimmed from the stored phone and fax values before they are passed.
        objParam.Add_In("@iSYS_FAX", SysFile.Fax.TrimEnd)

    End Sub
#End Region

#Region "クリア処理　ボディークリア"
    ''' <summary>
    ''' クリア処理　ボディークリア
    ''' </summary>
    ''' <param name="bln初回">初回フラグ</param>
    Private Sub Sub_CLR_Body(ByVal bln初回 As Boolean)

        ' The guide texts, 対象区分 range and visibility are set only on the first call; later calls
        ' reset values alone.
        If bln初回 = True Then

            '表示を初期化
            gcf操作案内1.Text = "必要な項目を指示･入力して下さい"
            gcf操作案内2.Text = "青葉県学校給食会用の以下の注文が一括作成されます"
            gcf操作案内3.Text = "注文書種類　　１ 常温"
            gcf操作案内4.Text = "　　　　　　　２ 冷凍"
            gcf操作案内5.Text = "　　　　　　　３ 基本物資"
            gcf操作案内6.Text = "　　　　　　　４ 生野菜"
            gcf操作案内7.Text = "　　　　　　（その他依頼品）"

            Select Case PobjWKFDPARAF.発注対象区分
                ' With グループ献立区分 "0", mode 2 allows 対象区分 1 to 4; otherwise it allows group numbers
                ' 0 to 9.
                Case 2          '給食会 と グループ
                    '対象区分のチェック範囲
                    If PobjWKFDPARAF.グループ献立区分 = 0.ToString Then
                        '対象区分
                        gcn対象区分.MinValue = 1
                        gcn対象区分.MaxValue = 4
                    Else
                        'グループ
                        gcn対象区分.MinValue = 0
                        gcn対象区分.MaxValue = 9
                    End If

                ' Mode 3 always uses the three-way range 1 to 3.
                Case 3          '給食会 と グループ
                    '対象区分のチェック範囲
                    gcn対象区分.MinValue = 1
                    gcn対象区分.MaxValue = 3

                ' Modes 0 and 1 set only the lower bound, because 対象区分 is disabled there and
                ' Fnc_CHK_Body skips it.
                Case Else
                    gcn対象区分.MinValue = 1

            End Select

            Call Sub_SET_BVisible()
        End If

        '値の初期化
        If PobjWKFDPARAF.グループ献立区分 = 0.ToString Then
            '対象区分
            gcn対象区分.Value = 2
        Else
            ' The default is 2 when グループ献立区分 is "0", otherwise the lowest allowed value: 0 for
            ' groups in mode 2, or 1 in mode 3.
            gcn対象区分.Value = gcn対象区分.MinValue
        End If

        gcn学校コード.Value = 0                                   '学校コード
        gcr学校名.Text = String.Empty
        ' The defaults come from the next-month date, or year 2000 and month 1 if it could not be
        ' built.
        gcn対象年.Value = PdtmPARF翌年月日.Year                   '対象年(初期表示)
        gcn対象月.Value = PdtmPARF翌年月日.Month                  '対象月(初期表示)

    End Sub
#End Region

#Region "コントロール表示制御"

    ''' <summary>
    ''' Shows, hides, enables and disables the selector controls by mode; the Enabled flags set here
    ''' decide what Fnc_CHK_Body validates.
    ''' </summary>
    Private Sub Sub_SET_BVisible()

        Select Case PobjWKFDPARAF.発注対象区分
            Case 0          '給食会のみ
                gcc発注区分リテラル.Visible = False               '発注区分リテラル
                gcf対象区分見出し.Visible = False                 '対象区分（見出し）
                gcn対象区分.Visible = False                       '対象区分
                gcf対象区分リテラル.Visible = False               '対象区分（リテラル）
                gcn学校コード.Visible = False                     '学校コード
                gcr学校名.Visible = False                         '学校名
                '使用不可
                gcn対象区分.Enabled = False
                ' In mode 0 both selectors are disabled, so only year and month are checked and
                ' the code parameter is 0.
                gcn学校コード.Enabled = False
            Case 1          '給食会 と 学校
                gcc発注区分リテラル.Visible = True                '発注区分リテラル
                ' In mode 1 the shared heading label is relabelled for the school code input.
                gcf対象区分見出し.Text = "学校コード"             '対象区分（見出し）
                gcf対象区分見出し.Visible = True                  '対象区分（見出し）
                gcn対象区分.Visible = False                       '対象区分
                gcf対象区分リテラル.Visible = False               '対象区分（リテラル）
                gcn学校コード.Visible = True                      '学校コード
                gcr学校名.Visible = True                          '学校名
                '使用不可
                gcn対象区分.Enabled = False
                '使用可能
                gcn学校コード.Enabled = True

            Case 2          '給食会 と グループ
                gcc発注区分リテラル.Visible = True                '発注区分リテラル
                gcf対象区分見出し.Visible = True                  '対象区分（見出し）
                gcn対象区分.Visible = True                        '対象区分
                ' In mode 2 the heading and option legend depend on グループ献立区分; the legend is shown
                ' only for "0".
                If PobjWKFDPARAF.グループ献立区分 = 0.ToString Then
                    gcf対象区分見出し.Text = "対象区分"           '対象区分（見出し）
                    gcf対象区分リテラル.Visible = True            '対象区分（リテラル）
                    gcf対象区分リテラル.Text = "1:幼児 2:児童 3:生徒 4:成人"
                Else
                    gcf対象区分見出し.Text = "ｸﾞﾙｰﾌﾟ"            '対象区分（見出し）
                    gcf対象区分リテラル.Visible = False           '対象区分（リテラル）

                End If

                gcn学校コード.Visible = False                     '学校コード
                gcr学校名.Visible = False                         '学校名
                '使用不可
                gcn対象区分.Enabled = True
                ' Only 対象区分 is enabled in this mode, so it is the one Fnc_CHK_Body validates.
                gcn学校コード.Enabled = False

            Case 3          '給食会 と グループ
                gcc発注区分リテラル.Visible = True                '発注区分リテラル
                gcf対象区分見出し.Visible = True                  '対象区分（見出し）
                gcf対象区分見出し.Text = "対象区分"               '対象区分（見出し）
                gcn対象区分.Visible = True                        '対象区分
                gcf対象区分リテラル.Visible = True                '対象区分（リテラル）
                gcf対象区分リテラル.Text = "1:幼児 2:児童生徒 3:成人"
                gcn学校コード.Visible = False                     '学校コード
                gcr学校名.Visible = False                         '学校名
                '使用不可
                gcn対象区分.Enabled = True
                gcn学校コード.Enabled = False

        End Select
    End Sub

#End Region

#Region "フッター　オプションボタン表示"
    ''' <summary>
    ''' フッター　オプションボタン表示
    ''' </summary>
    Private Sub Sub_SET_Buttom()

        ' Both buttons are switched on every time focus enters a panel.
        gcbExcel.Enabled = True

        gcb終了.Enabled = True

    End Sub
#End Region

#Region "ローカルワーク　クリア処理"
    ''' <summary>
    ''' ローカルワーク　クリア処理
    ''' </summary>
    Private Sub Sub_CLR_WKFDPARAF()
        ' Sets every field to empty or zero before the master read.
        PobjWKFDPARAF.グループ献立区分 = String.Empty
        PobjWKFDPARAF.発注対象区分 = 0
        PobjWKFDPARAF.県給食会コード = 0
        PobjWKFDPARAF.翌月_年 = 0                               '対象年(初期表示)
        PobjWKFDPARAF.翌月_月 = 0                               '対象月(初期表示)

    End Sub
#End Region

#Region "ローカルワーク　フォームレイアウト"
    ''' <summary>
    ''' フォームレイアウト
    ''' </summary>
    Private Structure WKFDPARAF
        Public グループ献立区分 As String       '給食システムパラメータマスタ
        ''' <summary>
        ''' Branches elsewhere in the code use values 0 through 3.
        ''' </summary>
        Public 発注対象区分 As Integer          '給食システムパラメータマスタ 1:給食会と学校 2:給食会と献立ｸﾞﾙｰﾌﾟ
        Public 県給食会コード As Integer        '給食システムパラメータマスタ 給食会コード
        Public 翌月_年 As Integer               '給食システムパラメータマスタ 給食年月日
        Public 翌月_月 As Integer               '給食システムパラメータマスタ
    End Structure

#End Region

End Class
