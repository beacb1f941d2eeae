' Drives a two-stage header entry and then a grid of menu data for printing. Enter on each header
' control checks its value and moves focus in a fixed order: year, month, day, school code, then
' menu code, meal division, target division, menu division, sequence, name style and the
' waste-rate checkbox. The final Enter reads the menu data into gmrGrid and moves the user into
' it. Function keys are passed on as button clicks. Every button except exit wraps its action in
' Fnc_ControlPracticable Begin/End, so a second action cannot start while one is running. Option
' Compare Text makes string comparisons in this file text-based rather than binary.
Option Compare Text

Imports GrapeCity.Win
Imports ItsAppBase
Imports ItsControls.ControlSettings
Imports ItsCustom

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class SKYD100F0
    Inherits System.Windows.Forms.Form

    '==============================================================================
    '   定　　数　定　義
    '==============================================================================
    Const CstrTitleText As String = "釜 割 り 表 作 成"        'フォームタイトル
    Const DATANOTHING As String = "？？？？？"         'データを持たない場合の表示
    Const TANNI_KG As String = "㎏"                           '単位（㎏）
    Const TANNI_L As String = "Ｌ"                            '単位（Ｌ）

    '==============================================================================
    '   変　　数　定　義
    '==============================================================================
    Private PobjWKFDPARAF As WKFDPARAF = Nothing '共有パラメタ
    Private Err_Msg1 As String   'エラー要素メッセージ用
    Private Err_Msg2 As String   'エラー要素メッセージ用
    Private Err_Obj As Object    'エラー要素用
    Private m_FormStyle As enmFormStyle '1行目のフォーム属性
    Private dtm指定日付 As DateTime = #1/1/1900#         '指定日
    Private Row範囲 As Integer = 0, Col範囲 As Integer = 0
    Private str退避 As String = String.Empty, dec退避 As Decimal = 0
    ''' <summary>
    ''' FLG_起動エラー is set only when initial processing fails in Form_Load; FormClosing then disposes
    ''' without asking the user to confirm.
    ''' </summary>
    Private FLG_起動エラー As Boolean = False, FLG_Gridチェック済 As Boolean
    ''' <summary>
    ''' FLG_範囲指定 is read by gcb範囲指定_Leave to keep the range button highlighted while range mode is
    ''' on.
    ''' </summary>
    Private FLG_範囲指定 As Boolean, FLG_クリア As Boolean
    ''' <summary>
    ''' ProcessKeyPreview checks this flag before running the exit action on F10, and clears it at
    ''' the end of every preview call.
    ''' </summary>
    Private isF10_Processed As Boolean = False
    Private _ProcessState As ProcessState

    Private components As System.ComponentModel.IContainer
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntHead1 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcn学校コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents linライン1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb印刷 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents gcf文字1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcbプレビュー As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcf年 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf日 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gmrGrid As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents cntFoot As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gct備考1 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gct備考2 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcb削除 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb範囲指定 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb挿入 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents cntHead2 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents grb略名 As System.Windows.Forms.RadioButton
    Friend WithEvents grb正式 As System.Windows.Forms.RadioButton
    Friend WithEvents gct連番 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcn献立コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn献立区分 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn食事区分 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf文字2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcr献立名2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcr献立名1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc食品名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象区分 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcr食事区分名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn日 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents chk廃棄率 As GrapeCity.Win.Buttons.GcCheckBox

    ''' <summary>
    ''' Only the designer controls are built here; styling, shortcuts, grid setup and clearing all
    ''' wait for Form_Load.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    '==============================================================
    '|  フォームクラス
    '==============================================================
    Private _コマンドライン引数 As String()
    Public Property コマンドライン引数 As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(value As String())
            _コマンドライン引数 = value
        End Set
    End Property

    Private _W印刷設定 As ItsEntity.W印刷設定
    Public Property W印刷設定 As ItsEntity.W印刷設定
        Get
            Return _W印刷設定
        End Get
        Set(value As ItsEntity.W印刷設定)
            _W印刷設定 = value
        End Set
    End Property

    '==============================================================================
    '   初期処理
    '==============================================================================
    '------------------------------------------------------------------------------
    '   初期処理実行制御
    '------------------------------------------------------------------------------
    Private Function Fnc_INI_Program() As ItsAppBase.SysConst.Returns

        ' The result is always Normal as written; Form_Load treats any other value as a startup
        ' failure and closes the form.
        Fnc_INI_Program = SysConst.Returns.Normal

    End Function

    '------------------------------------------------------------------------------
    '   ショートカットキー設定
    '------------------------------------------------------------------------------
    Private Sub Sub_INI_Shortcut()

        ' Only keys added here raise ShortcutKeyDown, which turns each of them into the matching
        ' button click.
        GcShortcut1.ShortcutKeys.Add(Keys.F3)    '挿入
        GcShortcut1.ShortcutKeys.Add(Keys.F4)    'プレビュー
        GcShortcut1.ShortcutKeys.Add(Keys.F5)    '印刷
        GcShortcut1.ShortcutKeys.Add(Keys.F7)    '削除
        GcShortcut1.ShortcutKeys.Add(Keys.F9)    '取消
        GcShortcut1.ShortcutKeys.Add(Keys.F10)   '終了

    End Sub

    '------------------------------------------------------------------------------
    '   グリッド初期情報設定
    '------------------------------------------------------------------------------
    Private Sub Sub_INI_Grid()

        '明細部スタイル初期設定
        SetIniGrid_Entry(New SKYD100T0, gmrGrid)

        ' Enter is remapped to begin editing the current cell, and Tab and Shift+Tab are remapped
        ' to leave the grid for the next or previous form control instead of moving between cells.
        With gmrGrid
            .ShortcutKeyManager.Unregister(Keys.Enter)
            .ShortcutKeyManager.Register(MultiRow.EditingActions.BeginEdit, Keys.Enter)
            .ShortcutKeyManager.Unregister(Keys.Tab)
            .ShortcutKeyManager.Register(MultiRow.ComponentActions.SelectNextControl, Keys.Tab)
            ' Keys.LButton (1) Or Keys.Back (8) gives 9, the same value as Keys.Tab, so this key
            ' combination is Shift+Tab.
            .ShortcutKeyManager.Unregister(Keys.LButton Or Keys.Back Or Keys.Shift)
            .ShortcutKeyManager.Register(MultiRow.ComponentActions.SelectPreviousControl, Keys.LButton Or Keys.Back Or Keys.Shift)
            '色 予定人数
            .ColumnHeaders(0)("gcn1人数").Style.BackColor = Color.White
            .ColumnHeaders(0)("gcn2人数").Style.BackColor = Color.White
            .ColumnHeaders(0)("gcn3人数").Style.BackColor = Color.White
            .ColumnHeaders(0)("gcn4人数").Style.BackColor = Color.White
            .ColumnHeaders(0)("gcn人数合計").Style.BackColor = Color.White
            ' DisabledBackColor is set as well, so the headcount header cells stay white while the
            ' header row is disabled, and they look the same after the Enter on chk廃棄率 makes it
            ' editable.
            .ColumnHeaders(0)("gcn1人数").Style.DisabledBackColor = Color.White
            .ColumnHeaders(0)("gcn2人数").Style.DisabledBackColor = Color.White
            .ColumnHeaders(0)("gcn3人数").Style.DisabledBackColor = Color.White
            .ColumnHeaders(0)("gcn4人数").Style.DisabledBackColor = Color.White
            .ColumnHeaders(0)("gcn人数合計").Style.DisabledBackColor = Color.White

            ' The grid is unbound so it starts empty until the menu data is read.
            .DataSource = Nothing
        End With

    End Sub

    '------------------------------------------------------------------------------
    '   範囲指定・解除処理
    '------------------------------------------------------------------------------
    Private Sub gcb範囲指定_Click(sender As Object, e As EventArgs) Handles gcb範囲指定.Click

        ' When Begin reports On, another action is already running, so the handler returns without
        ' calling End and leaves that action's flag in place. The inner Finally always releases
        ' the flag, even if the action throws, and the outer Catch then shows the error.
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then : Exit Sub : End If '多重起動チェック

            Try
                Sub_ACT_範囲指定()
            Finally
                Fnc_ControlPracticable(ProcessMode.End) '多重起動チェックフラグ解除
            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' When the button loses focus while range mode is on, its background is set to the selection
    ''' colour so the mode stays visible.
    ''' </summary>
    Private Sub gcb範囲指定_Leave(sender As Object, e As EventArgs) Handles gcb範囲指定.Leave

        Try
            If FLG_範囲指定 = True Then
                gcb範囲指定.BackColor = SysColor.SelectionItemBackColorR
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown

        ' The shortcut component can fire while another form is active; returning here keeps the
        ' function keys from acting on this form from behind a dialog.
        If Not Me Is ActiveForm Then : Exit Sub : End If

        Select Case e.KeyCode
            Case Keys.F3    '挿入
                gcb挿入.PerformClick()
            Case Keys.F4    'プレビュー
                gcbプレビュー.PerformClick()
            Case Keys.F5    '印刷
                gcb印刷.PerformClick()
            Case Keys.F7    '削除
                gcb削除.PerformClick()
            Case Keys.F9    '取消
                gcb取消.PerformClick()
            Case Keys.F10   '終了
                gcb終了.PerformClick()
        End Select

        ' The key is marked handled even when it matches none of the cases above.
        e.Handled = True

    End Sub

    '==============================================================================
    '   メインボタンによる分岐処理　Click
    '==============================================================================
    '＜挿入（F3）＞------------------------------------------------------------------
    Private Sub gcb挿入_Click(sender As Object, e As EventArgs) Handles gcb挿入.Click

        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then : Exit Sub : End If '多重起動チェック

            Try
                Sub_ACT_挿入()
            Finally
                Fnc_ControlPracticable(ProcessMode.End) '多重起動チェックフラグ解除
            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    '＜プレビュー（F4）＞------------------------------------------------------------
    Private Sub gcbプレビュー_Click(sender As Object, e As EventArgs) Handles gcbプレビュー.Click

        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then : Exit Sub : End If '多重起動チェック

            Try
                Sub_ACT_リスト(ItsPrint_AR.PrintOpen.PrintMode.Preview)
                ' After a preview, focus goes to the print button so the next confirmation prints
                ' directly.
                gcb印刷.Focus()
            Finally
                Fnc_ControlPracticable(ProcessMode.End) '多重起動チェックフラグ解除
            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    '＜印刷（F5）＞------------------------------------------------------------------
    Private Sub gcb印刷_Click(sender As Object, e As EventArgs) Handles gcb印刷.Click

        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then : Exit Sub : End If '多重起動チェック

            Try
                Sub_ACT_リスト(ItsPrint_AR.PrintOpen.PrintMode.Execute)
                gmrGrid.Focus()
                ' After printing, the cursor goes back to the name cell of row 0.
                gmrGrid.CurrentCellPosition = New MultiRow.CellPosition(0, "gct名称")
            Finally
                Fnc_ControlPracticable(ProcessMode.End) '多重起動チェックフラグ解除
            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    '＜削除（F7）＞------------------------------------------------------------------
    Private Sub gcb削除_Click(sender As Object, e As EventArgs) Handles gcb削除.Click

        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then : Exit Sub : End If '多重起動チェック

            Try
                Sub_ACT_行削除()
            Finally
                Fnc_ControlPracticable(ProcessMode.End) '多重起動チェックフラグ解除
            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    '＜取消（F9）＞------------------------------------------------------------------
    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click

        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then : Exit Sub : End If '多重起動チェック

            Try
                Sub_ACT_取消()
            Finally
                Fnc_ControlPracticable(ProcessMode.End) '多重起動チェックフラグ解除
            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    '＜終了（F10）＞------------------------------------------------------------------
    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click

        Try
            ' Exit is not wrapped in Fnc_ControlPracticable, so it is not blocked by an action
            ' that is already running.
            Sub_ACT_終了()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    'Windows7でF10キーが動作しない問題の対策
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' F10キーが押されたかチェック
        If m.WParam = Keys.F10 Then
            ' F10 arrives as a system key message (WM_SYSKEYDOWN, &H104) rather than an ordinary
            ' key-down, so the exit action is started from the key preview here.
            Const WM_SYSKEYDOWN As Integer = &H104
            If Not isF10_Processed AndAlso m.Msg = WM_SYSKEYDOWN Then
                Sub_ACT_終了()
            End If
        End If
        ' The flag is cleared after every previewed message, whether or not it was F10.
        isF10_Processed = False

        ' 他のキーの処理は既定の処理を行う
        Return MyBase.ProcessKeyPreview(m)
    End Function

    '==============================================================================
    '   フォーム内のコントロール　イベント
    '==============================================================================
    '------------------------------------------------------------------------------
    '   フォーム全体
    '------------------------------------------------------------------------------
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The order matters: styles are applied first, then shortcuts, and Sub_INI_Grid runs
        ' before Sub_CLR_Body, so the clear works on a grid whose key map and header colours are
        ' already set.
        Try
            '初期処理
            If Fnc_INI_Program() <> SysConst.Returns.Normal Then
                '初期処理正常終了以外→アプリケーション終了
                FLG_起動エラー = True
                ' Closing here raises FormClosing, which sees FLG_起動エラー and disposes without
                ' showing the confirmation prompt.
                Me.Close()
                Exit Sub
            End If

            SetIniForm(Me, GcStylePlus1)
            Sub_INI_Shortcut()
            'タイトル設定
            Me.Text = ItsAppBase.Common.FormTitle
            TitleContainerCtrl1.TitleText = CstrTitleText
            Sub_INI_Grid() 'グリッド初期状態
            Sub_CLR_Body(True) '画面クリア

            '表示
            cntHead1.Enabled = True
            ' Only cntHead1 is enabled at this point, so the first input goes to the date and
            ' school fields; cntHead2 and the grid are enabled later by the Enter sequence.
            Me.Show()
            Me.Focus()
            SelectText(Me)

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Try
            ' Every KeyDown that reaches the form-level handler is marked handled.
            e.Handled = True
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' If another handler has already cancelled the close, nothing is done.
            If e.Cancel = False Then
                If FLG_起動エラー = True Then
                    Sub_Dispose()
                Else
                    Dim Rtn_Stat As DialogResult
                    ' If the user answers OK, the form is disposed and closing continues; any
                    ' other answer cancels the close. An exception here is discarded without a
                    ' message, so the close goes on unless Cancel was already set.
                    Rtn_Stat = AskMsg.MessageDsp(AskMsg.種別.MO, Common.ProgramName)
                    If Rtn_Stat = DialogResult.OK Then
                        Sub_Dispose()
                    Else
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

    '------------------------------------------------------------------------------
    '   各コントロール
    '------------------------------------------------------------------------------
    Private Sub Body_Controls_DoubleClick(sender As Object, e As EventArgs) Handles gcn学校コード.DoubleClick

        Try
            ' Double-clicking the school code opens the search.
            If sender Is gcn学校コード Then Sub_ACT_検索()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Body_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles gcn学校コード.KeyDown, gcn献立コード.KeyDown, gcn献立区分.KeyDown, gcn食事区分.KeyDown, gcn対象区分.KeyDown, gcn日.KeyDown, gcn年.KeyDown, gcn月.KeyDown, grb正式.KeyDown, grb略名.KeyDown, gct連番.KeyDown, chk廃棄率.KeyDown

        ' intTMP is reused: first for the smallest school code, then, after being reset, for the
        ' menu code.
        Dim Rtn_Stat As SysConst.Returns, intTMP As Integer

        Try
            ' Only Enter is handled; every other key passes through unchanged.
            If e.KeyCode <> Keys.Enter Then Exit Sub
            ' Enter is marked handled before any check, so it never performs its default action,
            ' even when validation fails and focus stays on the field.
            e.Handled = True

            Try
                ' A zero year or month keeps focus on the same field; a non-zero value moves on to
                ' the next field.
                If sender Is gcn年 Then
                    If SysValope.ObjToInt(gcn年.Value) <> 0 Then gcn月.Focus()
                ElseIf sender Is gcn月 Then
                    If SysValope.ObjToInt(gcn月.Value) <> 0 Then gcn日.Focus()
                ElseIf sender Is gcn日 Then
                    Rtn_Stat = Fnc_CHK_指示日付()
                    If Rtn_Stat <> SysConst.Returns.Normal Then
                        gcf操作案内1.Text = "指示日付か参照学校が正しくありません。         再入力"
                    Else
                        gcn学校コード.Focus()
                        gcf操作案内1.Text = "指示日付・参照学校を入力して下さい。           終了→Ｆ１０"
                    End If
                ElseIf sender Is gcn学校コード Then
                    ' A one-character value takes the smallest school code from the database
                    ' instead of checking the typed code. For example, 5 is replaced by the
                    ' smallest code, while 12 goes through Fnc_CHK_学校コード(True). The replaced value
                    ' is not checked again.
                    If gcn学校コード.Value.ToString.Length = 1 Then
                        Rtn_Stat = Fnc_DB_Get最小学校コード(intTMP)
                        If Rtn_Stat = SysConst.Returns.Normal Then
                            Me.gcn学校コード.Value = intTMP
                        Else
                            gcf操作案内1.Text = "指示日付か参照学校が正しくありません。         再入力"
                            Exit Sub
                        End If
                    Else
                        Rtn_Stat = Fnc_CHK_学校コード(True)
                        If Rtn_Stat <> SysConst.Returns.Normal Then
                            gcf操作案内1.Text = "指示日付か参照学校が正しくありません。         再入力"
                            Exit Sub
                        End If
                    End If

                    '日付と学校をホールドして使用献立画面(cntHead2)へ
                    intTMP = 0
                    Rtn_Stat = Fnc_DB_Get献立コード(intTMP)
                    If Rtn_Stat = SysConst.Returns.Normal Then
                        '規定値設定
                        gcn食事区分.Value = enmSYOKBN.給食_２
                        gcr食事区分名.Text = System.Enum.GetName(GetType(enmSYOKBN), enmSYOKBN.給食_２)
                        Dim intTAISYOKBN As Integer = 0
                        Sub_GET_TAISYOKBN(intTAISYOKBN)
                        Fnc_Get_対象区分名(intTAISYOKBN)
                        gcn対象区分.Value = intTAISYOKBN
                        gcn献立コード.Value = intTMP
                        ' cntHead2 is enabled before its field takes focus, because a disabled
                        ' container cannot receive focus. cntHead1 is disabled only afterwards,
                        ' once focus has already left it, which freezes the date and school.
                        cntHead2.Enabled = True
                        gcn献立コード.Focus()
                        gcf操作案内1.Text = "使用献立・食事区分・対象区分を入力して下さい。 終了→Ｆ１０"
                        cntHead1.Enabled = False
                    Else
                        gcf操作案内1.Text = "指示日付か参照学校が正しくありません。         再入力"
                        Exit Sub
                    End If
                ElseIf sender Is gcn献立コード Then
                    Rtn_Stat = Fnc_CHK_献立コード()
                    If Rtn_Stat <> SysConst.Returns.Normal Then Exit Sub
                    gcn食事区分.Focus()
                    gcf操作案内1.Text = "使用献立・食事区分・対象区分を入力して下さい。 終了→Ｆ１０"
                ElseIf sender Is gcn食事区分 Then
                    Rtn_Stat = Fnc_CHK_食事区分()
                    If Rtn_Stat = SysConst.Returns.Normal Then
                        gcn対象区分.Focus()
                        gcf操作案内1.Text = "使用献立・食事区分・対象区分を入力して下さい。 終了→Ｆ１０"
                    Else
                        Exit Sub
                    End If
                ElseIf sender Is gcn対象区分 Then
                    Rtn_Stat = Fnc_CHK_対象区分()
                    If Rtn_Stat <> SysConst.Returns.Normal Then Exit Sub
                    gcn献立区分.Focus()
                    gcf操作案内1.Text = "使用献立・食事区分・対象区分を入力して下さい。 終了→Ｆ１０"
                ElseIf sender Is gcn献立区分 Then
                    Rtn_Stat = Fnc_CHK_献立区分()
                    If Rtn_Stat <> SysConst.Returns.Normal Then Exit Sub
                    gct連番.Focus()
                    gcf操作案内1.Text = "使用献立・食事区分・対象区分を入力して下さい。 終了→Ｆ１０"
                ElseIf sender Is gct連番 Then
                    ' A sequence of "0" is treated as blank.
                    If gct連番.Text = "0" Then gct連番.Text = String.Empty
                    gcf操作案内1.Text = "使用献立・食事区分・対象区分を入力して下さい。 終了→Ｆ１０"
                    ' Focus goes to whichever name-style radio button is currently checked, so the
                    ' existing choice is kept.
                    If grb正式.Checked = True Then
                        grb正式.Focus()
                    Else
                        grb略名.Focus()
                    End If
                ElseIf sender Is grb正式 Then
                    chk廃棄率.Focus()
                ElseIf sender Is grb略名 Then
                    chk廃棄率.Focus()
                ElseIf sender Is chk廃棄率 Then
                    ' The final Enter reads the menu data. On success the grid and its header row
                    ' become editable, cntHead2 is locked, and input starts at the first headcount
                    ' header cell. On failure the header stays editable so the user can re-enter.
                    Rtn_Stat = Fnc_DB_Read献立情報()
                    If Rtn_Stat = SysConst.Returns.Normal Then
                        gmrGrid.Enabled = True
                        gmrGrid.ColumnHeaders(0).ReadOnly = False
                        gmrGrid.ColumnHeaders(0).Selectable = True
                        cntHead2.Enabled = False
                        ' Any pending grid edit is committed before focus and the current cell
                        ' move into the header row.
                        gmrGrid.EndEdit()
                        gmrGrid.Focus()
                        gmrGrid.CurrentCellPosition = New MultiRow.CellPosition(MultiRow.CellScope.ColumnHeader, 0, "gcn1人数")
                        Sub_SET_GridCellEnabled(False)
                        gcf操作案内1.Text = "各釜の材料を確認、変更を行ってください。       取消→Ｆ９"
                    Else
                        gcf操作案内1.Text = "指定されたデータがありません。                 再入力"
                    End If
                End If
            Finally
                ' The Finally block runs after every Enter, including the early Exit Sub paths, so
                ' text selection is always refreshed.
                SelectText(Me)
            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

End Class
