' Collects one month's date range, an order target, a meal-type range, a menu serial range and two
' print flags, then exports a per-target menu instruction sheet to Excel. At load, Fnc_INI_Program
' reads the parameter record into PobjWKFDPARAF and derives the order type Pint発注区分 and the
' default period, which Sub_CLR_Body and Sub_SET_DSPBody then use to fill and show the fields.
' Pressing Enter moves from field to field, and each field gets a per-field check before focus
' moves on. The Excel button (or F3) runs the full check in Fnc_CHK_Body, builds stored-procedure
' parameters from the controls, fetches a DataTable and passes it to CKSM231C_EC0.Export. The
' Excel and cancel handlers run inside Fnc_ControlPracticable, so a press that arrives while one
' of them is still running is ignored.
Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysMsg

Imports ItsV8Tools

Imports ItsEntity
Imports ItsEntity.FDSCOMN.Module_FDSCOMN
Imports ItsEntity.FDSCHOOLHD.Module_FDSCHOOLHD
Imports ItsEntity.FDHOUKOK.Module_FDHOUKOK

Imports ItsControls

Imports ItsSearch

Imports CKSM231C_E

Imports ItsCustom
Imports ItsCustom.AskMsg

Imports CKSM231C_E.CKSM231C_EC0

Public Class CKSM231CF0
#Region "Class宣言"
    ''' <summary>
    ''' Guide texts for the two guide lines at the bottom of the screen; they are set in pairs, with
    ''' MSG_004 as the usual second line under an error or prompt text.
    ''' </summary>
    Private Class OpeGuide
        Public Const MSG_001 As String = "対象別献立指示書を出力する。"
        Public Const MSG_002 As String = "期間は年月日で、食事区分は１～３を入力。"
        Public Const MSG_003 As String = "範囲を入力して下さい。"
        Public Const MSG_004 As String = "指定した範囲が処理の対象となります。"
        Public Const MSG_005 As String = "入力した項目はＯＫですか。"
        Public Const MSG_006 As String = "Excel(F3)キーを押してください。(終了→ＰＦ１０)"
        Public Const MSG_007 As String = "処理中..."
        Public Const MSG_008 As String = "期間がおかしい。"
        Public Const MSG_009 As String = "グループＮｏがおかしい。"
        Public Const MSG_010 As String = "指定された期間がおかしい。"
        Public Const MSG_011 As String = "食事区分がおかしい。"
        Public Const MSG_012 As String = "連番がおかしい。"
        Public Const MSG_013 As String = "対象別献立指示書作成中。"
        Public Const MSG_014 As String = "学校コードなし。再入力"
        Public Const MSG_015 As String = "対象区分なし。再入力"
        Public Const MSG_016 As String = "グループコードなし。再入力"
        Public Const MSG_017 As String = "日付の入力が正しくありません。"
        Public Const MSG_018 As String = "対象区分の入力が正しくありません。"
    End Class

    ''' <summary>
    ''' Snapshot of the parameter record, filled once by Fnc_INI_Program; the default year and
    ''' month, the order type and the labels for target codes 1 to 4 all come from here.
    ''' </summary>
    Private Structure WKFDPARAF
        Dim センター名 As String
        Dim 翌年_年 As Integer
        Dim 翌年_月 As Integer
        Dim 発注区分 As Integer
        Dim 対象区分 As Integer
        Dim グループ区分 As Integer
        Dim 対象1 As String
        Dim 対象2 As String
        Dim 対象3 As String
        Dim 対象4 As String
    End Structure
#End Region

#Region "列挙体"
    ''' <summary>
    ''' Order types; Pint発注区分 takes the parameter record's value directly, so these numbers must
    ''' match what that record stores, and value 4 is also forced when the parameter's group flag is
    ''' 1.
    ''' </summary>
    Private Enum 発注区分
        センター一括 = 0
        学校別 = 1
        対象別 = 2
        乳児児童生徒成人別 = 3
        グループ = 4
    End Enum

    ''' <summary>
    ''' Selects what a Fnc_CHK_ function checks: トータルチェック is the full check before export and also
    ''' writes the guide messages, while the other values are the lighter per-field checks run on
    ''' Enter.
    ''' </summary>
    Private Enum チェック区分
        トータルチェック = 0
        個別チェックFR = 1
        個別チェックTO = 2
        期間年チェック = 3
        期間月チェック = 4
    End Enum

    ''' <summary>
    ''' Upper limits given to gcn対象区分.MaxValue by Sub_SET_DSPBody, picked by order type and the
    ''' parameter's target setting.
    ''' </summary>
    Private Enum 区分MaxValue
        幼児児童生徒別 = 3
        対象別 = 4
        最大値 = 9
    End Enum
#End Region

#Region "定数定義"
    ''' <summary>
    ''' Title shown in the title bar control; the window caption uses FormTitle instead.
    ''' </summary>
    Private Const CstrTitleText As String = "対象別献立指示書"

    ''' <summary>
    ''' 日付エラー時の規定値
    ''' </summary>
    Private Const CdtmErr_日付 As DateTime = #1/1/1900#
#End Region

#Region "グローバル変数定義"
    ''' <summary>
    ''' Holds the control that gets focus first after load, which is the year field.
    ''' </summary>
    Dim PobjTopControl As Control
    ''' <summary>
    ''' Set once the menu serial TO field has been auto-filled with 99, so that a 0 typed later by
    ''' the user is kept; cleared by Sub_CLR_Body and by cancel.
    ''' </summary>
    Dim Pbln献立連番TO状態 As Boolean = False                  '献立連番TOのチェック状態
    ''' <summary>
    ''' First and last day of the parameter's month; only their Day values are used, as the default
    ''' day range in Sub_CLR_Body.
    ''' </summary>
    Dim Pdtm作成期間From As DateTime
    Dim Pdtm作成期間To As DateTime
    ''' <summary>
    ''' Current order type, which drives which target field is shown, where Enter goes after the
    ''' period and which code is sent as the order target.
    ''' </summary>
    Dim Pint発注区分 As Integer = 0
    ''' <summary>
    ''' Working copy of the parameter record; Sub_CLR_WKFDPARAF resets it to zeros and empty strings
    ''' before each read.
    ''' </summary>
    Dim PobjWKFDPARAF As New WKFDPARAF

    Dim FLG_起動エラー As Boolean = False                    'True:起動時にエラーあり Form_Closing内のメッセージを抑止

    ''' <summary>
    ''' Checked and reset by ProcessKeyPreview; while False, an F10 system key closes the form.
    ''' </summary>
    Dim isF10_Processed As Boolean = False
    Private _コマンドライン引数() As String

    ''' <summary>ボタンの処理中状態</summary>
    Private _ProcessState As ProcessState

    Public Property コマンドライン引数() As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(ByVal value As String())
            _コマンドライン引数 = value
        End Set
    End Property

    ''' <summary>
    ''' ボタンの処理中状態を表す列挙体です。
    ''' </summary>
    Private Enum ProcessState
        ''' <summary>終了中</summary>
        Off = 0
        ''' <summary>処理中</summary>
        [On]
    End Enum

    ''' <summary>
    ''' 変更不可制御の為のモードクラス
    ''' </summary>
    Private Enum ProcessMode
        ''' <summary>変更不可制御終了</summary>
        [End] = 0
        ''' <summary>変更不可制御開始</summary>
        Begin = 1
    End Enum
#End Region

#Region "ボタン処理"
    ''' <summary>
    ''' ＥＸＣＥＬボタン処理
    ''' </summary>
    Private Sub gcbEXCEL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcbExcel.Click
        Try
            ' Begin returns On only when another button action is still running, and then this
            ' press is dropped without doing anything.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.[On] Then Return
            Try
                Sub_ACT_EXCEL出力()
            Finally
                ' Runs in Finally so that the busy state and the cursor are reset even when the
                ' export throws; otherwise every later button press would be ignored.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 取消ボタン処理
    ''' </summary>
    Private Sub gcb取消_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb取消.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.[On] Then Return
            Try
                Sub_ACT_取消()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 終了ボタン処理
    ''' </summary>
    Private Sub gcb終了_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb終了.Click
        Try
            ' Exit skips the busy guard, so it can still be used while another action is running;
            ' Form_FormClosing asks for confirmation.
            Sub_ACT_終了()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "フォームイベント"
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' F10 is a system key in Windows, so it arrives as WM_SYSKEYDOWN rather than a normal key
        ' down, and it is caught here to close the form.
        If m.WParam = Keys.F10 AndAlso Not isF10_Processed AndAlso m.Msg = WM_SYSKEYDOWN Then
            Sub_ACT_終了()
        End If
        ' Reset after every message, so the flag only affects the message that is being handled at
        ' that moment.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function
    ''' <summary>
    ''' 初期処理
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '初期処理
            If Fnc_INI_Program() <> RT_OK Then
                FLG_起動エラー = True
                Me.Close()
            End If

            ControlSettings.SetIniForm(Me, GcStylePlus1)

            Sub_INI_Shortcut()

            Me.Text = FormTitle
            Me.TitleContainerCtrl1.TitleText = CstrTitleText

            ' Clears and fills the fields before the visibility is set; both steps read Pint発注区分
            ' and PobjWKFDPARAF as left by initialization.
            Sub_CLR_Body()
            Sub_SET_DSPBody()       '本体項目の表示状態設定

            Me.cntBody.Enabled = True

            Me.Show()
            Me.Focus()

            ' Focus starts on the year field, which is the first step of the Enter chain in
            ' Body_Controls_KeyDown.
            PobjTopControl = Me.gcn期間年
            PobjTopControl.Focus()
            ControlSettings.SelectText(Me)
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' OnKeyDown処理
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Marks every key that reaches the form's own KeyDown event as handled.
        Try
            ' Enter時の動作
            e.Handled = True
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Form終了要求
    ''' </summary>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' When startup has failed, the form closes without a question; otherwise the close
            ' goes ahead only if the exit confirmation returns OK.
            If e.Cancel = False Then
                If FLG_起動エラー = True Then
                    Sub_Dispose()
                Else
                    Select Case ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.終了確認, Common.ProgramName)
                        Case System.Windows.Forms.DialogResult.OK
                            Sub_Dispose()
                        Case Else
                            ' Any answer other than OK, including closing the dialog itself,
                            ' cancels the close and leaves the form open.
                            e.Cancel = True
                    End Select
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form_Resize(sender As Object, e As EventArgs) _
            Handles Me.Resize
    End Sub
#End Region

#Region "コントロールイベント"
    ''' <summary>
    ''' 本体：共通Enter処理
    ''' </summary>
    Private Sub Body_Controls_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcbExcel.Enter
        Try
            'フォーカス取得時消える案内
            If sender Is gcbExcel Then
                ' Prompt for confirmation shown while the Excel button has focus; the validation
                ' functions replace it with their error text.
                Me.gcf操作案内1.Text = OpeGuide.MSG_005
                Me.gcf操作案内2.Text = OpeGuide.MSG_006
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 本体：共通 DoubleClick処理
    ''' </summary>
    Private Sub Body_Controls_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcn学校コード.DoubleClick, gcn対象区分.DoubleClick

        Try
            ' The school code always opens its search list; the target field opens one only in
            ' group mode, because the other modes use the fixed labels 1 to 4.
            If sender Is gcn学校コード Then
                Sub_ACT_検索()
            End If

            If sender Is gcn対象区分 Then
                If Pint発注区分 = 発注区分.グループ Then
                    Sub_ACT_検索()
                End If
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 本体：共通 KeyDown処理
    ''' </summary>
    Private Sub Body_Controls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcn期間日FR.KeyDown, gcn期間日TO.KeyDown, gcn食事区分FR.KeyDown, gcn食事区分TO.KeyDown, gcn期間年.KeyDown, gcn期間月.KeyDown, gcn対象区分.KeyDown, gcn学校コード.KeyDown, gcn献立連番FR.KeyDown, gcn献立連番TO.KeyDown

        Try
            If (e.KeyCode = Keys.Enter) Then '設定キーは第2引数で渡されるので、エンターキーを判別。
                ' Enter時の動作
                e.Handled = True '必要

                ' Exit Sub inside this Try still runs the Finally, so text selection is refreshed
                ' whether or not a check fails and keeps focus in place.
                Try
                    'スルーさせないコントロールを最初にまとめる。

                    '期間(年、月、日FR、日TO)
                    If sender Is gcn期間年 Then
                        ' Each block tests sender rather than the focused control, so after focus
                        ' moves on, the later blocks do not match and only one step runs per
                        ' Enter.
                        If Fnc_CHK_期間(チェック区分.期間年チェック) <> RT_OK Then
                            Exit Sub
                        End If
                        gcn期間月.Focus()
                    End If

                    If sender Is gcn期間月 Then
                        If Fnc_CHK_期間(チェック区分.期間月チェック) <> RT_OK Then
                            Exit Sub
                        End If
                        gcn期間日FR.Focus()
                    End If

                    If sender Is gcn期間日FR Then
                        If Fnc_CHK_期間(チェック区分.個別チェックFR) <> RT_OK Then
                            Exit Sub
                        End If
                        gcn期間日TO.Focus()
                    End If

                    If sender Is gcn期間日TO Then
                        ' The TO check also rejects a TO day earlier than the FR day, for example
                        ' FR 20 and TO 10.
                        If Fnc_CHK_期間(チェック区分.個別チェックTO) <> RT_OK Then
                            Exit Sub
                        End If
                        ' Routes to the one target field the order type shows: center-wide has no
                        ' target and goes straight to the meal type.
                        Select Case Pint発注区分
                            Case 発注区分.センター一括
                                gcn食事区分FR.Focus()
                            Case 発注区分.学校別
                                gcn学校コード.Focus()
                            Case 発注区分.対象別, 発注区分.乳児児童生徒成人別, 発注区分.グループ
                                gcn対象区分.Focus()
                        End Select
                    End If

                    '学校コード
                    If sender Is gcn学校コード Then
                        ' A 0 code opens the school search instead of a check; focus is then put
                        ' back on the school code, so the chosen code is confirmed with another
                        ' Enter.
                        If gcn学校コード.Value = 0 Then
                            Sub_ACT_検索()
                            gcn学校コード.Focus()
                            Exit Sub
                        End If

                        ' On success the check also fills in the school name; on failure the check
                        ' has already set focus, so the handler only leaves.
                        If Fnc_CHK_学校コード(チェック区分.個別チェックFR) <> RT_OK Then
                            Exit Sub
                        End If

                        gcn食事区分FR.Focus()
                    End If

                    '対象区分
                    If sender Is gcn対象区分 Then
                        ' The same field holds either a group code, checked against the master, or
                        ' a target code from 1 to 4, depending on the order type.
                        If Pint発注区分 = 発注区分.グループ Then
                            If Fnc_CHK_グループ区分(チェック区分.個別チェックFR) <> RT_OK Then
                                Exit Sub
                            End If
                        Else
                            If Fnc_CHK_対象区分(チェック区分.個別チェックFR) <> RT_OK Then
                                Exit Sub
                            End If
                        End If
                        gcn食事区分FR.Focus()
                    End If

                    '食事区分
                    If sender Is gcn食事区分FR Then
                        ' The per-field meal checks never fail; they only put 2 into an empty
                        ' field before focus moves on.
                        If Fnc_CHK_食事区分(チェック区分.個別チェックFR) <> RT_OK Then
                            Exit Sub
                        End If
                        gcn食事区分TO.Focus()
                    End If

                    If sender Is gcn食事区分TO Then
                        If Fnc_CHK_食事区分(チェック区分.個別チェックTO) <> RT_OK Then
                            Exit Sub
                        End If
                        gcn献立連番FR.Focus()
                    End If

                    '献立連番
                    If sender Is gcn献立連番FR Then
                        ' The FR serial has no per-field check; FR greater than TO is caught only
                        ' by the full check.
                        gcn献立連番TO.Focus()
                    End If

                    If sender Is gcn献立連番TO Then
                        ' The first Enter on an empty TO field sets it to 99; see Fnc_CHK_献立連番.
                        If Fnc_CHK_献立連番(チェック区分.個別チェックTO) <> RT_OK Then
                            Exit Sub
                        End If

                        ' After the serial range, Enter moves on to the two checkboxes, which
                        ' continue the chain in Body_Controls_KeyPress.
                        chk食品名略称フラグ.Focus()
                    End If

                Finally
                    ' Selects the text of whichever control now has focus, so typing replaces the
                    ' old value.
                    ControlSettings.SelectText(Me)
                End Try
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 本体：共通 KeyPress処理
    ''' </summary>
    Private Sub Body_Controls_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chk仕入先印字フラグ.KeyPress, chk食品名略称フラグ.KeyPress
        ' Checkboxes raise KeyPress with a carriage return for Enter; handling it here carries the
        ' Enter chain from the abbreviation flag to the supplier flag and then to the Excel
        ' button.
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            Try
                ' The sender checks run in order, but after the first one moves focus the sender
                ' is still the same checkbox, so the second test does not match on the same key.
                If sender Is chk食品名略称フラグ Then
                    chk仕入先印字フラグ.Focus()
                End If
                If sender Is chk仕入先印字フラグ Then
                    gcbExcel.Focus()
                End If
            Catch ex As Exception
            End Try

        End If
    End Sub
#End Region

#Region "処理制御"
    ''' <summary>
    ''' 終了処理
    ''' </summary>
    Private Sub Sub_Dispose()
        '共通解放
    End Sub

    ''' <summary>
    ''' ボタンの処理中状態を操作します。
    ''' </summary>
    ''' <param name="enmMode">ボタンの処理中状態を表す<see cref="ProcessMode"/></param>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        ' Begin acts as a reentrancy guard: the first caller switches the state to On and gets Off
        ' back, and any caller while it is On gets On back and must not proceed.
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then
                Return ProcessState.On
            End If
            _ProcessState = ProcessState.On
            ' Turns on key preview for the form, sets a wait cursor and repaints at once, so the
            ' busy state shows before the work blocks the UI thread.
            Me.KeyPreview = True
            Me.Cursor = Cursors.WaitCursor
            Me.Refresh()
        ElseIf enmMode = ProcessMode.End Then
            ' Pending messages are processed before KeyPreview goes off and the state returns to
            ' Off.
            Me.Cursor = Cursors.Default
            Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If
        ' Off is returned for an accepted Begin and for every End, so callers test only for On.
        Return ProcessState.Off
    End Function
#End Region

#Region "ACT処理"
    ''' <summary>
    ''' 各種コード検索
    ''' </summary>
    Private Sub Sub_ACT_検索()
        ' Stays Search_Esc unless a search runs and is confirmed, so an Esc or no matching control
        ' leaves the fields unchanged.
        Dim enmResult As Returns_Search = Returns_Search.Search_Esc

        ' The list is chosen by the focused control, not by the sender of the event that started
        ' the search.
        If (Me.ActiveControl Is gcn学校コード) Then
            Using objFDSCHOOLHD As New FDSCHOOLHD
                Using CustomObj As New Search
                    enmResult = CustomObj.search学校一覧(objFDSCHOOLHD)
                End Using
                If enmResult = Returns_Search.Search_OK Then
                    gcn学校コード.Value = CDec(objFDSCHOOLHD.SCHCODE)
                    gcr学校名.Text = objFDSCHOOLHD.SCHSCHNM
                    gcn食事区分FR.Focus()
                End If
            End Using
        ElseIf (Me.ActiveControl Is gcn対象区分) Then
            Using objFDHOUKOK As New FDHOUKOK
                Using CustomObj As New Search
                    ' Both this search and the master lookup in Fnc_CHK_グループ区分 pass 42; keep them
                    ' the same so that a picked code passes the check.
                    enmResult = CustomObj.search報告書区分一覧(42, objFDHOUKOK)
                End Using
                If enmResult = Returns_Search.Search_OK Then
                    gcn対象区分.Value = CDec(objFDHOUKOK.HOUCODE)
                    gcr対象名.Text = objFDHOUKOK.HOUNAME
                    gcn食事区分FR.Focus()
                End If
            End Using
        End If
        ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' EXCEL出力の処理
    ''' </summary>
    Private Sub Sub_ACT_EXCEL出力()
        ' Nothing is fetched unless every field passes the full check; a failing check has already
        ' set focus and guide text.
        If Fnc_CHK_Body() = RT_OK Then
            Try
                Me.gcf操作案内1.Text = OpeGuide.MSG_013            '機能キーガイドにメッセージ設定
                Me.gcf操作案内2.Text = String.Empty            '機能キーガイドにメッセージ設定

                ' The table is disposed when the block ends, after the export has used it.
                Using dttData As New DataTable
                    Dim enmResult As Returns = Fnc_DB_Get対象別献立指示書(dttData)
                    Select Case enmResult
                        Case Returns.RT_OK
                            '初期処理
                            Using objCKSM231C_EC0 As New CKSM231C_EC0
                                ' The target code follows the same rule as @i発注対象コード in
                                ' Sub_DB_SetParam, so the export is labelled with the code that
                                ' was queried.
                                objCKSM231C_EC0.発注対象区分 = Pint発注区分
                                Select Case Pint発注区分
                                    Case 発注区分.センター一括
                                        objCKSM231C_EC0.発注対象コード = 0
                                    Case 発注区分.学校別
                                        objCKSM231C_EC0.発注対象コード = ObjToInt(gcn学校コード.Value)
                                    Case Else
                                        objCKSM231C_EC0.発注対象コード = ObjToInt(gcn対象区分.Value)
                                End Select
                                ' Export gets the rows from the stored procedure unchanged; this
                                ' screen does no filtering or sorting of its own.
                                Dim enmExportResult As Returns = objCKSM231C_EC0.Export(dttData)
                                If enmExportResult <> Returns.RT_OK Then
                                    ' A failed export only leaves the Select; the Using block
                                    ' still disposes the exporter, and this screen shows no
                                    ' message for the failure.
                                    Exit Select
                                End If
                            End Using

                        ' No rows matched, which is shown as an information message rather than an
                        ' error.
                        Case Returns.RT_NODATA
                            MessageID = ID.G01_MSG_EXCEL
                            MessageItem2 = Common.ProgramName
                            MessageDsp()

                        ' Any other result from the fetch is reported with the fixed Excel error
                        ' text.
                        Case Else
                            'チェックの場合、ここに来ることはありません
                            MessageID = ID.G01_MSG_EXCEL_Err
                            MessageItem1 = "Ｅｘｃｅｌファイルの保存終了時にエラーが発生しました。"
                            MessageItem2 = "ExcelClose"
                            MessageDsp()
                    End Select

                End Using


            Finally
                ' Resets the guide lines to the normal input prompt after every run, whatever the
                ' result.
                Me.gcf操作案内1.Text = OpeGuide.MSG_003
                Me.gcf操作案内2.Text = OpeGuide.MSG_004
            End Try
        End If

        ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' 取消ボタン処理
    ''' </summary>
    Private Sub Sub_ACT_取消()
        ' Cancel clears the fields only after confirmation; answering anything but OK keeps the
        ' current input.
        If AskMsg.MessageDsp(AskMsg.種別.取消確認, Common.ProgramName) = DialogResult.OK Then
            Sub_CLR_Body()              '本体項目クリア処理
            Me.gcn期間年.Focus()
            Me.gcf操作案内1.Text = OpeGuide.MSG_003
            Me.gcf操作案内2.Text = OpeGuide.MSG_004
            Pbln献立連番TO状態 = False
        End If
        ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    Private Sub Sub_ACT_終了()
        Me.Close()
    End Sub
#End Region

#Region "本体エリア処理"
    ''' <summary>
    ''' 本体チェック処理
    ''' </summary>
    ''' <returns>Function チェックの成否　RT_OK : 0 , RT_NG : -1</returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_Body() As Returns
        ''期間
        If Fnc_CHK_期間(チェック区分.トータルチェック) <> RT_OK Then
            Return RT_NG
        End If

        ' Only the target field for the current order type is checked; center-wide has no target,
        ' so it goes straight to the meal check.
        Select Case Pint発注区分
            Case 発注区分.学校別
                If Fnc_CHK_学校コード(チェック区分.トータルチェック) <> RT_OK Then
                    Return RT_NG
                End If
            Case 発注区分.対象別,
                 発注区分.乳児児童生徒成人別

                If Fnc_CHK_対象区分(チェック区分.トータルチェック) <> RT_OK Then
                    Return RT_NG
                End If
            Case 発注区分.グループ
                If Fnc_CHK_グループ区分(チェック区分.トータルチェック) <> RT_OK Then
                    Return RT_NG
                End If
        End Select

        ''食事区分
        If Fnc_CHK_食事区分(チェック区分.トータルチェック) <> RT_OK Then
            Return RT_NG
        End If
        ''献立連番
        If Fnc_CHK_献立連番(チェック区分.トータルチェック) <> RT_OK Then
            Return RT_NG
        End If

        Return RT_OK

    End Function

    ''' <summary>
    ''' 期間のチェック（toは省略不可）
    ''' </summary>
    ''' <param name="チェック区分">チェック区分を指定。</param>
    ''' <returns>Function チェックの成否　RT_OK : 0 , RT_NG : -1</returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_期間(ByVal チェック区分 As チェック区分) As Returns
        ' Year and month are shared by both dates, so comparing the FR and TO days is the same as
        ' comparing the two dates.
        Dim 期間年 As Integer = ObjToInt(Me.gcn期間年.Value)
        Dim 期間月 As Integer = ObjToInt(Me.gcn期間月.Value)
        Dim 期間日FR As Integer = ObjToInt(Me.gcn期間日FR.Value)
        Dim 期間日TO As Integer = ObjToInt(Me.gcn期間日TO.Value)
        Dim FR日付 As DateTime
        Dim TO日付 As DateTime

        ' The full check builds both dates and checks their order; on failure focus returns to the
        ' year field so the whole period is entered again.
        If チェック区分 = チェック区分.トータルチェック Then
            If V8IntTryToDate(期間年, 期間月, 期間日FR, FR日付) <> RT_OK Then
                Me.gcn期間年.Focus()
                gcf操作案内1.Text = OpeGuide.MSG_017
                Me.gcf操作案内2.Text = OpeGuide.MSG_004            '機能キーガイドにメッセージ設定
                Return RT_NG
            End If

            If V8IntTryToDate(期間年, 期間月, 期間日TO, TO日付) <> RT_OK Then
                Me.gcn期間年.Focus()
                gcf操作案内1.Text = OpeGuide.MSG_017
                Me.gcf操作案内2.Text = OpeGuide.MSG_004            '機能キーガイドにメッセージ設定
                Return RT_NG
            End If

            ' For example, year 2024, month 5, FR 20 and TO 10 build two valid dates but fail here
            ' with MSG_010.
            If 期間日FR > 期間日TO Then
                Me.gcn期間年.Focus()
                Me.gcf操作案内1.Text = OpeGuide.MSG_010            '機能キーガイドにメッセージ設定
                Me.gcf操作案内2.Text = OpeGuide.MSG_004            '機能キーガイドにメッセージ設定
                Return RT_NG
            End If

        ElseIf チェック区分 = チェック区分.期間年チェック Then
            ' The year and month steps only reject 0; a month such as 13 is left for the date
            ' build in the later checks.
            If 期間年 = 0 Then
                Me.gcn期間年.Focus()
                Return RT_NG
            End If
        ElseIf チェック区分 = チェック区分.期間月チェック Then
            If 期間月 = 0 Then
                Me.gcn期間月.Focus()
                Return RT_NG
            End If
        ElseIf チェック区分 = チェック区分.個別チェックFR Then
            ' A day that V8IntTryToDate does not accept for the entered year and month keeps focus
            ' on that day field.
            If V8IntTryToDate(期間年, 期間月, 期間日FR, FR日付) <> RT_OK Then
                Me.gcn期間日FR.Focus()
                Return RT_NG
            End If

        ElseIf チェック区分 = チェック区分.個別チェックTO Then
            If V8IntTryToDate(期間年, 期間月, 期間日TO, TO日付) <> RT_OK Then
                Me.gcn期間日TO.Focus()
                Return RT_NG
            End If
            If (期間日FR > 期間日TO) Then
                Me.gcn期間日TO.Focus()
                Return RT_NG
            End If

        End If

        Return RT_OK

    End Function

    ''' <summary>
    ''' 学校コードのチェック
    ''' </summary>
    ''' <param name="チェック区分">チェック区分を指定。</param>
    ''' <returns>Function チェックの成否　RT_OK : 0 , RT_NG : -1</returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_学校コード(ByVal チェック区分 As チェック区分) As Returns
        ' Clears the displayed name first, so a code that fails never leaves the name of an
        ' earlier school on screen.
        Dim int学校コード As Integer = ObjToInt(Me.gcn学校コード.Value)
        Me.gcr学校名.Text = String.Empty
        ' A 0 code is treated as missing; messages are written only for the full check, and the
        ' per-field check just keeps focus.
        If int学校コード = 0 Then
            Me.gcn学校コード.Focus()
            If チェック区分 = チェック区分.トータルチェック Then
                gcf操作案内1.Text = OpeGuide.MSG_014
                Me.gcf操作案内2.Text = OpeGuide.MSG_004
            End If
            Return RT_NG
        End If
        ' The code counts as valid only when the school master returns a record, and the name
        ' shown comes from that record.
        Using objMaster As New Master
            Using objFDSCHOOLHD As New FDSCHOOLHD
                If objMaster.GetFDSCHOOLHD(int学校コード, objFDSCHOOLHD) <> RT_OK Then
                    Me.gcn学校コード.Focus()
                    If チェック区分 = チェック区分.トータルチェック Then
                        gcf操作案内1.Text = OpeGuide.MSG_014
                        Me.gcf操作案内2.Text = OpeGuide.MSG_004
                    End If

                    Return RT_NG
                End If
                Me.gcr学校名.Text = objFDSCHOOLHD.SCHSCHNM
            End Using
        End Using

        Return RT_OK

    End Function
    ''' <summary>
    ''' 対象区分のチェック
    ''' </summary>
    ''' <param name="チェック区分">チェック区分を指定。</param>
    ''' <returns>Function チェックの成否　RT_OK : 0 , RT_NG : -1</returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_対象区分(ByVal チェック区分 As チェック区分) As Returns
        Dim int対象区分 As Integer = ObjToInt(Me.gcn対象区分.Value)
        Me.gcr対象名.Text = String.Empty
        ' When the order type is by target and the parameter's target setting is 1, code 1 is
        ' rejected with MSG_018; with MaxValue 3 set by Sub_SET_DSPBody for this case, the codes
        ' left are 2 and 3.
        If Pint発注区分 = 発注区分.対象別 And PobjWKFDPARAF.対象区分 = 1 Then
            If int対象区分 = 1 Then
                Me.gcn対象区分.Focus()
                If チェック区分 = チェック区分.トータルチェック Then
                    gcf操作案内1.Text = OpeGuide.MSG_018
                    Me.gcf操作案内2.Text = OpeGuide.MSG_004
                End If
                Return RT_NG
            End If
        End If
        ' Codes 1 to 4 are shown with the labels from the parameter record, and any other value,
        ' including 0, fails with MSG_015.
        Select Case int対象区分
            Case 1
                Me.gcr対象名.Text = PobjWKFDPARAF.対象1
            Case 2
                Me.gcr対象名.Text = PobjWKFDPARAF.対象2
            Case 3
                Me.gcr対象名.Text = PobjWKFDPARAF.対象3
            Case 4
                Me.gcr対象名.Text = PobjWKFDPARAF.対象4
            Case Else
                Me.gcn対象区分.Focus()
                If チェック区分 = チェック区分.トータルチェック Then
                    gcf操作案内1.Text = OpeGuide.MSG_015
                    Me.gcf操作案内2.Text = OpeGuide.MSG_004
                End If
                Return RT_NG
        End Select

        Return RT_OK

    End Function
    ''' <summary>
    ''' グループ区分のチェック
    ''' </summary>
    ''' <param name="チェック区分">チェック区分を指定。</param>
    ''' <returns>Function チェックの成否　RT_OK : 0 , RT_NG : -1</returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_グループ区分(ByVal チェック区分 As チェック区分) As Returns
        Dim int対象区分 As Integer = ObjToInt(Me.gcn対象区分.Value)
        Me.gcr対象名.Text = String.Empty
        ' 0 means no group was entered; otherwise the group has to exist in the report master
        ' under 42, and its name is shown.
        If int対象区分 = 0 Then
            Me.gcn対象区分.Focus()
            If チェック区分 = チェック区分.トータルチェック Then
                gcf操作案内1.Text = OpeGuide.MSG_016
                Me.gcf操作案内2.Text = OpeGuide.MSG_004
            End If
            Return RT_NG
        End If
        Using objMaster As New Master
            Using objFDHOUKOK As New FDHOUKOK
                If objMaster.GetFDHOUKOK(42, int対象区分, objFDHOUKOK) <> RT_OK Then
                    Me.gcn対象区分.Focus()
                    If チェック区分 = チェック区分.トータルチェック Then
                        gcf操作案内1.Text = OpeGuide.MSG_016
                        Me.gcf操作案内2.Text = OpeGuide.MSG_004
                    End If
                    Return RT_NG
                End If
                Me.gcr対象名.Text = objFDHOUKOK.HOUNAME
            End Using
        End Using

        Return RT_OK

    End Function
    ''' <summary>
    ''' 食事区分のチェック
    ''' </summary>
    ''' <param name="チェック区分">チェック区分を指定。</param>
    ''' <returns>Function チェックの成否　RT_OK : 0 , RT_NG : -1</returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_食事区分(ByVal チェック区分 As チェック区分) As Returns
        ' Empty fields come back as 0 here; the full check treats 0 as missing.
        Dim int食事区分FR As Integer = ObjToInt(Me.gcn食事区分FR.Value)
        Dim int食事区分TO As Integer = ObjToInt(Me.gcn食事区分TO.Value)

        If チェック区分 = チェック区分.トータルチェック Then
            ' For example, FR 3 and TO 1, or either field still 0, fail the full check with
            ' MSG_011, while FR 2 and TO 2 pass.
            If (int食事区分FR > int食事区分TO Or int食事区分FR = 0 Or int食事区分TO = 0) Then
                Me.gcn食事区分FR.Focus()
                Me.gcf操作案内1.Text = OpeGuide.MSG_011            '機能キーガイドにメッセージ設定
                Me.gcf操作案内2.Text = OpeGuide.MSG_004            '機能キーガイドにメッセージ設定
                Return RT_NG
            End If

        ElseIf チェック区分 = チェック区分.個別チェックFR Then
            ' The per-field check fills in 2, the same default Sub_CLR_Body uses, and always
            ' returns RT_OK.
            If (int食事区分FR = 0) Then
                Me.gcn食事区分FR.Value = 2
            End If

        ElseIf チェック区分 = チェック区分.個別チェックTO Then
            If (int食事区分TO = 0) Then
                Me.gcn食事区分TO.Value = 2
            End If
        End If

        Return RT_OK

    End Function

    ''' <summary>
    ''' 献立連番のチェック
    ''' </summary>
    ''' <param name="チェック区分">チェック区分を指定。</param>
    ''' <returns>Function チェックの成否　RT_OK : 0 , RT_NG : -1</returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_献立連番(ByVal チェック区分 As チェック区分) As Returns
        Dim int献立連番FR As Integer = ObjToInt(Me.gcn献立連番FR.Value)
        Dim int献立連番TO As Integer = ObjToInt(Me.gcn献立連番TO.Value)

        If チェック区分 = チェック区分.トータルチェック Then
            ' Only the order is checked, so FR 0 and TO 0 pass, while FR 5 and TO 0 fail with
            ' MSG_012.
            If (int献立連番FR > int献立連番TO) Then
                Me.gcn献立連番FR.Focus()
                Me.gcf操作案内1.Text = OpeGuide.MSG_012            '機能キーガイドにメッセージ設定
                Me.gcf操作案内2.Text = OpeGuide.MSG_004            '機能キーガイドにメッセージ設定
                Return RT_NG
            End If

        ElseIf チェック区分 = チェック区分.個別チェックTO Then
            ' 99 is filled in only while Pbln献立連番TO状態 is False, so after one auto-fill a 0 that
            ' the user types stays 0 until the screen is cleared.
            If (gcn献立連番TO.Value = 0 And Pbln献立連番TO状態 = False) Then
                Me.gcn献立連番TO.Value = 99
                Pbln献立連番TO状態 = True
            End If
        End If

        Return RT_OK

    End Function
#End Region

#Region "DB処理"
    ''' <summary>
    ''' データ取得
    ''' </summary>
    ''' <returns>Function : 0:Success 1:No-Data 0以外:Err</returns>
    Private Function Fnc_DB_Get対象別献立指示書(ByRef dttData As DataTable) As Returns
        ' Opens the connection and the parameter set for this one call; both are released when the
        ' Using blocks end.
        Using Db As New DataAccess(DataAccess.DBConnection.DB_BRMASTER)
            Using objParam As New DataParam_SQLServer

                Sub_DB_SetParam(objParam)

                ' RT_OK falls through to the final return; RT_NODATA and every other result return
                ' at once, as RT_NODATA or RT_NG.
                Select Case Db.SP_GetData("CKSM231CS000Get対象別献立指示書", objParam, dttData)
                    Case Returns.RT_OK
                    Case Returns.RT_NODATA
                        '該当データなし
                        Return Returns.RT_NODATA
                    Case Else
                        Return Returns.RT_NG
                End Select

            End Using
        End Using

        ' Reached only when the stored procedure returned RT_OK.
        Return RT_OK
    End Function

    ''' <summary>
    ''' データ取得のパラメタセット 
    ''' </summary>
    ''' <param name="objParam">databaseにセットするパラメタを渡す。</param>
    Private Sub Sub_DB_SetParam(ByRef objParam As DataParam_SQLServer)
        '----------------------------------------------------------------------
        '変換
        '----------------------------------------------------------------------
        Dim 作成期間年 As Integer = ObjToInt(Me.gcn期間年.Value)
        Dim 作成期間月 As Integer = ObjToInt(Me.gcn期間月.Value)
        Dim FR日付 As Date
        Dim TO日付 As Date

        ' A date that cannot be built is sent as CdtmErr_日付, so the parameter list always keeps
        ' the same shape; Fnc_CHK_Body normally rejects such input first.
        If V8IntTryToDate(作成期間年, 作成期間月, ObjToInt(Me.gcn期間日FR.Value), FR日付) <> RT_OK Then
            FR日付 = CdtmErr_日付
        End If
        If V8IntTryToDate(作成期間年, 作成期間月, ObjToInt(Me.gcn期間日TO.Value), TO日付) <> RT_OK Then
            TO日付 = CdtmErr_日付
        End If

        ' Center-wide sends 0, by-school sends the school code, and every other order type sends
        ' the target or group code from gcn対象区分.
        Dim int発注対象コード As Integer
        Select Case Pint発注区分
            Case 発注区分.センター一括
                int発注対象コード = 0
            Case 発注区分.学校別
                int発注対象コード = ObjToInt(gcn学校コード.Value)
            Case Else
                int発注対象コード = ObjToInt(gcn対象区分.Value)
        End Select

        ' Each checkbox is sent as 0 or 1.
        Dim int食品名略称 As Integer = 0
        If chk食品名略称フラグ.Checked = True Then
            int食品名略称 = 1
        End If

        Dim int仕入先印字 As Integer = 0
        If chk仕入先印字フラグ.Checked = True Then
            int仕入先印字 = 1
        End If

        ' Items are cleared first, so the parameter set holds only these nine inputs even if it
        ' was filled before.
        objParam.Item.Clear()
        ' The dates are built from the same year and month with different days, so the range
        ' always lies within one month.
        objParam.Add_In("@i期間FR", FR日付)
        objParam.Add_In("@i期間TO", TO日付)
        objParam.Add_In("@i発注対象コード", int発注対象コード)
        objParam.Add_In("@i食事区分FR", ObjToInt(gcn食事区分FR.Value))
        objParam.Add_In("@i食事区分TO", ObjToInt(gcn食事区分TO.Value))
        ' The menu serial range is sent under the @i献立区分 names.
        objParam.Add_In("@i献立区分FR", ObjToInt(gcn献立連番FR.Value))
        objParam.Add_In("@i献立区分TO", ObjToInt(gcn献立連番TO.Value))
        objParam.Add_In("@i食品略称", int食品名略称)
        objParam.Add_In("@i仕入先印字", int仕入先印字)

    End Sub
#End Region

#Region "表示処理関連"
    ''' <summary>
    ''' 本体エリア：Sub_SET_DSPBody
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_SET_DSPBody()

        ' Shows only the target field the order type uses; the caption control gcc対象区分 is reused
        ' with the text "学校コード", "グループ" or "対象区分".
        Select Case Pint発注区分
            Case 発注区分.センター一括
                ' Center-wide hides the caption and both target inputs, which matches the Enter
                ' routing that skips straight to the meal type.
                Me.gcc対象区分.Visible = False
                Me.gcn対象区分.Visible = False
                Me.gcr対象名.Visible = False
                Me.gcn学校コード.Visible = False
                Me.gcr学校名.Visible = False
            Case 発注区分.学校別
                Me.gcc対象区分.Visible = True
                Me.gcn対象区分.Visible = False
                Me.gcr対象名.Visible = False
                Me.gcn学校コード.Visible = True
                Me.gcr学校名.Visible = True
                Me.gcc対象区分.Text = "学校コード"
            Case 発注区分.対象別,
                 発注区分.乳児児童生徒成人別,
                 発注区分.グループ
                Me.gcc対象区分.Visible = True
                Me.gcn対象区分.Visible = True
                Me.gcr対象名.Visible = True
                Me.gcn学校コード.Visible = False
                Me.gcr学校名.Visible = False
                If Pint発注区分 = 発注区分.グループ Then
                    Me.gcc対象区分.Text = "グループ"
                Else
                    Me.gcc対象区分.Text = "対象区分"
                End If

                Select Case Pint発注区分
                    Case 発注区分.対象別
                        ' By-target mode limits the code to 4 when the parameter's target setting
                        ' is 0, to 3 when it is 1, and to 9 for any other value; the
                        ' infant-child-student-adult mode always uses 3.
                        If PobjWKFDPARAF.対象区分 = 0 Then
                            Me.gcn対象区分.MaxValue = 区分MaxValue.対象別
                        ElseIf PobjWKFDPARAF.対象区分 = 1 Then
                            Me.gcn対象区分.MaxValue = 区分MaxValue.幼児児童生徒別
                        Else
                            Me.gcn対象区分.MaxValue = 区分MaxValue.最大値
                        End If

                    Case 発注区分.乳児児童生徒成人別
                        Me.gcn対象区分.MaxValue = 区分MaxValue.幼児児童生徒別

                    Case Else
                        Me.gcn対象区分.MaxValue = 区分MaxValue.最大値

                End Select

        End Select
    End Sub

    ''' <summary>
    ''' 本体エリアクリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Body()
        ' Resets all inputs to their defaults; it depends on Fnc_INI_Program having already filled
        ' PobjWKFDPARAF and the two period dates.
        Me.gcf処理内容1.Text = OpeGuide.MSG_001
        Me.gcf処理内容2.Text = OpeGuide.MSG_002

        ' The default period is the parameter's year and month, with the days set to the Day of
        ' the first and last dates worked out at startup.
        Me.gcn期間年.Value = PobjWKFDPARAF.翌年_年
        Me.gcn期間月.Value = PobjWKFDPARAF.翌年_月
        Me.gcn期間日FR.Value = Pdtm作成期間From.Day
        Me.gcn期間日TO.Value = Pdtm作成期間To.Day

        Me.gcn対象区分.Value = 0
        Me.gcr対象名.Text = String.Empty
        Me.gcn学校コード.Value = 0
        Me.gcr学校名.Text = String.Empty

        ' Meal type defaults to 2 to 2, and menu serial to 0 to 99, which covers every serial the
        ' fields accept.
        Me.gcn食事区分FR.Value = 2
        Me.gcn食事区分TO.Value = 2

        ' The TO field already holds 99 here, and the flag reset below lets the auto-fill in
        ' Fnc_CHK_献立連番 happen again if the user empties it.
        Me.gcn献立連番FR.Value = 0
        Me.gcn献立連番TO.Value = 99

        chk食品名略称フラグ.Checked = False
        chk仕入先印字フラグ.Checked = False

        Me.gcf操作案内1.Text = OpeGuide.MSG_003            '機能キーガイドにメッセージ設定
        Me.gcf操作案内2.Text = OpeGuide.MSG_004            '機能キーガイドにメッセージ設定
        Pbln献立連番TO状態 = False

    End Sub

    ''' <summary>
    ''' Resets the parameter snapshot and the order type, so a failed parameter read leaves zeros
    ''' and empty labels, with order type 0, which is center-wide.
    ''' </summary>
    Private Sub Sub_CLR_WKFDPARAF()

        PobjWKFDPARAF.センター名 = String.Empty
        PobjWKFDPARAF.翌年_年 = 0
        PobjWKFDPARAF.翌年_月 = 0
        PobjWKFDPARAF.発注区分 = 0
        PobjWKFDPARAF.対象区分 = 0
        PobjWKFDPARAF.グループ区分 = 0
        PobjWKFDPARAF.対象1 = String.Empty
        PobjWKFDPARAF.対象2 = String.Empty
        PobjWKFDPARAF.対象3 = String.Empty
        PobjWKFDPARAF.対象4 = String.Empty

        Pint発注区分 = 0
    End Sub
#End Region

#Region "共通処理"
    ''' <summary>
    ''' program初期処理
    ''' </summary>
    ''' <returns>Returns
    ''' 0(RT_OK)     :   全体スルーOK
    ''' 0以外       :   全体エラー</returns>
    ''' <remarks></remarks>
    Private Function Fnc_INI_Program() As Returns
        ' Cleared first so that values from an earlier read never mix with a read that fails.
        Sub_CLR_WKFDPARAF()

        Using objCustomFDPARAF As New ItsEntity.FDPARAF
            Using objCustomMaster As New ItsCustom.Master
                'パラメータF処理
                If objCustomMaster.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.全データ, objCustomFDPARAF) = RT_OK Then
                    ' Copied only when GetFDPARAF returns RT_OK; otherwise the cleared values from
                    ' Sub_CLR_WKFDPARAF stay in place.
                    PobjWKFDPARAF.センター名 = objCustomFDPARAF.PARCNAME                       'パラメータＦ
                    PobjWKFDPARAF.翌年_年 = objCustomFDPARAF.PARYY2                    'パラメータＦ
                    PobjWKFDPARAF.翌年_月 = objCustomFDPARAF.PARMM2                    'パラメータＦ
                    PobjWKFDPARAF.発注区分 = objCustomFDPARAF.PARHACPTN            'パラメータＦ
                    PobjWKFDPARAF.対象区分 = ObjToInt(objCustomFDPARAF.PARTAISYOKBN)            'パラメータＦ
                    PobjWKFDPARAF.グループ区分 = ObjToInt(objCustomFDPARAF.PARCTL)
                    PobjWKFDPARAF.対象1 = objCustomFDPARAF.PARTAISYORYAK1
                    PobjWKFDPARAF.対象2 = objCustomFDPARAF.PARTAISYORYAK2
                    PobjWKFDPARAF.対象3 = objCustomFDPARAF.PARTAISYORYAK3
                    PobjWKFDPARAF.対象4 = objCustomFDPARAF.PARTAISYORYAK4
                End If
            End Using
        End Using

        ' The order type comes from the parameter, but a group flag of 1 overrides it with the
        ' group mode, whatever the stored order type is.
        Pint発注区分 = PobjWKFDPARAF.発注区分
        If PobjWKFDPARAF.グループ区分 = 1 Then
            Pint発注区分 = 発注区分.グループ
        End If

        Dim 期間 As Date
        ' The month is built from the parameter's year and month; if that fails, CdtmErr_日付 is
        ' used so the first and last day can still be worked out.
        If V8IntTryToDate(PobjWKFDPARAF.翌年_年, PobjWKFDPARAF.翌年_月, 期間) <> RT_OK Then
            期間 = CdtmErr_日付
        End If
        ' Only the Day of these dates is used later, as the default FR and TO days.
        Pdtm作成期間From = DateGetFirstOfMonth(期間)
        Pdtm作成期間To = DateGetEndOfMonth(期間)

        ' A failed parameter read does not change this result; the form then starts with the
        ' cleared defaults.
        Return RT_OK
    End Function

#End Region

#Region "Form初期設定"
    ''' <summary>
    ''' ShortCut キーイベントへの登録
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        ' Registers the keys that GcShortcut1_ShortcutKeyDown maps to the Excel, cancel and exit
        ' buttons.
        With GcShortcut1
            .ShortcutKeys.Add(Keys.F3)
            .ShortcutKeys.Add(Keys.F9)
            .ShortcutKeys.Add(Keys.F10)
        End With
    End Sub
    ''' <summary>
    ''' Shortcut KeyDown
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) _
        Handles GcShortcut1.ShortcutKeyDown
        'アクティブなフォームがこのフォームでないときは、抜ける。
        If Not (Me Is ActiveForm) Then Return
        ' Keys are turned into button clicks, so F3 and F9 go through the same busy guard and F10
        ' through the same exit confirmation as the buttons.
        Select Case e.KeyCode
            Case Keys.F3
                gcbExcel.PerformClick()
            Case Keys.F9
                gcb取消.PerformClick()
            Case Keys.F10
                gcb終了.PerformClick()
        End Select
        ' Marked handled for every registered key, but only after the active-form test, so key
        ' presses meant for another form are left alone.
        e.Handled = True
    End Sub
#End Region
End Class
