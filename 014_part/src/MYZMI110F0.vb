' Builds the nutrition management report: the form collects a processing choice, a target period,
' a school-code range, an aggregation method, a centre-school flag and a report date, then runs a
' stored procedure that prepares the report data and writes it to a spreadsheet. Load reads
' control records (FDPARAF and the FDPARA4 health-centre row) and contract details into private
' structures, and Sub_CLR_Body fills the body from them. Enter on each field runs that field's
' Fnc_CHK_ routine and moves focus on. F3 runs Fnc_CHK_Body and then Sub_ACT_実行, which calls
' Fnc_DB_Set栄養管理報告, Fnc_DB_Get_帳票データ and the exporter, in that order. Every button action is
' wrapped in Fnc_ControlPracticable Begin/End, which stops re-entry while a run is in progress.
Imports GrapeCity
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Buttons
Imports GrapeCity.Win.Components
Imports GrapeCity.Win.Containers
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysValope
Imports ItsAppBase.SysMsg
Imports ItsControls
Imports ItsControls.ControlSettings
Imports ItsCustom.AskMsg
Imports ItsAppBase

Partial Public Class MYZMI110F0

    '----------------------------------------------------------------------------------------------
    ' 定数定義
    '----------------------------------------------------------------------------------------------

#Region "定数定義"

    ' タイトル文言
    Private Const CstrTitleText1 As String = "栄養管理報告書 作成"
    ''' <summary>
    ''' Key and sub-key of the FDPARA4 row that SUB_GET_FDPARA4 reads to prefill the body.
    ''' </summary>
    Private Const Cstr保健所提出用Key As String = "01"
    Private Const Cstr保健所提出用SubKey As String = "00"

    ' 範囲指定
    Private Const Cint範囲指定_通常FR As Integer = 0
    ''' <summary>
    ''' Fixed school-code ranges written by Sub_Set_範囲指定. The plain pair covers the whole six-digit
    ''' range. The other pairs cover the code bands used for the primary-school and junior-high
    ''' totals.
    ''' </summary>
    Private Const Cint範囲指定_通常TO As Integer = 999999
    Private Const Cint範囲指定_小学校合計FR As Integer = 100000
    Private Const Cint範囲指定_小学校合計TO As Integer = 199999
    Private Const Cint範囲指定_中学校合計FR As Integer = 200000
    Private Const Cint範囲指定_中学校合計TO As Integer = 299999

    ' エラー定義
    ' チェックルーチンでシステムルーチン以外を返す場合、
    ' エラー場所を格納するTagの値
    Private Const CintTagErr_数値コード As Integer = -1
    ''' <summary>
    ''' Sentinel meaning "no date". It is stored when a control date cannot be parsed or a form date
    ''' is invalid, and Sub_CLR_Body compares against it to decide whether to prefill.
    ''' </summary>
    Private Const CdtmErr_日付 As Date = #1/1/1900#

    ' 操作案内メッセージ定数定義（プロジェクト全体表示文字列はここで定義）
    Private Class OpeGuide
        ''' <summary>
        ''' MSG_001 to MSG_003 go to the first guidance line and MSG_020/MSG_021 to the second.
        ''' Body_Controls_Enter and the reset paths choose between them.
        ''' </summary>
        Public Const MSG_001 As String = "出力範囲を入力"
        Public Const MSG_002 As String = "出力確認項目を変更してください。"
        Public Const MSG_003 As String = "入力項目を確認してください。"

        Public Const MSG_020 As String = "終了→Ｆ１０"
        Public Const MSG_021 As String = "ＯＫ→Ｆ３    取消→Ｆ９"

        ''' <summary>
        ''' Error guidance written to the first guidance line by the matching Fnc_CHK_ routine, and
        ''' only when that routine is called with blnDspMessage = True.
        ''' </summary>
        Public Const MSG_030 As String = "処理選択指定エラー             再入力"
        Public Const MSG_031 As String = "対象年月指定エラー             再入力"
        Public Const MSG_032 As String = "集計方法指定エラー             再入力"
        Public Const MSG_033 As String = "センター学校指定エラー         再入力"
        Public Const MSG_034 As String = "報告日付指定エラー             再入力"
        Public Const MSG_035 As String = "範囲指定エラー                 再入力"

        Public Const MSG_040 As String = "処理中..."

    End Class


#End Region

    '----------------------------------------------------------------------------------------------
    ' メンバー定義
    '----------------------------------------------------------------------------------------------

#Region "メンバー定義"

    ''' <summary>
    ''' Control that gets focus after load, after a run, after a cancel and when closing is refused.
    ''' Form_Load sets it to the processing-choice field.
    ''' </summary>
    Private PobjTopControl As System.Windows.Forms.Control  ' スタートコントロール
    ''' <summary>
    ''' Year/month values read from FDPARAF at load. Only PARYY1 is used afterwards, as the
    ''' reference year in Fnc_CHK_対象年.
    ''' </summary>
    Private PobjWKFDPARAF As New WKFDPARAF                  ' 対象年月WORK
    ''' <summary>
    ''' Health-centre defaults read from FDPARA4. Each field falls back to 0 or CdtmErr_日付 when the
    ''' row or a value can't be read, and Sub_CLR_Body skips the matching prefill in that case.
    ''' </summary>
    Private PobjWKFDPARAF4 As New WKFDPARAF4                ' 保健所提出設を取得する構造体
    ''' <summary>
    ''' Contract postcode, address and phone captured once at load and sent with every
    ''' stored-procedure call.
    ''' </summary>
    Private PobjWKWKSYSFILE As New WKSYSFILE                ' 契約情報取得する構造体
    ''' <summary>
    ''' Set only when initialisation fails, so that FormClosing closes without asking for
    ''' confirmation.
    ''' </summary>
    Private FLG_終了確認不要 As Boolean = False             ' 終了イベント発生用フラグ
    ''' <summary>
    ''' Checked by ProcessKeyPreview before it treats F10 as a close request, and reset to False
    ''' after every previewed message.
    ''' </summary>
    Private isF10_Processed As Boolean = False
    ''' <summary>
    ''' Busy flag owned by Fnc_ControlPracticable. It is On from Begin until the last step of End.
    ''' </summary>
    Private _ProcessState As ProcessState

#End Region

    '----------------------------------------------------------------------------------------------
    ' 列挙定義
    '----------------------------------------------------------------------------------------------

#Region "列挙定義"

    ' 処理モード（フォームコントロール制御用）
    Private Enum ProcessMode
        ''' <summary>
        ''' Argument to Fnc_ControlPracticable: Begin locks the form, End unlocks it.
        ''' </summary>
        [End] = 0
        Begin = 1
    End Enum

    ' 処理状態（フォームコントロール制御用）
    Private Enum ProcessState
        ''' <summary>
        ''' Result of Fnc_ControlPracticable. On is returned only when Begin finds a run already in
        ''' progress, and callers then skip their action.
        ''' </summary>
        Off = 0
        [On] = 1
    End Enum


#End Region

    '----------------------------------------------------------------------------------------------
    ' 構造体定義
    '----------------------------------------------------------------------------------------------

#Region "構造体定義"

    ''' <summary>
    ''' Target-period years and months copied from the FDPARAF control record.
    ''' </summary>
    Private Structure WKFDPARAF
        Public PARYY1 As Integer
        Public PARMM1 As Integer
        Public PARYY2 As Integer
        Public PARMM2 As Integer
    End Structure

    ''' <summary>
    ''' Defaults for the processing choice, target year/month, aggregation method and report date,
    ''' after conversion from the FDPARA4 record.
    ''' </summary>
    Private Structure WKFDPARAF4
        Public PARAHDKBN As Integer
        Public PARAHDYYMM As Date
        Public PARAHDSYUKBN As Integer
        Public PARAHOKOKUBI As Date
    End Structure

    ''' <summary>
    ''' Contract details copied from ItsAppBase.SysFile at load.
    ''' </summary>
    Private Structure WKSYSFILE
        Public Address As String  '住所
        Public Tell As String    '電話番号
        Public ZipCode As String        '郵便番号
    End Structure


#End Region

    '----------------------------------------------------------------------------------------------
    ' 列挙体定義
    '----------------------------------------------------------------------------------------------

#Region "列挙体定義"

    ''' <summary>
    ''' Valid processing choices. Enum.IsDefined against this type rejects any value outside 1 to 4,
    ''' both in user input and in the stored default.
    ''' </summary>
    Private Enum 処理選択
        センター合計 = 1
        学校毎出力 = 2
        小学校合計 = 3
        中学校合計 = 4
    End Enum

    ''' <summary>
    ''' Valid aggregation methods, 1 to 3. A blank (0) entry is turned into 1 before the check.
    ''' </summary>
    Private Enum 集計方法
        含まない = 1
        含む = 2
        含み実施日数には含まない = 3
    End Enum

    ''' <summary>
    ''' Centre-school inclusion flag, 1 or 2. A blank (0) entry is turned into 2 before the check.
    ''' </summary>
    Private Enum センター学校
        含まない = 1
        含む = 2
    End Enum

#End Region

#Region "プロパティー "

    ''' <summary>コマンド ライン引数の設定、または取得を行います。</summary>
    Public Property コマンドライン引数() As String()
#End Region

    ' ======================================================================================================================
    ' PG制御
    ' ======================================================================================================================

    Private Function Fnc_INI_Program() As Returns
        ' Reset first, so the structure never keeps values from an earlier read if the lookup
        ' fails.
        PobjWKFDPARAF.PARYY1 = 0
        PobjWKFDPARAF.PARMM1 = 0
        PobjWKFDPARAF.PARYY2 = 0
        PobjWKFDPARAF.PARMM2 = 0

        Using cm As New ItsCustom.Master

            ' 制御情報取得（FDPARAF）
            Using fp As New ItsEntity.FDPARAF

                With cm
                    ' A non-zero return means the FDPARAF record could not be read. NG makes
                    ' Form_Load close the form without a confirmation prompt.
                    If .GetFDPARAF(0, fp) <> 0 Then
                        Return SysConst.Returns.NG
                    Else
                        PobjWKFDPARAF.PARYY1 = fp.PARYY1
                        PobjWKFDPARAF.PARMM1 = fp.PARMM1

                        PobjWKFDPARAF.PARYY2 = fp.PARYY2
                        PobjWKFDPARAF.PARMM2 = fp.PARMM2
                    End If


                End With
            End Using
        End Using

        ' These two loads have no failure result: a missing FDPARA4 row or missing contract data
        ' only leaves the defaults and blanks in place.
        Call SUB_GET_FDPARA4()

        Call SUB_GET_SYSKANRI()

        Return SysConst.Returns.OK
    End Function


    Private Sub SUB_GET_FDPARA4()


        ' Defaults that mean "not set". Sub_CLR_Body tests for them, so they must be in place
        ' before the lookup, which may leave them unchanged.
        PobjWKFDPARAF4.PARAHDKBN = 0
        PobjWKFDPARAF4.PARAHDYYMM = CdtmErr_日付
        PobjWKFDPARAF4.PARAHDSYUKBN = 0
        PobjWKFDPARAF4.PARAHOKOKUBI = CdtmErr_日付



        Using cm As New ItsCustom.Master
            ' 制御情報取得（FDPARAF4）
            Using fp4 As New ItsEntity.FDPARA4

                With cm
                    ' A non-zero return means the row is missing or unreadable, and the defaults
                    ' above are kept. Nothing is reported to the user.
                    If .GetFDPARA4(Cstr保健所提出用Key, Cstr保健所提出用SubKey, fp4) <> 0 Then

                    Else
                        PobjWKFDPARAF4.PARAHDKBN = fp4.PARAHDKBN

                        '西暦から年と月を分ける。
                        Dim Seireki As Date
                        Dim Seireki2 As Date
                        ' PARAHDYYMM is read as year-then-month text: the first four bytes give
                        ' the year and bytes 5 and 6 give the month. Non-numeric text converts
                        ' through ObjToInt, and the date test below then fails.
                        Dim WK_Year As Integer = SysValope.ObjToInt(SysValope.StrLeftB(fp4.PARAHDYYMM, 4))
                        Dim WK_Month As Integer = SysValope.ObjToInt(SysValope.StrMidB(fp4.PARAHDYYMM, 5, 2))

                        ' The month is stored as a date only if year and month form a valid date.
                        ' Otherwise PARAHDYYMM keeps the sentinel, which disables the period and
                        ' report-date prefill.
                        If SysValope.V8IntTryToDate(WK_Year, WK_Month, Seireki) = SysConst.Returns.OK Then
                            PobjWKFDPARAF4.PARAHDYYMM = Seireki
                        End If

                        PobjWKFDPARAF4.PARAHDSYUKBN = fp4.PARAHDSYUKBN
                        ' The report date follows the same rule: an unparsable value leaves the
                        ' sentinel in place.
                        If SysValope.ObjTryToDate(fp4.PARAHOKOKUBI, Seireki2) = SysConst.Returns.OK Then
                            PobjWKFDPARAF4.PARAHOKOKUBI = Seireki2
                        End If



                    End If


                End With
            End Using
        End Using

    End Sub


    Private Sub SUB_GET_SYSKANRI()

        ' Blanked first, then copied once from the shared system file. Later changes to SysFile
        ' are not seen by this form until it is reloaded.
        PobjWKWKSYSFILE.Address = String.Empty
        PobjWKWKSYSFILE.Tell = String.Empty
        PobjWKWKSYSFILE.ZipCode = String.Empty


        PobjWKWKSYSFILE.Address = ItsAppBase.SysFile.Address
        PobjWKWKSYSFILE.Tell = ItsAppBase.SysFile.Tell
        PobjWKWKSYSFILE.ZipCode = ItsAppBase.SysFile.ZipCode

    End Sub


    ''' <summary>
    ''' Registers the three function keys that GcShortcut1_ShortcutKeyDown maps onto the buttons.
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F3)
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F9)
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F10)

    End Sub

    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Acts only when this form is the active form, so a key pressed in another window is not
        ' handled here. Calling PerformClick sends the key through the button's Click handler and
        ' its busy guard.
        If Me Is System.Windows.Forms.Form.ActiveForm Then
            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.F3 : gcb実行.PerformClick()
                Case System.Windows.Forms.Keys.F9 : gcb取消.PerformClick()
                Case System.Windows.Forms.Keys.F10 : gcb終了.PerformClick()
            End Select
            e.Handled = True
        End If

    End Sub
#Region "ＡＣＴプロシージャー"

#Region "メニューボタンのイベントプロシージャ"


    ''' <summary>
    ''' Begin returns On when another action is still running, and the click is then dropped. The
    ''' inner Finally releases the lock even when the action throws, and the outer Catch then shows
    ''' the error.
    ''' </summary>
    Private Sub gcb実行_Click(sender As System.Object, e As System.EventArgs) Handles gcb実行.Click

        Try
            ' Runs the validation and the report build only when no other action holds the lock.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Call Sub_ACT_実行()
            Finally
                ' Must run on every exit path. Otherwise the buttons stay disabled and the busy
                ' cursor stays on.
                Fnc_ControlPracticable(ProcessMode.[End])
            End Try
        Catch ex As Exception
            ' Catchした例外をここで捕捉
            ErrMsgDsp(ex)
        End Try


    End Sub

    Private Sub gcb取消_Click(sender As System.Object, e As System.EventArgs) Handles gcb取消.Click

        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Call Sub_ACT_取消()
            Finally
                Fnc_ControlPracticable(ProcessMode.[End])
            End Try
        Catch ex As Exception
            ' Catchした例外をここで捕捉
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Close is not wrapped in the busy lock. Whether the form actually closes is decided in
    ''' Form_FormClosing.
    ''' </summary>
    Private Sub gcb終了_Click(sender As System.Object, e As System.EventArgs) Handles gcb終了.Click

        Try
            Call Sub_ACT_終了()

        Catch ex As Exception
            ' Catchした例外をここで捕捉
            ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' Windows delivers F10 as a system key-down (WM_SYSKEYDOWN) because it is the menu key, so
        ' it may not reach the shortcut component as an ordinary key. Here it is sent to the same
        ' close path as the exit button. Key-up messages are ignored.
        If m.WParam = New IntPtr(System.Windows.Forms.Keys.F10) AndAlso Me.isF10_Processed = False _
            AndAlso m.Msg = WM_SYSKEYDOWN Then '&H104はKeyDownが発生してます。&H105はKeyUP
            Call Sub_ACT_終了()
        End If

        ' Cleared after every message, so a set flag only suppresses the next F10 seen here.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function

#End Region

    ' ======================================================================================================================
    ' Form系制御
    ' ======================================================================================================================

#Region "Form系制御"

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        Try
            ' If the FDPARAF record can't be read, the form closes at once. FLG_終了確認不要 makes
            ' FormClosing skip the confirmation dialog.
            If Fnc_INI_Program() <> SysConst.Returns.OK Then
                FLG_終了確認不要 = True
                Me.Close()
                Exit Sub
            End If

            '---------------------------------------------------------------------------------------------------
            ' 初期処理（共通）
            '---------------------------------------------------------------------------------------------------
            Call ControlSettings.SetIniForm(Me, GcStylePlus1)


            '---------------------------------------------------------------------------------------------------
            ' 初期処理（個別）
            '---------------------------------------------------------------------------------------------------
            Call Sub_INI_Shortcut()
            Me.Text = Common.FormTitle

            ' タイトルタテ　テキスト設定
            Me.TitleContainerCtrl1.TitleText = Common.ProgramName

            ' コントロールエリア制御
            Call Sub_CLR_Ctrl()

            ' 処理対象エリア制御
            Call Sub_CLR_Body()
            Me.cntBody.Enabled = True


            Me.Show()
            Me.Focus()

            ' The processing choice is the first field, and every reset or refused close returns
            ' focus here.
            PobjTopControl = gcn処理選択
            PobjTopControl.Focus()

            Call ControlSettings.SelectText(Me)

        Catch ex As Exception
            ' Catchした例外をここで捕捉
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles MyBase.KeyDown
        Try

            ' Reached only while KeyPreview is True, which Fnc_ControlPracticable turns on during
            ' a run. Every key pressed while busy is swallowed here.
            e.Handled = True

        Catch ex As Exception
            ' Catchした例外をここで捕捉
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Form_FormClosing(ByVal sender As System.Object, _
                                 ByVal e As System.Windows.Forms.FormClosingEventArgs) _
    Handles MyBase.FormClosing
        Try


            ' Respects a cancel already set by someone else. Otherwise it closes silently after a
            ' failed load or asks for confirmation.
            If e.Cancel = False Then
                If FLG_終了確認不要 = True Then
                    Call Sub_Dispose()
                Else
                    ' If the user declines, the close is cancelled and focus goes back to the
                    ' first field. Exceptions in this handler are caught and discarded so that a
                    ' close never raises an error.
                    If ItsCustom.AskMsg.MessageDsp(種別.終了確認, Common.ProgramName) = System.Windows.Forms.DialogResult.OK Then
                        Call Sub_Dispose()
                    Else
                        e.Cancel = True
                        Me.PobjTopControl.Focus()
                    End If
                End If
            End If

        Catch ex As Exception
            ' Catchした例外をここで捕捉
        End Try
    End Sub

    Private Sub Form_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Resize
    End Sub

#End Region

    ' ======================================================================================================================
    ' Control系制御
    ' ======================================================================================================================

#Region "Control系制御"

    ' 処理対象Enter：操作案内設定
    Private Sub Body_Controls_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles gcn処理選択.Enter, gcn対象年1.Enter, _
            gcn範囲指定FR.Enter, gcn範囲指定TO.Enter, _
            gcn集計方法.Enter, gcnセンター学校.Enter, gcn報告年.Enter, gcn報告月.Enter, gcn報告日.Enter


        ' The entry fields for the output range show the range prompt and the "exit with F10"
        ' hint.
        If sender Is gcn処理選択 OrElse _
            sender Is gcn対象年1 OrElse sender Is gcn対象月1 OrElse _
            sender Is gcn範囲指定FR OrElse sender Is gcn範囲指定TO OrElse _
            sender Is gcn集計方法 Then
            gcf操作案内1.Text = OpeGuide.MSG_001
            gcf操作案内2.Text = OpeGuide.MSG_020
        End If

        ' The centre-school and report-date fields show the confirm/cancel hint (F3/F9) instead.
        If sender Is gcnセンター学校 OrElse sender Is gcn報告年 OrElse _
            sender Is gcn報告月 OrElse sender Is gcn報告日 Then
            gcf操作案内1.Text = OpeGuide.MSG_002
            gcf操作案内2.Text = OpeGuide.MSG_021
        End If

    End Sub

    ' 処理対象KeyDown：動作制御
    Private Sub Body_Controls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles gcn処理選択.KeyDown, _
            gcn対象年1.KeyDown, _
            gcn範囲指定FR.KeyDown, gcn範囲指定TO.KeyDown, _
            gcn集計方法.KeyDown, gcnセンター学校.KeyDown, _
            gcn報告年.KeyDown, gcn報告月.KeyDown, gcn報告日.KeyDown
        Try
            ' Only Enter is handled, and it is marked handled so that it doesn't reach the
            ' control's default processing. Each field's check runs on its own. A failed check
            ' exits, leaving focus on the field that the check chose.
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                e.Handled = True
                Try
                    '処理選択
                    If sender Is Me.gcn処理選択 Then
                        ' Changing the processing choice rewrites the range fields at once (see
                        ' Sub_Set_範囲指定). A value outside 1 to 4 leaves them unchanged here.
                        Call Sub_Set_範囲指定()
                    End If

                    '対象年
                    If sender Is Me.gcn対象年1 Then
                        If Fnc_CHK_対象年(True) <> SysConst.Returns.OK Then
                            Exit Sub
                        End If
                    End If

                    '範囲指定
                    If sender Is gcn範囲指定TO Then
                        '範囲指定処理はありません。
                    End If

                    '集計方法
                    If sender Is Me.gcn集計方法 Then
                        ' Called with False, so an invalid method refocuses the field without
                        ' showing a guidance message. A blank value becomes 1 inside the check.
                        If Fnc_CHK_集計方法(False) <> SysConst.Returns.OK Then
                            Exit Sub
                        End If
                    End If

                    'センター学校
                    If sender Is Me.gcnセンター学校 Then
                        If Fnc_CHK_センター学校(True) <> SysConst.Returns.OK Then
                            Exit Sub
                        End If


                    End If

                    '報告日付
                    If sender Is Me.gcn報告日 Then
                        If Fnc_CHK_報告日付(True) <> SysConst.Returns.OK Then
                            Exit Sub
                        End If
                    End If


                    ' Moves forward to the next tab stop, including nested containers and wrapping
                    ' at the end. This runs only when the sender's check passed or the sender has
                    ' no check.
                    Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)

                Finally
                    ' Runs on every Enter, including the early exits, so the focused field's text
                    ' is selected ready to be overwritten.
                    Call ControlSettings.SelectText(Me)
                End Try


            End If


        Catch ex As Exception
            ' Catchした例外をここで捕捉
            ErrMsgDsp(ex)
        End Try

    End Sub

    ' 処理対象DoubleClick：一覧表示(F1)動作制御
    Private Sub Body_Controls_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles gcn範囲指定FR.DoubleClick, gcn範囲指定TO.DoubleClick

        Try

            ' A double-click on either range field opens the school search and writes the chosen
            ' code into that field.
            If sender Is Me.gcn範囲指定FR OrElse sender Is Me.gcn範囲指定TO Then


                Call Sub_ACT_一覧表示(DirectCast(sender, Control))

            End If

        Catch ex As Exception

            ' Catchした例外をここで捕捉
            ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

    ' ======================================================================================================================
    ' Dispose時処理
    ' ======================================================================================================================

#Region "Dispose時処理"

    Private Sub Sub_Dispose()

    End Sub

#End Region

    ' ======================================================================================================================
    ' フォームコントロール制御
    '
    ' 　但し、Form操作は制限しない
    '
    ' ※イベントから制御が戻る直前に確実に解除する事(エラー時も然り)
    ' ======================================================================================================================

#Region "フォームコントロール制御"

    ''' <summary>
    ''' Begin returns On without changing anything if a run is already active. Otherwise it marks
    ''' the form busy, disables the button area, turns on KeyPreview so Form_KeyDown swallows keys,
    ''' and shows the wait cursor. End undoes these steps. Every Begin that returns Off must be
    ''' matched by an End.
    ''' </summary>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        If enmMode = ProcessMode.Begin Then

            ' 多重実行を行わない
            If _ProcessState = ProcessState.On Then
                Return ProcessState.On
            End If

            ' The flag is set before the controls are disabled, so any event raised while the form
            ' is being locked already sees the form as busy.
            _ProcessState = ProcessState.On

            ' 外部からのマウス入力制限（１）
            cntButtons.Enabled = False

            ' 外部からのキー入力制限（１）
            KeyPreview = True

            ' カーソルをビジー状態に変更
            Cursor = Cursors.WaitCursor
            ' Repaints now so that the disabled buttons and wait cursor appear before a long
            ' synchronous run starts.
            Refresh()

        ElseIf enmMode = ProcessMode.[End] Then

            ' カーソルを通常にする
            Cursor = Cursors.Default

            ' 外部からのマウス入力制限を解除（１）
            cntButtons.Enabled = True

            ' 外部からのキー入力制限解除（１）
            System.Windows.Forms.Application.DoEvents()

            ' 外部からのキー入力制限解除（２）
            KeyPreview = False

            ' Cleared only after DoEvents has pumped the queued input. A click or key processed
            ' during that pump still finds the form busy and is discarded.
            _ProcessState = ProcessState.Off
        End If

        Return ProcessState.Off
    End Function

#End Region

    ' ======================================================================================================================
    ' ＡＣＴ実行（メニュー系処理）
    ' ======================================================================================================================

#Region "ＡＣＴ実行（メニュー系処理）"

    Private Sub Sub_ACT_実行()
        ' Nothing runs unless every field check passes. The failing check has already set focus
        ' and the guidance message.
        If Fnc_CHK_Body() = SysConst.Returns.OK Then   ' 処理対象エリアチェック
            Try
                Me.gcf操作案内1.Text = OpeGuide.MSG_040
                Me.gcf操作案内2.Text = String.Empty
                Me.Refresh()

                Dim rtn As SysConst.Returns

                '栄養管理報告データを作成する
                Dim int頁数 As Integer = 0
                ' Build the report data first. It returns the page count, which is passed to the
                ' exporter. OK, Over and any other result each lead to a different message below.
                rtn = Fnc_DB_Set栄養管理報告(int頁数)

                Select Case rtn

                    Case SysConst.Returns.OK
                        '帳票データの取得
                        Using objDT As New DataTable
                            ' Reads back the prepared rows. If the read fails, the user sees a
                            ' generic error and the Exit Sub leaves the Try, so the Finally still
                            ' restores the guidance text and focus.
                            If Fnc_DB_Get_帳票データ(objDT) <> SysConst.Returns.OK Then
                                SysMsg.MessageID = ID.その他のエラー
                                SysMsg.MessageItem1 = "出力データの読込"
                                SysMsg.MessageDsp()
                                Exit Sub
                            End If

                            ' Excel 出力クラス
                            Using ExportTBL_EC As New MYZMI110_EC0()
                                ' The exporter receives the page count from the build step
                                ' together with the rows.
                                ExportTBL_EC.IN_頁数 = int頁数
                                Dim Returns As SysConst.Returns
                                Returns = ExportTBL_EC.Export(objDT)
                                If Returns <> SysConst.Returns.OK Then

                                End If

                            End Using

                        End Using

                    ' Over is returned when the build succeeded but reported zero pages, meaning
                    ' there was nothing to print.
                    Case SysConst.Returns.Over
                        SysMsg.MessageID = ID.出力エラー
                        SysMsg.MessageItem2 = Program.プログラム名
                        SysMsg.MessageDsp()

                    Case Else
                        SysMsg.MessageID = ID.その他のエラー
                        SysMsg.MessageItem1 = "出力データの作成"
                        SysMsg.MessageDsp()
                End Select

                ' Reloads the FDPARA4 defaults before clearing, so the reset body reflects the
                ' control record as it is now.
                Call SUB_GET_FDPARA4()

                ' 処理対象エリア制御
                Call Sub_CLR_Body()


            Finally
                Me.gcf操作案内1.Text = OpeGuide.MSG_001
                Me.gcf操作案内2.Text = OpeGuide.MSG_020
                PobjTopControl.Focus()

            End Try
        End If

        Call ControlSettings.SelectText(Me)

    End Sub

    Private Sub Sub_ACT_取消()
        ' Clears the body only after the user confirms. Focus and text selection are restored in
        ' either case.
        If ItsCustom.AskMsg.MessageDsp(種別.エラー取消, Common.ProgramName) = System.Windows.Forms.DialogResult.OK Then

            ' 処理対象エリア制御
            Call Sub_CLR_Body()

            PobjTopControl.Focus()


        End If

        Call ControlSettings.SelectText(Me)

    End Sub

    Private Sub Sub_ACT_終了()

        ' Closing goes through Form_FormClosing, which asks for confirmation unless initialisation
        ' failed.
        Me.Close()
    End Sub


#End Region

    ' ======================================================================================================================
    ' ＡＣＴ実行（一覧表示系処理）
    ' ======================================================================================================================

#Region "ＡＣＴ実行（一覧表示系処理）"

    Private Sub Sub_ACT_一覧表示(ByVal sender As System.Windows.Forms.Control)


        ' Starts as CANCELED, so nothing is written unless the search returns a selection.
        Dim strRtn As SysConst.Returns_Search = SysConst.Returns_Search.CANCELED

        ' 範囲指定
        If sender Is gcn範囲指定FR OrElse sender Is gcn範囲指定TO Then

            Using fs As New ItsEntity.FDSCHOOLHD
                Using sr As New ItsSearch.Search
                    ' The search fills fs with the chosen school record. Any result other than
                    ' CANCELED counts as a selection.
                    strRtn = sr.search学校一覧(fs)
                End Using
                If strRtn <> SysConst.Returns_Search.CANCELED Then
                    ' The sender is one of the two range fields, both numeric editors, so the cast
                    ' holds. Focus then moves on as if Enter had been pressed.
                    CType(sender, GrapeCity.Win.Editors.GcNumber).Value = fs.SCHCODE
                    Me.SelectNextControl(sender, True, True, True, True)
                End If
            End Using

        End If

        Call ControlSettings.SelectText(Me)

    End Sub

#End Region

    ' ======================================================================================================================
    ' チェック処理
    ' ======================================================================================================================

#Region "チェック処理"

    ' 処理対象エリアチェック
    Private Function Fnc_CHK_Body() As SysConst.Returns

        ' 処理選択チェック
        If Fnc_CHK_処理選択(True) <> SysConst.Returns.OK Then
            Return SysConst.Returns.NG
        End If

        '対象年チェック
        If Fnc_CHK_対象年(True) <> SysConst.Returns.OK Then
            Return SysConst.Returns.NG
        End If


        ' 範囲指定チェック
        If Fnc_CHK_範囲指定(True) <> SysConst.Returns.OK Then
            ' Runs after the processing-choice check, which has already rewritten the range for
            ' choices 1, 3 and 4. Only a range typed under choice 2 can fail here.
            Return SysConst.Returns.NG
        End If


        ' 集計方法チェック
        If Fnc_CHK_集計方法(True) <> SysConst.Returns.OK Then
            Return SysConst.Returns.NG
        End If

        ' センター学校チェック
        If Fnc_CHK_センター学校(True) <> SysConst.Returns.OK Then
            Return SysConst.Returns.NG
        End If

        ' 報告日付チェック
        If Fnc_CHK_報告日付(True) <> SysConst.Returns.OK Then
            Return SysConst.Returns.NG
        End If

        Return SysConst.Returns.OK

    End Function

    Private Function Fnc_CHK_処理選択(ByVal blnDspMessage As Boolean) As SysConst.Returns

        ' A blank or non-numeric value converts to 0, and 0 is not a defined choice, so it is
        ' rejected.
        Dim int処理選択 As Integer = SysValope.ObjToInt(gcn処理選択.Value)

        ' 処理選択の１－４以外はエラー（処理対象エリアチェック）
        If Not System.Enum.IsDefined(GetType(処理選択), int処理選択) Then
            ' Focus moves to the field even when no message is requested.
            gcn処理選択.Focus()

            If blnDspMessage = True Then
                gcf操作案内1.Text = OpeGuide.MSG_030
            End If

            Return SysConst.Returns.NG
        End If

        'Bodyエリアの選択に応じて、処理を行う
        Call Sub_Set_範囲指定()
        ' Reached only with a valid choice. Sub_Set_範囲指定 then sets the range from it, so the full
        ' check always sends the fixed ranges for totals.
        Return SysConst.Returns.OK
    End Function

    '出力範囲指定チェック
    Private Function Fnc_CHK_対象年(ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim WK_年 As Integer = SysValope.ObjToInt(gcn対象年1.Value)
        ' The Tag holds the year accepted last time. Comparing against it finds out whether the
        ' user changed the year, which decides whether the derived fields are rewritten.
        Dim WK_年項目前値 As Integer = SysValope.ObjToInt(gcn対象年1.Tag)

        '対象年Formatチェック
        Dim Seireki As Date
        Dim WK_month = 0
        Dim WK_year As Integer = SysValope.ObjToInt(gcn対象年1.Value)
        WK_month = SysValope.ObjToInt(gcn対象月1.Value)



        ' The start year and month must form a valid date. A blank month (0) therefore fails here
        ' even when the year is valid.
        Dim strRtnSetSeireki As SysConst.Returns = SysValope.V8IntTryToDate(WK_year, WK_month, Seireki)
        If strRtnSetSeireki <> SysConst.Returns.OK Then

            gcn対象年1.Focus()
            If blnDspMessage = True Then

                gcf操作案内1.Text = OpeGuide.MSG_031


            End If

            Return SysConst.Returns.NG

        End If

        '保健所の対象年以外は処理を行わない
        If WK_年 <> PobjWKFDPARAF.PARYY1 And WK_年 <> (PobjWKFDPARAF.PARYY1 - 1) Then

            ' Reached when the year is neither the FDPARAF reference year nor the year before it.
            ' For a reference year Y, only Y and Y−1 are accepted.
            gcn対象年1.Focus()
            If blnDspMessage = True Then

                gcf操作案内1.Text = OpeGuide.MSG_031

            End If

            Return SysConst.Returns.NG
        End If


        ' 対象年変更時
        If WK_年 <> WK_年項目前値 Then
            '対象月の設定
            gcn対象月1.Tag = -1

            ' The period ends in the following year. That year, combined with the current end
            ' month, is checked before anything is written.
            Dim WK_年2 As Integer = WK_年 + 1
            Dim WK_月 As Integer = SysValope.ObjToInt(gcn対象月2.Value)

            Dim Seireki2 As Date

            ' If the derived end date is invalid, for example because the end month is blank, the
            ' check fails and the Tag is left unchanged. The next Enter then treats the year as
            ' changed again.
            Dim strRtnSetSeireki2 As SysConst.Returns = SysValope.V8IntTryToDate(WK_年2, WK_月, Seireki2)
            If strRtnSetSeireki2 <> SysConst.Returns.OK Then

                gcn対象年1.Focus()
                If blnDspMessage = True Then

                    gcf操作案内1.Text = OpeGuide.MSG_031


                End If

                Return SysConst.Returns.NG

            End If

            ' The end year and the report year both follow the start year. A report date that was
            ' already entered keeps its month and day but moves to the new year.
            gcn対象年2.Value = WK_年 + 1
            gcn報告年.Value = WK_年 + 1

        End If


        ' Recorded only after every check has passed, so the next call compares against an
        ' accepted year.
        gcn対象年1.Tag = WK_年
        Return SysConst.Returns.OK
    End Function

    ' 範囲指定チェック
    Private Function Fnc_CHK_範囲指定(ByVal blnDspMessage As Boolean) As SysConst.Returns


        ' Blank fields count as 0. For example, FR 200000 with TO 199999 is rejected and focus
        ' goes to FR.
        Dim int開始 As Integer = SysValope.ObjToInt(gcn範囲指定FR.Value)
        Dim int終了 As Integer = SysValope.ObjToInt(gcn範囲指定TO.Value)

        ' 開始 > 終了はエラー
        If int開始 > int終了 Then
            gcn範囲指定FR.Focus()
            If blnDspMessage = True Then
                gcf操作案内1.Text = OpeGuide.MSG_035
            End If
            Return SysConst.Returns.NG
        End If

        Return SysConst.Returns.OK

    End Function


    ' 集計方法チェック
    Private Function Fnc_CHK_集計方法(ByVal blnDspMessage As Boolean) As SysConst.Returns

        ' A blank method is set to 1 before checking, so leaving the field empty is accepted.
        If SysValope.ObjToInt(gcn集計方法.Value) = 0 Then
            gcn集計方法.Value = 1
        End If

        Dim int集計方法 As Integer = SysValope.ObjToInt(gcn集計方法.Value)

        ' 集計方法の１－３以外はエラー（処理対象エリアチェック）
        If Not System.Enum.IsDefined(GetType(集計方法), int集計方法) Then
            gcn集計方法.Focus()

            If blnDspMessage = True Then
                gcf操作案内1.Text = OpeGuide.MSG_032
            End If

            Return SysConst.Returns.NG
        End If

        Return SysConst.Returns.OK

    End Function


    ' センター学校チェック
    Private Function Fnc_CHK_センター学校(ByVal blnDspMessage As Boolean) As SysConst.Returns


        ' A blank centre-school flag is set to 2 before checking.
        If SysValope.ObjToInt(gcnセンター学校.Value) = 0 Then
            gcnセンター学校.Value = 2
        End If


        ' センター学校は１－２以外はエラー（処理対象エリアチェック）

        If Not System.Enum.IsDefined(GetType(センター学校), SysValope.ObjToInt(gcnセンター学校.Value)) Then
            gcnセンター学校.Focus()

            If blnDspMessage = True Then
                gcf操作案内1.Text = OpeGuide.MSG_033
            End If

            Return SysConst.Returns.NG
        End If

        Return SysConst.Returns.OK
    End Function


    ' 報告日付チェック
    Private Function Fnc_CHK_報告日付(ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim int報告年 As Integer = SysValope.ObjToInt(gcn報告年.Value)
        Dim int報告月 As Integer = SysValope.ObjToInt(gcn報告月.Value)
        Dim int報告日 As Integer = SysValope.ObjToInt(gcn報告日.Value)
        Dim Seireki As Date
        Dim Seireki2 As Date

        '対象年月の取得
        Dim int対象年2 As Integer = SysValope.ObjToInt(gcn対象年2.Value)
        Dim int対象月2 As Integer = SysValope.ObjToInt(gcn対象月2.Value)
        Dim 対象年月 As Date
        ' The report date is compared with the last day of the end month. If the end year/month is
        ' invalid, the sentinel is used and almost any report date passes the ordering test.
        Dim strRtnSetSeireki3 As SysConst.Returns = SysValope.V8IntTryToDate(int対象年2, int対象月2, 対象年月)
        If strRtnSetSeireki3 <> SysConst.Returns.OK Then
            対象年月 = CdtmErr_日付
            Seireki2 = CdtmErr_日付
        Else
            ' Example: with end month 2, the limit is the last day of February of that year, leap
            ' years included.
            Seireki2 = SysValope.DateGetEndOfMonth(対象年月)
        End If

        ' When all three parts are 0, the report date counts as not entered and is accepted. If
        ' any part is set, all three must form a valid date.
        If int報告年 <> 0 OrElse int報告月 <> 0 OrElse int報告日 <> 0 Then
            Dim strRtnSetSeireki2 As SysConst.Returns = SysValope.V8IntTryToDate(int報告年, int報告月, int報告日, Seireki)
            If strRtnSetSeireki2 <> SysConst.Returns.OK Then

                gcn報告年.Focus()
                If blnDspMessage = True Then
                    gcf操作案内1.Text = OpeGuide.MSG_034
                End If

                Return SysConst.Returns.NG
            Else
                ' The report date must be strictly after the end of the period. For an end month
                ' of 2, the last day of February is rejected and 1 March is accepted.
                If Seireki <= Seireki2 Then
                    gcn報告年.Focus()
                    If blnDspMessage = True Then
                        gcf操作案内1.Text = OpeGuide.MSG_034
                    End If

                    Return SysConst.Returns.NG
                End If
            End If
        End If


        Return SysConst.Returns.OK

    End Function

#End Region

    ' ======================================================================================================================
    ' ＤＢ関連処理
    ' ======================================================================================================================

#Region "ＤＢ関連処理"

    Public Function Fnc_DB_Set栄養管理報告(ByRef int頁数 As Integer) As SysConst.Returns

        ' Set to 0 first, so the caller sees 0 on every failure path.
        int頁数 = 0
        Using da As New DataAccess
            Using prm As New DataParam_SQLServer

                ' データ設定
                Call Sub_Set_パラメータ(prm)

                ' データ設定（SP実行）
                If da.SP_Execute("MYZMI110S000Set栄養管理データ", prm) = Returns.OK Then
                    ' The stored procedure returns the page count in @o頁数. A null or non-numeric
                    ' value converts to 0.
                    int頁数 = SysValope.ObjToInt(prm.Item("@o頁数").Value)
                    ' A successful run with no pages becomes Over, which the caller reports as an
                    ' output error rather than a general failure.
                    If int頁数 = 0 Then
                        Return SysConst.Returns.Over
                    End If
                Else
                    Return SysConst.Returns.NG
                End If

            End Using
        End Using

        Return SysConst.Returns.OK
    End Function

    Public Function Fnc_DB_Get_帳票データ(ByRef objDT As DataTable) As SysConst.Returns

        Using da As New DataAccess
            Using prm As New DataParam_SQLServer

                ' No parameters are passed, so which rows come back is decided entirely by the
                ' stored procedure. It is called only after Fnc_DB_Set栄養管理報告 has returned OK.
                If da.SP_GetData("MYZMI110S200Get帳票データ", prm, objDT) <> Returns.OK Then

                    Return SysConst.Returns.NG
                End If

            End Using
        End Using

        Return SysConst.Returns.OK
    End Function

#End Region


#Region "画面クリア処理"

    Private Sub Sub_CLR_Ctrl()
    End Sub

    Private Sub Sub_CLR_Body()

        ' Fixed defaults are applied first. Each value from FDPARA4 below overrides them only when
        ' it passed its own validity test.
        gcn処理選択.Value = 1
        gcn対象年1.Value = 0
        gcn対象年2.Value = 0

        gcn対象月1.Value = 0
        gcn対象月2.Value = 0

        gcn範囲指定FR.Value = 0
        gcn範囲指定TO.Value = 999999

        gcn集計方法.Value = 1

        gcnセンター学校.Value = 2

        gcn報告年.Value = 0
        gcn報告月.Value = 0
        gcn報告日.Value = 0
        ' 操作案内初期表示（各処理モードチェックでコントロール設定される為（ボタン）操作案内は都度設定）
        gcf操作案内1.Text = OpeGuide.MSG_001
        gcf操作案内2.Text = OpeGuide.MSG_020

        ' 初期処理（個別）

        ' A：保健所 from FDPARAF4
        If System.Enum.IsDefined(GetType(処理選択), PobjWKFDPARAF4.PARAHDKBN) = True Then
            ' The stored choice is used only if it is a defined processing choice. Otherwise the
            ' default of 1 stays.
            gcn処理選択.Value = PobjWKFDPARAF4.PARAHDKBN

        End If

        ' B：保健所 from FDPARAF4
        If PobjWKFDPARAF4.PARAHDYYMM <> CdtmErr_日付 Then
            ' With a valid stored year/month, the period runs from month 6 of the stored year to
            ' month 2 of the following year. The stored month itself is not used.
            gcn対象年1.Value = PobjWKFDPARAF4.PARAHDYYMM.Year
            gcn対象年2.Value = PobjWKFDPARAF4.PARAHDYYMM.Year + 1
            ' The months are set directly and not through Fnc_CHK_対象年, so no year check against
            ' FDPARAF is made during a reset.
            gcn対象月1.Value = 6
            gcn対象月2.Value = 2

        End If
        If System.Enum.IsDefined(GetType(集計方法), PobjWKFDPARAF4.PARAHDSYUKBN) = True Then
            gcn集計方法.Value = PobjWKFDPARAF4.PARAHDSYUKBN

        End If

        ' C：保健所 from FDPARAF4
        If PobjWKFDPARAF4.PARAHDYYMM <> CdtmErr_日付 Then
            ' The report date defaults to month 4, day 1 of the year after the stored year. It
            ' stays 0/0/0, which counts as not entered, when no stored year is available.
            gcn報告年.Value = PobjWKFDPARAF4.PARAHDYYMM.Year + 1
            gcn報告月.Value = 4
            gcn報告日.Value = 1
        End If

        'Entry用の記録
        gcn対象年1.Tag = gcn対象年1.Value

    End Sub


#End Region

    Private Sub Sub_Set_範囲指定()
        Dim int処理選択 As Integer = SysValope.ObjToInt(gcn処理選択.Value)

        ' Choices 1, 3 and 4 overwrite both bounds with fixed ranges. Choice 2 keeps what the user
        ' typed and only replaces a blank upper bound with 999999. Any other value changes
        ' nothing.
        Select Case int処理選択
            Case 処理選択.センター合計
                gcn範囲指定FR.Value = Cint範囲指定_通常FR
                gcn範囲指定TO.Value = Cint範囲指定_通常TO
            Case 処理選択.学校毎出力
                ' Under choice 2, only a zero upper bound is replaced. A lower bound larger than
                ' the upper one is left for Fnc_CHK_範囲指定 to reject.
                If SysValope.ObjToInt(gcn範囲指定TO.Value) = 0 Then
                    gcn範囲指定TO.Value = Cint範囲指定_通常TO
                End If

            Case 処理選択.小学校合計
                gcn範囲指定FR.Value = Cint範囲指定_小学校合計FR
                gcn範囲指定TO.Value = Cint範囲指定_小学校合計TO
            Case 処理選択.中学校合計
                gcn範囲指定FR.Value = Cint範囲指定_中学校合計FR
                gcn範囲指定TO.Value = Cint範囲指定_中学校合計TO

        End Select

    End Sub

    Private Sub Sub_Set_Enabled()
        ' Only choice 2 enables the range fields. Every other value, including invalid ones,
        ' disables them.
        Dim int処理選択 As Integer = SysValope.ObjToInt(gcn処理選択.Value)

        Select Case int処理選択
            Case 処理選択.学校毎出力
                gcn範囲指定FR.Enabled = True
                gcn範囲指定TO.Enabled = True
            Case Else
                gcn範囲指定FR.Enabled = False
                gcn範囲指定TO.Enabled = False

        End Select


    End Sub
    Private Sub Sub_Set_パラメータ(ByRef objParam As DataParam_SQLServer)

        '対象年月from
        Dim WK_year As Integer = SysValope.ObjToInt(gcn対象年1.Value)
        Dim WK_month = SysValope.ObjToInt(gcn対象月1.Value)
        Dim Seireki As Date
        ' Dates are rebuilt from the controls here rather than taken from the checks. Any part
        ' that doesn't form a valid date is sent as CdtmErr_日付.
        Dim strRtnSetSeireki As SysConst.Returns = SysValope.V8IntTryToDate(WK_year, WK_month, Seireki)
        ' For the start month the day is not given, so the procedure receives a month-level date.
        If strRtnSetSeireki <> SysConst.Returns.OK Then
            Seireki = CdtmErr_日付
        End If

        '対象年月To
        WK_year = SysValope.ObjToInt(gcn対象年2.Value)
        WK_month = SysValope.ObjToInt(gcn対象月2.Value)
        Dim Seireki2 As Date
        Dim strRtnSetSeireki2 As SysConst.Returns = SysValope.V8IntTryToDate(WK_year, WK_month, Seireki2)
        If strRtnSetSeireki2 <> SysConst.Returns.OK Then
            Seireki2 = CdtmErr_日付
        End If


        '報告日付
        Dim WK報告年 As Integer = SysValope.ObjToInt(gcn報告年.Value)
        Dim WK報告月 As Integer = SysValope.ObjToInt(gcn報告月.Value)
        Dim WK報告日 As Integer = SysValope.ObjToInt(gcn報告日.Value)
        Dim Seireki3 As Date

        '年月日を合算して国際標記に直します
        Dim strRtnSetSeireki3 As SysConst.Returns = SysValope.V8IntTryToDate(WK報告年, WK報告月, WK報告日, Seireki3)
        If strRtnSetSeireki3 <> SysConst.Returns.OK Then
            Seireki3 = CdtmErr_日付
        End If

        ' パラメータ作成
        objParam.Item.Clear()

        ' フォーム項目
        objParam.Add_In("@i処理選択", SysValope.ObjToInt(gcn処理選択.Value))
        ' The parameter set is cleared above, so a reused object carries nothing from an earlier
        ' call. Names must match the stored procedure's parameters exactly.
        objParam.Add_In("@i対象年月1", Seireki)
        objParam.Add_In("@i対象年月2", Seireki2)
        objParam.Add_In("@i範囲指定FR", SysValope.ObjToInt(gcn範囲指定FR.Value))
        objParam.Add_In("@i範囲指定TO", SysValope.ObjToInt(gcn範囲指定TO.Value))
        objParam.Add_In("@i集計方法", SysValope.ObjToInt(gcn集計方法.Value))
        objParam.Add_In("@iセンター学校", SysValope.ObjToInt(gcnセンター学校.Value))
        objParam.Add_In("@i報告日付", Seireki3)

        'システムファイルから
        objParam.Add_In("@i契約情報_郵便", PobjWKWKSYSFILE.ZipCode)
        objParam.Add_In("@i契約情報_住所", PobjWKWKSYSFILE.Address)
        ' After the contract fields, an Int output @o頁数 is registered. Fnc_DB_Set栄養管理報告 reads the
        ' page count from it once the procedure has run.
        objParam.Add_In("@i契約情報_電話", PobjWKWKSYSFILE.Tell)

        'データセットに出力
        objParam.Add_Out("@o頁数", 0, SqlDbType.Int)

    End Sub
End Class
