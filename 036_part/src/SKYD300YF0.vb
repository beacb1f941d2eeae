' Implements a data-entry screen, titled by CstrTitleText, built around a GrapeCity MultiRow grid
' and several header containers. The flow moves through stages: header entry in cntHead1 and
' cntHead4, then the grid, then the print-range panel cntHead3. Each stage is entered by enabling
' one container and disabling the others. Function keys are registered with GcShortcut1, and each
' key clicks the matching button, so keyboard and mouse take the same path. Most button handlers
' bracket their work between Fnc_ControlPracticable(ProcessMode.Begin) and (ProcessMode.End). F10
' is also caught in ProcessKeyPreview, which calls Sub_ACT_終了 directly.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization
Imports System.Media

Imports ItsAppBase
Imports ItsAppBase.Color
Imports ItsAppBase.Common
Imports ItsAppBase.FileControls
Imports ItsAppBase.SqlAccess
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysValope
Imports ItsControls
Imports ItsCustom
Imports ItsCustom.Conv
Imports ItsCustom.Master
Imports ItsCustom.StrControl
Imports ItsEntity
Imports ItsPrint_AR
Imports ItsPrint_AR.PrintOpen
Imports ItsPrint_AR.PrintSet
Imports ItsV8Tools

Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.MultiRow

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class SKYD300YF0
    Inherits System.Windows.Forms.Form

    Private Const CstrTitleText As String = "残　菜　入　力" '画面タイトル

    Private Const CintTagErr_数値コード As Integer = -9

    '--------------------------------------------------------------------------
    '   変数定義
    '--------------------------------------------------------------------------
    Private PobjTopControl As Control                           'Form上の最上に Enter がわたる Control
    ''' <summary>
    ''' Set to 1 by the Excel handler, 2 by the preview handler and 3 by the print handler before
    ''' any other step runs, so later steps can tell which output was asked for.
    ''' </summary>
    Private Pint処理区分 As Integer
    Private Pint入力群 As Integer
    ''' <summary>
    ''' Filled from the FDPARAF parameter record in Fnc_INI_Program only when the lookup returns
    ''' Normal; otherwise the year stays 0.
    ''' </summary>
    Private PintPAR対象年 As Integer
    ''' <summary>
    ''' Starts at the month control's MinValue and keeps that value if the parameter lookup does not
    ''' return Normal.
    ''' </summary>
    Private PintPAR対象月 As Integer
    Private PintPAR対象区分 As Integer
    ''' <summary>
    ''' Starts at the day control's MinValue and is replaced by the day of the earliest date that
    ''' Fnc_DB_Get最小日付 returns.
    ''' </summary>
    Private Pint日初期値 As Integer
    Private Pdtm献立実施日付 As Date
    Private Pint読込学校コード As Integer
    Private Pint合計指定F As Integer
    Private Pint実施人員 As Integer

    Private Pint先頭人員 As Integer


    '--------------------------------------------------------------------------
    '   フラグ定義
    '--------------------------------------------------------------------------
    ' Grid行数変更時に処理中である事を示すフラグ
    Private FLG_Grid処理中 As Boolean
    ' Grid行数変更によるチェックが済んでいる事を示すフラグ
    Private FLG_Gridチェック済 As Boolean
    '終了ﾎﾞﾀﾝ(F10)の後処理ﾌﾗｸﾞ
    Private FLG_終了確認不要 As Boolean = False

    'SKYD300YT10のキー押下処理で、キーイベントが２度呼ばれてしまう
    Private isF10_Processed As Boolean = False

    ''' <summary>
    ''' 起動パラメータ
    ''' </summary>
    ''' <remarks></remarks>
    Public Property コマンドライン引数() As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(ByVal value As String())
            _コマンドライン引数 = value
        End Set
    End Property
    ''' <summary>
    ''' Backing field for コマンドライン引数.
    ''' </summary>
    Private _コマンドライン引数 As String()

    ''' <summary>
    ''' 印刷設定情報
    ''' </summary>
    ''' <remarks></remarks>
    Public Property W印刷設定() As ItsEntity.W印刷設定
        Get
            Return _W印刷設定
        End Get
        Set(ByVal value As ItsEntity.W印刷設定)
            _W印刷設定 = value
        End Set
    End Property
    ''' <summary>
    ''' Backing field for W印刷設定.
    ''' </summary>
    Private _W印刷設定 As ItsEntity.W印刷設定

    Private _ProcessState As ProcessState

    Private components As System.ComponentModel.IContainer

    Friend WithEvents gcb実行 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents cntHead4 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents cntHead3 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents cntHead2 As GrapeCity.Win.Containers.GcContainer


    ''' <summary>
    ''' InitializeComponent must run first, because every other method here reaches the
    ''' designer-created controls.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub


    ''' <summary>
    ''' Sets the target year, month and category from the parameter master, then derives the initial
    ''' day from the earliest date found on or after the first day of that month. For example, if
    ''' that earliest date is the 15th, Pint日初期値 becomes 15.
    ''' </summary>
    Private Function Fnc_INI_Program() As Returns
        '初期値設定===========================================================
        'パラメーターマスタから対象年月を取得する
        PintPAR対象月 = ObjToInt(gcn献立実施月.MinValue)
        ' The Using blocks dispose the master accessor and the parameter record even when the
        ' lookup throws.
        Using objMaster As New Master
            Using objFDPARAF As New FDPARAF
                If objMaster.GetFDPARAF(Master.パラメータ取得区分.通常, objFDPARAF) = Returns.Normal Then
                    PintPAR対象年 = objFDPARAF.PARYY1
                    PintPAR対象月 = objFDPARAF.PARMM1
                    PintPAR対象区分 = ObjToInt(objFDPARAF.PARTAISYOKBN)
                End If
            End Using
        End Using
        '日付初期値制限
        Pint日初期値 = ObjToInt(gcn献立実施日.MinValue)
        'V8時刻へ変換
        Dim dtm最小日付 As Date
        Dim V8Date As Date
        ' The year and month become the first day of that month; if the conversion does not return
        ' Normal, 1900-01-01 is used as the base date instead.
        If V8IntTryToDate(PintPAR対象年, PintPAR対象月, 1, V8Date) <> Returns.Normal Then
            V8Date = New Date(1900, 1, 1)
        End If
        ' dtm最小日付 is read only when the lookup returns Normal, so a failed lookup leaves the day
        ' control's minimum in place.
        If Fnc_DB_Get最小日付(V8Date, dtm最小日付) = Returns.Normal Then
            Pint日初期値 = dtm最小日付.Day
        End If

        ' Always returns Normal, whatever the outcome of the parameter and date lookups.
        Return Returns.Normal

    End Function

    ''' <summary>
    ''' Only these eight keys are registered, and GcShortcut1_ShortcutKeyDown has one Case branch
    ''' for each of them.
    ''' </summary>
    Private Sub Sub_INI_Shortcut()

        'ショートカットキー初期値設定==========================================
        GcShortcut1.ShortcutKeys.Add(Keys.F3)
        GcShortcut1.ShortcutKeys.Add(Keys.F4)
        GcShortcut1.ShortcutKeys.Add(Keys.F5)
        GcShortcut1.ShortcutKeys.Add(Keys.F6)
        GcShortcut1.ShortcutKeys.Add(Keys.F8)
        GcShortcut1.ShortcutKeys.Add(Keys.F9)
        GcShortcut1.ShortcutKeys.Add(Keys.F10)
        GcShortcut1.ShortcutKeys.Add(Keys.F12)

    End Sub

    ''' <summary>
    ''' Builds the grid template, applies it to gmrGrid, remaps the grid's Enter, Tab and
    ''' reverse-move keys, then binds a data table.
    ''' </summary>
    Private Sub Sub_INI_Grid()
        Dim objTemplate As New SKYD300YT0

        'オリジナルテンプレートを設定する
        objTemplate.Row("gcn除外F").Style.DisabledBackColor = SysColor.ReadOnlyBackColor
        objTemplate.Row("gct料理コード").Style.DisabledBackColor = SysColor.ReadOnlyBackColor
        objTemplate.Row("gct料理名").Style.DisabledBackColor = SysColor.ReadOnlyBackColor
        objTemplate.Row("gcn一人当配給量").Style.DisabledBackColor = SysColor.ReadOnlyBackColor
        objTemplate.Row("gcn水F").Style.DisabledBackColor = SysColor.ReadOnlyBackColor
        objTemplate.Row("gcn残菜量").Style.DisabledBackColor = SysColor.ReadOnlyBackColor
        objTemplate.Row("gcn一人量").Style.DisabledBackColor = SysColor.ReadOnlyBackColor
        objTemplate.Row("gcn率").Style.DisabledBackColor = SysColor.ReadOnlyBackColor
        ' The template is applied before the key remapping, so the remapping works on the grid as
        ' configured by SetIniGrid_Entry.
        ControlSettings.SetIniGrid_Entry(objTemplate, gmrGrid)

        With gmrGrid
            ' Enter is remapped to begin editing the current cell.
            .ShortcutKeyManager.Unregister(Keys.Enter)
            .ShortcutKeyManager.Register(EditingActions.BeginEdit, Keys.Enter)

            .ShortcutKeyManager.Unregister(Keys.Tab)
            ' Tab moves focus out of the grid to the next form control instead of moving between
            ' cells.
            .ShortcutKeyManager.Register(ComponentActions.SelectNextControl, Keys.Tab)
            .ShortcutKeyManager.Unregister(Keys.Back Or Keys.Shift Or Keys.LButton)
            ' The same key combination, once unregistered, is bound to moving focus to the
            ' previous control.
            .ShortcutKeyManager.Register(ComponentActions.SelectPreviousControl, Keys.Back Or Keys.Shift Or Keys.LButton)

        End With
        Using objDt As DataTable = Fnc_Create_GridDataTable()
            ' The grid is bound to the table built by Fnc_Create_GridDataTable.
            gmrGrid.DataSource = objDt
        End Using


    End Sub

    ''' <summary>
    ''' Gives every header and print-range field the shared disabled fore colour, which is shown
    ''' when a stage disables its container.
    ''' </summary>
    Private Sub Sub_INI_DisabledColor()
        gcn献立実施年.DisabledForeColor = SysColor.DisableForeColor
        gcn献立実施月.DisabledForeColor = SysColor.DisableForeColor
        gcn献立実施日.DisabledForeColor = SysColor.DisableForeColor
        gcn学校コード.DisabledForeColor = SysColor.DisableForeColor
        gct学校名.DisabledForeColor = SysColor.DisableForeColor
        gcn献立コード.DisabledForeColor = SysColor.DisableForeColor
        gct献立名1.DisabledForeColor = SysColor.DisableForeColor
        gct献立名2.DisabledForeColor = SysColor.DisableForeColor
        gcn食事区分.DisabledForeColor = SysColor.DisableForeColor
        gct食事区分名.DisabledForeColor = SysColor.DisableForeColor
        gcn献立区分.DisabledForeColor = SysColor.DisableForeColor
        gcn連番.DisabledForeColor = SysColor.DisableForeColor
        gcn実施人員.DisabledForeColor = SysColor.DisableForeColor
        gcn印刷範囲FR.DisabledForeColor = SysColor.DisableForeColor
        gcn印刷範囲TO.DisabledForeColor = SysColor.DisableForeColor
        gcn残菜合計.DisabledForeColor = SysColor.DisableForeColor
    End Sub

    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        '各操作ﾎﾞﾀﾝの実行が可能で、なおかつこのFormがアクティブな時にボタン操作が実行
        '複数画面起動していて、複数のFormがAcitveのまま残っているかもしれないため
        '全てのFormでF10を動かすとエラーになるため、自Formかつ起動されているFormで動くようにする
        If Me Is Form.ActiveForm Then  '自FormがAcitveなら
            ' Each key clicks its button, so the re-entry guard and the stage logic in the click
            ' handlers apply to keyboard use as well.
            Select Case e.KeyCode
#Region "Formレベルショートカットキー動作"
                Case Keys.F3    '「エクセル出力」

                    gcbExcel出力.PerformClick()

                Case Keys.F4    '「プレビュー」

                    gcbプレビュー.PerformClick()

                Case Keys.F5    '「印刷」

                    gcb印刷.PerformClick()

                Case Keys.F6    '「実行」

                    gcb実行.PerformClick()

                Case Keys.F8    '「再計算」

                    gcb再計算.PerformClick()

                Case Keys.F9    '「取消」

                    gcb取消.PerformClick()

                Case Keys.F10    '「終了」

                    gcb終了.PerformClick()

                Case Keys.F12  '「切替」

                    gcb切替.PerformClick()

#End Region

                ' Unmatched keys do nothing here, but still fall through to e.Handled below.
                Case Else

            End Select
            ' Runs for every key that reaches this point while this form is active, including the
            ' Case Else branch.
            e.Handled = True    '一致するキーにより処理が行われた事をControl等に通知
        End If
    End Sub

    ''' <summary>
    ''' Acts in three stages. From header entry it validates and opens the print-range panel; with
    ''' the panel open it exports to Excel; otherwise it saves and then opens the panel.
    ''' </summary>
    Private Sub gcbExcel出力_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcbExcel出力.Click

        Try

            ' This exit lies outside the inner Try, so ProcessMode.End is not called when Begin
            ' reports that processing is already on.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try

                ' Recorded before validation, so the value is set even when the check below fails.
                Pint処理区分 = 1

                '***** Head1は各項目の中での移動はTab *****
                If cntHead1.Enabled = True Or cntHead4.Enabled = True Then
                    ' A failed header check leaves the stage unchanged; the Finally below still
                    ' calls ProcessMode.End.
                    If Fnc_CHK_Head1(False) <> Returns.Normal Then
                        Exit Sub
                    End If

                    '***** Parameterの印刷範囲に移動 *****
                    cntHead3.Enabled = True
                    ' cntHead3 is enabled on the line above so its range field can take focus
                    ' before the containers that held focus are disabled.
                    gcn印刷範囲FR.Focus()
                    cntHead1.Enabled = False
                    cntHead2.Enabled = False
                    cntHead4.Enabled = False
                    gmrGrid.Enabled = False
                ElseIf cntHead3.Enabled = True Then
                    '***** Excelの実行 *****
                    Call Sub_ACT_Excel出力()
                Else
                    ' Reached when neither a header container nor the print panel is enabled. The
                    ' data is saved with the 登録後印刷前 clear mode, and then the print-range panel
                    ' opens.
                    Call Sub_ACT_更新(enm画面クリア区分.登録後印刷前)

                    '***** Parameterの印刷範囲に移動 *****
                    cntHead3.Enabled = True
                    gcn印刷範囲FR.Focus()
                    cntHead1.Enabled = False
                    cntHead2.Enabled = False
                    cntHead4.Enabled = False
                    gmrGrid.Enabled = False
                End If

            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            ' Exceptions from any stage end up here and are shown through ErrMsgDsp, not passed to
            ' the caller.
            ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same three stages as the Excel handler, but sets 処理区分 to 2 and runs the report
    ''' in PrintMode.PreView.
    ''' </summary>
    Private Sub gcbプレビュー_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcbプレビュー.Click

        Try

            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try

                Pint処理区分 = 2

                '***** Head1は各項目の中での移動はTab *****
                If cntHead1.Enabled = True Or cntHead4.Enabled = True Then
                    If Fnc_CHK_Head1(False) <> Returns.Normal Then
                        Exit Sub
                    End If

                    '***** Parameterの印刷範囲に移動 *****
                    cntHead3.Enabled = True
                    gcn印刷範囲FR.Focus()
                    cntHead1.Enabled = False
                    cntHead2.Enabled = False
                    cntHead4.Enabled = False
                    gmrGrid.Enabled = False
                ElseIf cntHead3.Enabled = True Then
                    '***** 帳票の実行 *****
                    Call Sub_ACT_リスト(PrintMode.PreView)
                Else
                    Call Sub_ACT_更新(enm画面クリア区分.登録後印刷前)

                    '***** Parameterの印刷範囲に移動 *****
                    cntHead3.Enabled = True
                    gcn印刷範囲FR.Focus()
                    cntHead1.Enabled = False
                    cntHead2.Enabled = False
                    cntHead4.Enabled = False
                    gmrGrid.Enabled = False
                End If

            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same three stages, but sets 処理区分 to 3 and runs the report in PrintMode.Normal.
    ''' </summary>
    Private Sub gcb印刷_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb印刷.Click

        Try

            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                Pint処理区分 = 3

                '***** Head1は各項目の中での移動はTab *****
                If cntHead1.Enabled = True Or cntHead4.Enabled = True Then
                    If Fnc_CHK_Head1(False) <> Returns.Normal Then
                        Exit Sub
                    End If

                    '***** Parameterの印刷範囲に移動 *****
                    cntHead3.Enabled = True
                    gcn印刷範囲FR.Focus()
                    cntHead1.Enabled = False
                    cntHead2.Enabled = False
                    cntHead4.Enabled = False
                    gmrGrid.Enabled = False
                ElseIf cntHead3.Enabled = True Then
                    '***** 帳票の実行 *****
                    Call Sub_ACT_リスト(PrintMode.Normal)
                Else
                    Call Sub_ACT_更新(enm画面クリア区分.登録後印刷前)

                    '***** Parameterの印刷範囲に移動 *****
                    cntHead3.Enabled = True
                    gcn印刷範囲FR.Focus()
                    cntHead1.Enabled = False
                    cntHead2.Enabled = False
                    cntHead4.Enabled = False
                    gmrGrid.Enabled = False
                End If
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Dispatches F6 to the first enabled stage, checked in the order cntHead1, cntHead4, then the
    ''' grid. Only when none of them is enabled does it save with the 登録後 clear mode.
    ''' </summary>
    Private Sub gcb実行_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb実行.Click

        Try

            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                If cntHead1.Enabled = True Then
                    Call Sub_Head1_最終項目Entter()
                ElseIf cntHead4.Enabled = True Then
                    Call Sub_Head4_最終項目Entter()
                ElseIf gmrGrid.Enabled = True Then
                    Call Sub_Body_F6()
                Else
                    Call Sub_ACT_更新(enm画面クリア区分.登録後)
                End If
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs Sub_ACT_再計算 inside the same Begin/End guard as the other buttons.
    ''' </summary>
    Private Sub gcb再計算_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb再計算.Click
        Try

            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                Call Sub_ACT_再計算()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs Sub_ACT_取消 inside the Begin/End guard, so it cannot start while another guarded action
    ''' is running.
    ''' </summary>
    Private Sub gcb取消_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb取消.Click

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
    ''' Not wrapped in Fnc_ControlPracticable, so the exit action runs even while another guarded
    ''' action is in progress.
    ''' </summary>
    Private Sub gcb終了_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb終了.Click

        Try

            Call Sub_ACT_終了()

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs Sub_ACT_切替 inside the Begin/End guard.
    ''' </summary>
    Private Sub gcb切替_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb切替.Click

        Try

            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try

                Call Sub_ACT_切替()

            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' FormのF10(終了ボタン)を押した場合の後処理
    ''' </summary>
    ''' <param name="m"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean

        'F10終了ボタン
        'ﾌｫｰﾑ上のﾎﾞﾀﾝ群を全て実行ﾎﾞﾀﾝに対応させていた場合、
        'ｼｮｰﾄｶｯﾄｷｰF10を押した際に、終了処理が行われなくなるためここで終了処理を行う。
        If (m.WParam = CType(Keys.F10, IntPtr)) Then
            ' &H104 is the Windows system-key-down message, which is how F10 arrives. The exit
            ' action runs for it only while isF10_Processed is False.
            If isF10_Processed = False AndAlso
                m.Msg = &H104 Then
                Call Sub_ACT_終了()
            End If
        End If
        ' The flag is cleared on every preview call, whatever the key or message.
        isF10_Processed = False

        ' The base call lets normal key-preview processing continue after any exit action.
        Return MyBase.ProcessKeyPreview(m)
    End Function

End Class
