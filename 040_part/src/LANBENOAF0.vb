' Builds a menu report with allergy columns for a range of schools, a period inside one month, a
' range of meal categories and a range of serial numbers, then previews or prints it through an
' ActiveReports section layout. Input flows from the form's numeric fields through the Enter-key
' checks and the batch check, which also fill in defaults, into the stored-procedure parameters.
' The fetched rows are grouped by their header keys, copied into a fixed print schema and padded
' to 40-line pages before being handed to the shared print routine. Each preview, print or cancel
' action runs inside a begin/end guard that refuses re-entry and swallows keystrokes while it
' runs. The print run also disables the screen and restores it afterwards, and the initial period
' comes from a parameter record read at load and again on cancel.
Imports ItsAppBase.Common
Imports ItsAppBase.SysMsg
Imports ItsAppBase.SysConst
Imports GrapeCity.Win.Buttons
Imports GrapeCity.Win.Editors
Imports ItsSearch
Imports ItsEntity
Imports ItsCustom
Imports ItsControls.ControlSettings
Imports ItsAppBase.DataAccess
Imports System.Data.SqlDbType

''' <summary>
''' Windows form holding all of the screen's state in its fields and on-screen controls; every
''' action starts in one of the event handlers below and returns focus to the start field when it
''' finishes.
''' </summary>
Public Class LANBENOAF0
    Inherits System.Windows.Forms.Form
#Region "定数"
    '#####################################################################################################
    '   定数定義
    '#####################################################################################################
    Private Const CstrTitleText = "献立表（アレルギー表示）作成"
    ''' <summary>
    ''' Title passed to the print routine as the list title of the report, separate from the window
    ''' and header title above.
    ''' </summary>
    Private Const CstrListTitle = "献立表（アレルギー）"

    Public Const PintEiyousoSu As Integer = 39
    Private Const CintPageRowNum As Integer = 40

#End Region
#Region "画面間共通変数"
    '#####################################################################################################
    '   画面間共通変数
    '#####################################################################################################
#End Region
#Region "列挙体"
    '#####################################################################################################
    '   列挙体定義
    '#####################################################################################################
    Private Enum 実行モード
        初期状態 = 0
        実行
        印刷
    End Enum
    ''' <summary>
    ''' Result of the re-entry guard: On tells the caller that another action already holds the
    ''' guard and it must return at once.
    ''' </summary>
    Private Enum ProcessState
        Off = 0
        [On]
    End Enum

    ''' <summary>
    ''' Argument to the guard: Begin tries to claim it, End releases it and restores the cursor and
    ''' key handling.
    ''' </summary>
    Private Enum ProcessMode
        [End] = 0
        Begin
    End Enum

#End Region
#Region "変数"
    '#####################################################################################################
    '   変数定義
    '#####################################################################################################
    Public Const PstrShok90 As String = "90"            '食品分類
    Public Const PintKenky999 As Integer = 999          '表示順（券売機名称）
    Public Const PintHoknjo999 As Integer = 999         '保健所排除区分
    ''' <summary>
    ''' Control that receives focus at load, after cancel and after every print run; Form_Load sets
    ''' it to the start school-code field.
    ''' </summary>
    Private PobjTopControl As Control                   '初期カーソル
    ''' <summary>
    ''' Filled from the parameter record in Sub_CLR_Body_INIT; it stays 0 when that record can't be
    ''' read.
    ''' </summary>
    Private Pdec税率 As Decimal = 0
    ''' <summary>
    ''' Set from the same parameter record as the tax rate, through ObjToInt.
    ''' </summary>
    Private Pintパターン対象区分 As Decimal = 0
    ''' <summary>
    ''' When True, closing skips the confirmation prompt and goes straight to Sub_Dispose.
    ''' </summary>
    Private FLG_起動エラー As Boolean = False
    ''' <summary>
    ''' Read and reset by ProcessKeyPreview around the F10 close path.
    ''' </summary>
    Private isF10_Processed As Boolean = False
    Private _コマンドライン引数() As String
    Public Property コマンドライン引数() As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(ByVal value As String())
            _コマンドライン引数 = value
        End Set
    End Property
    Private _W印刷設定 As W印刷設定
    ''' <summary>
    ''' Print settings object passed unchanged to PrintAction in Fnc_Print.
    ''' </summary>
    Public Property W印刷設定() As W印刷設定
        Get
            Return _W印刷設定
        End Get
        Set(ByVal value As W印刷設定)
            _W印刷設定 = value
        End Set
    End Property
#End Region
#Region "定数(オペガイ一覧)"
    '#####################################################################################################
    '   定数定義（オペガイ一覧）
    '#####################################################################################################
    Private Class OpeGuide
        Public Shared MSG_001 As String = "献立を学校別・日別に出力する。"
        Public Shared MSG_002 As String = "期間は年月日で、食事区分は１～３を入力。"
        Public Shared MSG_003 As String = "範囲を入力して下さい。"
        Public Shared MSG_004 As String = "指定した範囲が処理の対象となります。"
        Public Shared MSG_005 As String = "入力した項目はＯＫですか。"
        Public Shared MSG_006 As String = "印刷（F5）キーを押してください。(終了→ＰＦ１０)"
        Public Shared MSG_007 As String = "処理中..."
        Public Shared MSG_008 As String = "期間がおかしい。"
        Public Shared MSG_009 As String = "学校コードがおかしい。"
        Public Shared MSG_010 As String = "指定された期間がおかしい。"
        Public Shared MSG_011 As String = "食事区分がおかしい。"
        Public Shared MSG_012 As String = "連番がおかしい。"
    End Class
#End Region
#Region "定数(エラー)"
    '#####################################################################################################
    '   定数定義（エラー）()
    '#####################################################################################################
    Private Const CdtmErr_日付 As Date = #1/1/1900#
#End Region
#Region "定数(ｸﾞﾘｯﾄﾞ関連)"
    '#####################################################################################################
    '   定数定義（ｸﾞﾘｯﾄﾞ関連)
    '#####################################################################################################
    Private Class GridDT列名
        ''' <summary>
        ''' Column names of the print table. Several carry a trailing space and the later ones a
        ''' leading tab; the row writers index columns by literal strings, which must match these
        ''' exactly or the DataRow indexer throws.
        ''' </summary>
        Public Const PAGE As String = "PAGE "
        Public Const ROW As String = "ROW "
        Public Const SDKCODE As String = "SDKCODE "
        Public Const SDKYMD As String = "SDKYMD "
        Public Const SDKSYOKB As String = "SDKSYOKB "      '食事区分DIV
        ''' <summary>
        ''' Unlike the names around it, SDKTAIKB has no trailing space, so the row writers look it
        ''' up as plain SDKTAIKB.
        ''' </summary>
        Public Const SDKTAIKB As String = "SDKTAIKB"
        Public Const SDKKONKB As String = "SDKKONKB "
        Public Const SDKYOBIKBN1 As String = "SDKYOBIKBN1"
        Public Const SDMRCODE As String = "SDMRCODE"
        Public Const SDMSCODE As String = "SDMSCODE"
        Public Const SDMKIKAK As String = "SDMKIKAK "
        Public Const SDMCODE As String = "SDMCODE"
        Public Const SDMFUBAN As String = "SDMFUBAN"
        Public Const KONNM1 As String = "KONNM1"
        Public Const KONNM2 As String = "KONNM2"
        Public Const 料理コード As String = "料理コード"
        Public Const 料理名 As String = "料理名"
        Public Const 年 As String = "年"
        Public Const 月 As String = "月"
        Public Const 日 As String = "日"
        ''' <summary>
        ''' From here on every name starts with a tab character; the row writers rebuild each one as
        ''' an empty string plus vbTab plus the name.
        ''' </summary>
        Public Const 曜日 As String = vbTab & "曜日"
        Public Const MEISAI As String = vbTab & "MEISAI"
        Public Const EATTIME As String = vbTab & "EATTIME"
        Public Const 出力日付 As String = vbTab & "出力日付"
        Public Const 元号 As String = vbTab & "元号"
        Public Const 元号略 As String = vbTab & "元号略"
        Public Const 和歴年 As String = vbTab & "和歴年"
        Public Const 和歴年文字列 As String = vbTab & "和歴年文字列"
        Public Const SDMRYORIMEI As String = vbTab & "SDMRYORIMEI"
        Public Const SDMGNBKB As String = vbTab & "SDMGNBKB"
        Public Const SDMGSUU As String = vbTab & "SDMGSUU"
        Public Const SDMKOSU As String = vbTab & "SDMKOSU"
        Public Const FODSEIBN23 As String = vbTab & "FODSEIBN23"
        Public Const FODNAME As String = vbTab & "FODNAME"
        Public Const SYOJU As String = vbTab & "SYOJU"
        Public Const SHOMI As String = vbTab & "SHOMI"
        Public Const TANTAI As String = vbTab & "TANTAI"
        Public Const TANI As String = vbTab & "TANI"
        ''' <summary>
        ''' Twenty-seven allergy columns, paired with the twenty-seven name columns below; both sets
        ''' are copied as strings from the fetched rows.
        ''' </summary>
        Public Const ARERUGI1 As String = vbTab & "ARERUGI1"
        Public Const ARERUGI2 As String = vbTab & "ARERUGI2"
        Public Const ARERUGI3 As String = vbTab & "ARERUGI3"
        Public Const ARERUGI4 As String = vbTab & "ARERUGI4"
        Public Const ARERUGI5 As String = vbTab & "ARERUGI5"
        Public Const ARERUGI6 As String = vbTab & "ARERUGI6"
        Public Const ARERUGI7 As String = vbTab & "ARERUGI7"
        Public Const ARERUGI8 As String = vbTab & "ARERUGI8"
        Public Const ARERUGI9 As String = vbTab & "ARERUGI9"
        Public Const ARERUGI10 As String = vbTab & "ARERUGI10"
        Public Const ARERUGI11 As String = vbTab & "ARERUGI11"
        Public Const ARERUGI12 As String = vbTab & "ARERUGI12"
        Public Const ARERUGI13 As String = vbTab & "ARERUGI13"
        Public Const ARERUGI14 As String = vbTab & "ARERUGI14"
        Public Const ARERUGI15 As String = vbTab & "ARERUGI15"
        Public Const ARERUGI16 As String = vbTab & "ARERUGI16"
        Public Const ARERUGI17 As String = vbTab & "ARERUGI17"
        Public Const ARERUGI18 As String = vbTab & "ARERUGI18"
        Public Const ARERUGI19 As String = vbTab & "ARERUGI19"
        Public Const ARERUGI20 As String = vbTab & "ARERUGI20"
        Public Const ARERUGI21 As String = vbTab & "ARERUGI21"
        Public Const ARERUGI22 As String = vbTab & "ARERUGI22"
        Public Const ARERUGI23 As String = vbTab & "ARERUGI23"
        Public Const ARERUGI24 As String = vbTab & "ARERUGI24"
        Public Const ARERUGI25 As String = vbTab & "ARERUGI25"
        Public Const ARERUGI26 As String = vbTab & "ARERUGI26"
        Public Const ARERUGI27 As String = vbTab & "ARERUGI27"
        Public Const ARERUGINM1 As String = vbTab & "ARERUGINM1"
        Public Const ARERUGINM2 As String = vbTab & "ARERUGINM2"
        Public Const ARERUGINM3 As String = vbTab & "ARERUGINM3"
        Public Const ARERUGINM4 As String = vbTab & "ARERUGINM4"
        Public Const ARERUGINM5 As String = vbTab & "ARERUGINM5"
        Public Const ARERUGINM6 As String = vbTab & "ARERUGINM6"
        Public Const ARERUGINM7 As String = vbTab & "ARERUGINM7"
        Public Const ARERUGINM8 As String = vbTab & "ARERUGINM8"
        Public Const ARERUGINM9 As String = vbTab & "ARERUGINM9"
        Public Const ARERUGINM10 As String = vbTab & "ARERUGINM10"
        Public Const ARERUGINM11 As String = vbTab & "ARERUGINM11"
        Public Const ARERUGINM12 As String = vbTab & "ARERUGINM12"
        Public Const ARERUGINM13 As String = vbTab & "ARERUGINM13"
        Public Const ARERUGINM14 As String = vbTab & "ARERUGINM14"
        Public Const ARERUGINM15 As String = vbTab & "ARERUGINM15"
        Public Const ARERUGINM16 As String = vbTab & "ARERUGINM16"
        Public Const ARERUGINM17 As String = vbTab & "ARERUGINM17"
        Public Const ARERUGINM18 As String = vbTab & "ARERUGINM18"
        Public Const ARERUGINM19 As String = vbTab & "ARERUGINM19"
        Public Const ARERUGINM20 As String = vbTab & "ARERUGINM20"
        Public Const ARERUGINM21 As String = vbTab & "ARERUGINM21"
        Public Const ARERUGINM22 As String = vbTab & "ARERUGINM22"
        Public Const ARERUGINM23 As String = vbTab & "ARERUGINM23"
        Public Const ARERUGINM24 As String = vbTab & "ARERUGINM24"
        Public Const ARERUGINM25 As String = vbTab & "ARERUGINM25"
        Public Const ARERUGINM26 As String = vbTab & "ARERUGINM26"
        Public Const ARERUGINM27 As String = vbTab & "ARERUGINM27"
    End Class
#End Region
#Region "初期処理()"
    '#####################################################################################################
    '   初期処理()
    '#####################################################################################################

#Region "初期処理_プログラム別（Fnc_INI_Program）"
    '-------------------------------------------------------------------
    ' 機能      : 初期処理_プログラム別（Fnc_INI_Program）
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Function Fnc_INI_Program() As Returns
        ' Always succeeds; no program-specific setup is done.
        Return Returns.C_OK
    End Function
#End Region

#Region "Sub_INI_Shortcut（Sub_INI_Shortcut）"
    '-------------------------------------------------------------------
    ' 機能      : Sub_INI_Shortcut（Sub_INI_Shortcut）
    ' 返り値    : なし
    ' 機能説明  : Sub_INI_Shortcut
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Sub_INI_Shortcut()
        ' Registers the function keys that the shortcut component intercepts. Only F4, F5, F9 and
        ' F10 are mapped to buttons in GcShortcut1_ShortcutKeyDown; F6 and F8 are still captured
        ' there and marked handled without any action.
        GcShortcut1.ShortcutKeys.Add(Keys.F4)
        GcShortcut1.ShortcutKeys.Add(Keys.F5)
        GcShortcut1.ShortcutKeys.Add(Keys.F6)
        GcShortcut1.ShortcutKeys.Add(Keys.F8)
        GcShortcut1.ShortcutKeys.Add(Keys.F9)
        GcShortcut1.ShortcutKeys.Add(Keys.F10)
    End Sub
#End Region


#End Region

#Region "アクション処理()"
    '#####################################################################################################
    '   アクション処理()
    '#####################################################################################################

#Region "ＳＨｏｒｔｃｕｔイベント(GcShortcut1_ShortcutKeyDown)"
    '-------------------------------------------------------------------
    ' 機能      : ＳＨｏｒｔｃｕｔイベント(GcShortcut1_ShortcutKeyDown)
    '
    ' 返り値    :
    '
    ' 機能説明  :
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Only the active window reacts, so the keys don't trigger buttons while a dialog or
        ' another form has focus. Every registered key, mapped or not, is then marked handled.
        If Me Is ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F4
                    ' PerformClick sends the key through the same click handler and re-entry guard
                    ' as a mouse click; a disabled button, as during printing, ignores it.
                    gcbプレビュー.PerformClick()
                Case Keys.F5
                    gcb印刷.PerformClick()
                Case Keys.F9
                    gcb取消.PerformClick()
                Case Keys.F10
                    gcb終了.PerformClick()
            End Select
            e.Handled = True
        End If
    End Sub
#End Region

#Region "プレビューボタン押下(gcbプレビュー_Click)"
    '-------------------------------------------------------------------
    ' 機能      : プレビューボタン押下(gcbプレビュー_Click)
    '
    ' 返り値    :
    '
    ' 機能説明  :
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub gcbプレビュー_Click(sender As Object, e As EventArgs) Handles gcbプレビュー.Click
        Try
            ' Begin returns On when another action already holds the guard, for example a second
            ' F4 while a preview is still running, and this click is dropped.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.[On] Then
                Return
            End If

            Try
                ' Same report path as printing, only with the preview mode.
                Sub_ACT_リスト(ItsPrint_AR.PrintOpen.PrintMode.Preview)
            Finally
                ' Releasing in Finally restores the cursor, KeyPreview and the guard state even
                ' when the report step throws; without it every later action would be refused.
                Fnc_ControlPracticable(ProcessMode.[End])
            End Try
        Catch ex As Exception
            ' Exceptions from the guard or the report end here and are shown, not rethrown.
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "印刷ボタン押下(gcb印刷_Click)"
    '-------------------------------------------------------------------
    ' 機能      : 印刷ボタン押下(gcb印刷_Click)
    '
    ' 返り値    :
    '
    ' 機能説明  :
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub gcb印刷_Click(sender As Object, e As EventArgs) Handles gcb印刷.Click
        Try

            ' Same guard pattern as the preview button; a running action makes this click return
            ' at once.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Return
            End If
            Try
                ' Print mode sends the report to the printer instead of the preview window.
                Sub_ACT_リスト(ItsPrint_AR.PrintOpen.PrintMode.Print)
            Finally
                ' Released in Finally for the same reason as in the preview handler.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "取消ボタン押下(gcb取消_Click)"
    '-------------------------------------------------------------------
    ' 機能      : 取消ボタン押下(gcb取消_Click)
    '
    ' 返り値    :
    '
    ' 機能説明  :
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click

        Try
            ' The guard keeps a cancel from resetting the fields while a print is still running.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.[On] Then
                Return
            End If

            Try
                ' Sub_ACT_取消 asks for confirmation itself before touching the fields.
                Sub_ACT_取消()
            Finally
                Fnc_ControlPracticable(ProcessMode.[End])
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "終了ボタン押下(gcb終了_Click)"
    '-------------------------------------------------------------------
    ' 機能      : 終了ボタン押下(gcb終了_Click)
    '
    ' 返り値    :
    '
    ' 機能説明  :
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        Try
            ' Closing doesn't take the guard; FormClosing asks for confirmation unless the
            ' start-up error flag is set.
            Sub_ACT_終了()

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    '------------------------------------------------------------------------------
    ' 機能      : (ProcessKeyPreview)  
    '
    ' 返り値    :
    '
    ' 機能説明  :
    '
    ' 備考      :
    '------------------------------------------------------------------------------
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' Message 260 is WM_SYSKEYDOWN, which F10 produces as a system key. When that message
        ' carries F10 and the flag is False, the form closes directly from here, going through the
        ' same FormClosing confirmation.
        If m.WParam = Keys.F10 AndAlso Not isF10_Processed AndAlso m.Msg = 260 Then
            'F10キーのKey_DownとKEY_PREVIEWを同時に処理するための制御
            Sub_ACT_終了()
        End If
        ' The flag is cleared for every previewed message, whether or not F10 closed the form
        ' above.
        isF10_Processed = False
        ' The base call keeps the normal key preview processing for every key.
        Return MyBase.ProcessKeyPreview(m)
    End Function
#End Region

#End Region

#Region "フォームイベント()"
    '#####################################################################################################
    '   フォームイベント()
    '#####################################################################################################

#Region "Form_Loadイベント(Form_Load)"
    '-------------------------------------------------------------------
    ' 機能      : Form_Loadイベント(Form_Load)
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 初期処理を実行する。
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Form_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Order matters: Sub_CLR_Body empties year and month before Sub_CLR_Body_INIT refills them
        ' from the parameter record and derives the first and last day, and the form is shown
        ' before focusing because Focus has no effect on a control that isn't visible yet.
        Try
            'コントロールの共通設定
            SetIniForm(Me, GcStylePlus1)
            'ショートカット設定
            Call Sub_INI_Shortcut()

            'ヘッダ部
            Me.Text = CstrTitleText
            ' Title shown in the header container as well as in the window caption.
            Me.TitleContainerCtrl1.TitleText = CstrTitleText

            'クリア処理（ヘッダー部、ボディー部、コントロール部）
            Call Sub_CLR_Head()
            Call Sub_CLR_Ctrl()
            Call Sub_CLR_Body()
            Call Sub_CLR_Body_INIT()
            ' Body panel enabled explicitly; the individual fields are switched by
            ' Sub_Enabled_Control below.
            Me.cntBody.Enabled = True

            'フォーム処理
            MyBase.Show()
            ' Focus goes to the form first, then to the start school-code field through
            ' PobjTopControl.
            Me.Focus()
            'カーソル位置セット
            PobjTopControl = gcn学校コードFR
            PobjTopControl.Focus()

            ' Initial mode enables every field and button and writes the guide texts into the
            ' labels.
            Call Sub_Enabled_Control(実行モード.初期状態)

            ''選択項目のフォーカス〜ESC処理の設定
            SelectText(Me)

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "Form_KeyDownイベント(Form_KeyDown)"
    '-------------------------------------------------------------------
    ' 機能      : Form_KeyDownイベント(Form_KeyDown)
    '
    ' 返り値    : なし
    '
    ' 機能説明  : キーイベント制御
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Form_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Every key reaching the form's KeyDown is marked handled. For keys meant for child
        ' controls this only fires while KeyPreview is True, which Fnc_ControlPracticable sets
        ' during an action, so keystrokes are swallowed until the action ends.
        Try
            '全てのキーイベント(KeyDown)を制御（独自処理を記述）
            '制御対象キーは Handled を True にしてください
            e.Handled = True
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "FormClosingイベント(Form_FormClosing)"
    '-------------------------------------------------------------------
    ' 機能      : FormClosingイベント(Form_FormClosing)
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 終了処理を行う。終了時の問い合わせメッセージ制御
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Form_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any exception while closing is discarded, so the close goes on or stays cancelled as it
        ' was already set.
        Try
            ' Does nothing when another handler already cancelled the close.
            If e.Cancel = False Then
                ' After a start-up error the form closes without asking.
                If FLG_起動エラー = True Then
                    Call Sub_Dispose()
                Else
                    ' The confirmation dialog decides: OK runs cleanup and lets the close go on.
                    If AskMsg.MessageDsp(AskMsg.種別.終了, ItsAppBase.Common.ProgramName) = System.Windows.Forms.DialogResult.OK Then
                        Call Sub_Dispose()
                    Else
                        ' Keeps the form open and puts the cursor back in the year field.
                        e.Cancel = True
                        'フォーカス設定
                        gcn期間年.Focus()
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub
#End Region

#Region "コントロールイベント()"
    '#####################################################################################################
    '   コントロールイベント()
    '#####################################################################################################

#Region "コントロールダブルクリック処理(Body_Controls_DoubleClick)"
    '-------------------------------------------------------------------
    ' 機能      : コントロールダブルクリック処理(Body_Controls_DoubleClick)
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Body_Controls_DoubleClick(sender As Object, e As EventArgs) Handles gcn学校コードFR.DoubleClick, gcn学校コードTO.DoubleClick
        Try
            ' Sub_ACT_検索 picks its target by ActiveControl rather than by sender, so it acts on
            ' whichever school-code field holds focus.
            If sender Is gcn学校コードFR Or sender Is gcn学校コードTO Then
                Sub_ACT_検索()
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "コントロールキーダウン処理(Body_Controls_KeyDown)"
    '-------------------------------------------------------------------
    ' 機能      : コントロールキーダウン処理(Body_Controls_KeyDown)
    '
    ' 返り値    : なし
    '
    ' 機能説明  : E-ENTER
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Body_Controls_KeyDown(
        sender As Object, e As System.Windows.Forms.KeyEventArgs
    ) Handles gcn学校コードFR.KeyDown,
            gcn学校コードTO.KeyDown,
            gcn期間年.KeyDown, gcn期間月.KeyDown, gcn期間日FR.KeyDown, gcn期間日TO.KeyDown,
            gcn食事区分FR.KeyDown, gcn食事区分TO.KeyDown, gcn連番FR.KeyDown, gcn連番TO.KeyDown

        ' Enter walks the fields in screen order. Each block runs its field's check and moves
        ' focus on; a failed check leaves focus where the check put it and jumps to Finally
        ' through Exit Try.
        Try
            If e.KeyCode = Keys.Enter Then
                ' Handled stops the Enter key from reaching the control's own processing after
                ' focus has moved.
                e.Handled = True
                ' Only one block matches because sender stays fixed for the event, so moving focus
                ' inside one block never triggers the next one.
                Try
                    '学校コードFR
                    If sender Is gcn学校コードFR Then
                        ''入力チェック
                        If Fnc_CHK_学校コードFR() <> Returns.C_OK Then Exit Try

                        'フォーカス設定
                        gcn学校コードTO.Focus()
                    End If
                    '学校コードTO
                    If sender Is gcn学校コードTO Then
                        ''入力チェック
                        If Fnc_CHK_学校コードTO() <> Returns.C_OK Then Exit Try

                        'フォーカス設定
                        gcn期間年.Focus()
                    End If
                    '期間年
                    If sender Is gcn期間年 Then
                        ''入力チェック
                        If Fnc_CHK_期間年() <> Returns.C_OK Then Exit Try

                        'フォーカス設定
                        gcn期間月.Focus()
                    End If
                    '期間月
                    If sender Is gcn期間月 Then
                        ''入力チェック
                        If Fnc_CHK_期間月() <> Returns.C_OK Then Exit Try

                        'フォーカス設定
                        gcn期間日FR.Focus()
                    End If
                    '期間日FR
                    If sender Is gcn期間日FR Then
                        ''入力チェック
                        If Fnc_CHK_期間日FR() <> Returns.C_OK Then Exit Try

                        'フォーカス設定
                        gcn期間日TO.Focus()
                    End If
                    '期間日TO
                    If sender Is gcn期間日TO Then
                        ''入力チェック
                        If Fnc_CHK_期間日TO() <> Returns.C_OK Then Exit Try

                        'フォーカス設定
                        gcn食事区分FR.Focus()
                    End If
                    '食事区分
                    If sender Is gcn食事区分FR Then
                        ''入力チェック
                        If Fnc_CHK_食事区分FR() <> Returns.C_OK Then Exit Try

                        'フォーカス設定
                        gcn食事区分TO.Focus()
                    End If
                    ' The end meal-category check also writes the default 2 into an empty end
                    ' field before comparing.
                    If sender Is gcn食事区分TO Then
                        ''入力チェック
                        If Fnc_CHK_食事区分TO() <> Returns.C_OK Then Exit Try

                        'フォーカス設定
                        gcn連番FR.Focus()
                    End If
                    '連番FR
                    If sender Is gcn連番FR Then

                        'フォーカス設定
                        gcn連番TO.Focus()
                    End If
                    '連番TO
                    If sender Is gcn連番TO Then
                        ''入力チェック
                        If Fnc_CHK_連番TO() <> Returns.C_OK Then Exit Try

                        'フォーカス設定
                        gcb印刷.Focus()
                    End If

                Finally
                    '選択項目のフォーカス〜ESC処理の設定
                    SelectText(Me)
                End Try
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#End Region

#Region "メインメソッド()"
    '#####################################################################################################
    '   メインメソッド()
    '#####################################################################################################

#Region "後始末()"
    '-------------------------------------------------------------------
    ' 機能      : 後始末()
    '
    ' 返り値    : なし
    '
    ' 機能説明  :
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Sub_Dispose()
        '必要な後処理を行う。終了メッセージ表示前に処理を継続します。
    End Sub
#End Region

#Region "BeginProcess()"
    '-------------------------------------------------------------------
    ' 機能      : BeginProcess()
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 排他 一連処理の開始を宣言します。
    '
    ' 備考      : アクション処理　先頭
    '-------------------------------------------------------------------
    Private _ProcessState As ProcessState '処理状態
    ''' <summary>
    ''' Re-entry guard shared by the preview, print and cancel handlers. Begin claims the single
    ''' _ProcessState flag, turns on KeyPreview so Form_KeyDown swallows keys, and shows the wait
    ''' cursor; End undoes all three.
    ''' </summary>
    Private Function Fnc_ControlPracticable(enmMode As ProcessMode) As ProcessState
        If enmMode = ProcessMode.Begin Then
            ' Already held: report On without touching anything, so the caller returns and the
            ' running action keeps its own state.
            If _ProcessState = ProcessState.On Then
                Return ProcessState.On
            Else
                _ProcessState = ProcessState.On
                Me.KeyPreview = True
                Me.Cursor = Cursors.WaitCursor
                ' Refresh repaints at once so the wait cursor shows before the work starts on the
                ' UI thread.
                Me.Refresh()
            End If
        Else
            Select Case enmMode
                Case ProcessMode.End
                    Me.Cursor = Cursors.Default
                    ' Because DoEvents runs before KeyPreview is turned off, keys queued during
                    ' the action are dispatched while Form_KeyDown still marks them handled.
                    Application.DoEvents()
                    Me.KeyPreview = False
                    _ProcessState = ProcessState.Off
                Case Else
            End Select
        End If
        ' A Begin that claimed the guard and every End return Off; only a Begin that found the
        ' guard held returns On.
        Return ProcessState.Off
    End Function
#End Region

#Region "アクション処理()"
    '#####################################################################################################
    '   アクション処理()
    '#####################################################################################################

#Region "一覧検索処理()"
    '-------------------------------------------------------------------
    ' 機能      : 一覧検索処理()
    '
    ' 返り値    : なし
    '
    ' 機能説明  :
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Sub_ACT_検索()
        ' Ret starts at Cancel, so no field is written unless the search reports OK.
        Dim Ret As Returns_Search = Returns_Search.Cancel

        ' Only the two school-code fields open the school list; with any other active control
        ' nothing happens except the final SelectText.
        If Me.ActiveControl Is gcn学校コードFR Then
            Using PobjFDSCHOOLHD As New FDSCHOOLHD
                Using PobjSearch As New Search
                    ' The search dialog fills the passed entity; its SCHCODE is copied into the
                    ' field only when the result is OK. The search object is disposed first, while
                    ' the entity stays alive until its own Using ends.
                    Ret = PobjSearch.search学校一覧(PobjFDSCHOOLHD)
                End Using
                If Ret = Returns_Search.OK Then
                    gcn学校コードFR.Value = PobjFDSCHOOLHD.SCHCODE
                End If
            End Using
        ElseIf Me.ActiveControl Is gcn学校コードTO Then
            Using PobjFDSCHOOLHD As New FDSCHOOLHD
                Using PobjSearch As New Search
                    Ret = PobjSearch.search学校一覧(PobjFDSCHOOLHD)
                End Using
                If Ret = Returns_Search.OK Then
                    gcn学校コードTO.Value = PobjFDSCHOOLHD.SCHCODE
                End If
            End Using
        End If
        '呼出元に戻る(元画面に値を戻す)
        '選択項目のフォーカス〜ESC処理の設定
        SelectText(Me)
    End Sub
#End Region
#Region "取消処理()"
    '-------------------------------------------------------------------
    ' 機能      : 取消処理()
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 未登録の場合は、初期処理〜フォーカスセット
    ' 機能説明  : 登録済データがある場合は、登録済データを読込〜フォーカスセット
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Sub_ACT_取消()
        ' On OK the body fields are reset and the period is reloaded from the parameter record,
        ' exactly as at load; on any other answer the entries stay as they are.
        If AskMsg.MessageDsp(AskMsg.種別.取消, ItsAppBase.Common.ProgramName) = System.Windows.Forms.DialogResult.OK Then
            '画面項目クリア（ボディー部）
            Call Sub_CLR_Body()
            Call Sub_CLR_Body_INIT()

            ' Restores the initial enabled state and guide texts before focus returns to the start
            ' field.
            Call Sub_Enabled_Control(実行モード.初期状態)
            'カーソル位置設定
            PobjTopControl.Focus()

        End If
        '選択項目のフォーカス〜ESC処理の設定
        SelectText(Me)
    End Sub
#End Region
#Region "終了処理()"
    '-------------------------------------------------------------------
    ' 機能      : 終了処理()
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Sub_ACT_終了()
        ' Close raises FormClosing, where the confirmation and cleanup happen.
        Me.Close()
    End Sub
#End Region

#Region "リスト出力()"
    '-------------------------------------------------------------------
    ' 機能      : リスト出力()
    '
    ' 返り値    : なし
    '
    ' 機能説明  :
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Sub_ACT_リスト(enm印刷区分 As ItsPrint_AR.PrintOpen.PrintMode)
        ' Runs the full validation first. A failure has already shown its message (or none) and
        ' moved focus, and the method then only reapplies SelectText.
        If Fnc_CHK_Body() = Returns.C_OK Then

            With Me
                ' Print mode disables every field and button and shows the processing text while
                ' the report is built.
                Call Sub_Enabled_Control(実行モード.印刷)
                Try
                    Using dttDT As New DataTable
                        ' Fnc_Create_PrintDT returns an empty table with the print schema; it is
                        ' filled by Sub_Creat_帳票データ and disposed after printing.
                        Using dttPrint As DataTable = Fnc_Create_PrintDT()
                            ' Result codes: C_OK means rows with a non-zero count, C_完了 means
                            ' nothing matched, and any other code is a read failure.
                            Select Case Fnc_DB_Get対象データ(dttDT)
                                Case Returns.C_OK
                                    Sub_Creat_帳票データ(dttDT, dttPrint)
                                    ' Exit Sub still passes through Finally and both Using blocks,
                                    ' so the controls are re-enabled and the tables disposed;
                                    ' Fnc_Print has already shown its own error.
                                    If Fnc_Print(enm印刷区分, dttPrint) <> Returns.C_OK Then Exit Sub
                                Case Returns.C_完了
                                    'Error
                                    MessageID = ItsAppBase.SysMsg.ID.C_メッセージID_説明表示2
                                    MessageItem2 = ItsAppBase.Common.ProgramName
                                    MessageDsp()

                                Case Else

                                    'Error
                                    MessageID = ItsAppBase.SysMsg.ID.C_メッセージID_GetError
                                    ' Read failure: the message names the print-data read as the
                                    ' failing step.
                                    MessageItem1 = "印刷データの読込"
                                    MessageDsp()

                            End Select
                        End Using
                    End Using
                Finally
                    ' Runs on every path out of the Try, including exceptions, so the screen is
                    ' never left disabled.
                    Call Sub_Enabled_Control(実行モード.初期状態)
                    'カーソル位置設定
                    PobjTopControl.Focus()
                End Try
            End With
        End If
        '選択項目のフォーカス〜ESC処理の設定
        SelectText(Me)
    End Sub

    ''' <summary>
    ''' Resolves the report layout file, loads it and hands layout plus data to the shared print
    ''' routine. Returns C_NG after showing a message when the layout can't be found, otherwise C_OK
    ''' once PrintAction returns.
    ''' </summary>
    Private Function Fnc_Print(enm印刷区分 As ItsPrint_AR.PrintOpen.PrintMode, objDT As DataTable) As Returns
        Dim strレポートファイル As String = String.Empty

        Using CLS帳票管理 As New Master(), obj帳票管理 As New AppC帳票管理
            ' The layout file name comes from the form-management master keyed by ProgramID and 0;
            ' a missing record ends the print with a system-environment message and C_NG.
            If CLS帳票管理.getC帳票管理(ItsAppBase.Common.ProgramID, 0, obj帳票管理) = Returns.C_OK Then
                strレポートファイル = obj帳票管理.レポートファイル
            Else
                'Error
                MessageID = ItsAppBase.SysMsg.ID.DB_SystemError2014
                MessageItem1 = "帳票管理マスタが登録されていません。[" & ItsAppBase.Common.ProgramID & "]"
                MessageItem2 = "システム環境エラー"
                MessageDsp()
                Return Returns.C_NG
            End If
        End Using

        ' The stored name is relative to the configured report folder.
        Dim strFullFileName As String = System.IO.Path.Combine(ItsAppBase.Common.ReportFilePath, strレポートファイル)
        ' A missing file is reported with both the file name and the folder searched, then C_NG.
        If Not System.IO.File.Exists(strFullFileName) Then
            'Error
            MessageID = ItsAppBase.SysMsg.ID.DB_SystemError2014
            MessageItem1 = "レポートファイル[" & strレポートファイル & "]が存在しません。" & Chars.CrLf & "指定フォルダ[" & ItsAppBase.Common.ReportFilePath & "]"
            MessageItem2 = "エラー"
            MessageDsp()
            Return Returns.C_NG
        Else
            Using objReport As New GrapeCity.ActiveReports.SectionReport
                Using fs As New System.Xml.XmlTextReader(strFullFileName)
                    ' With XmlResolver set to Nothing, the reader resolves no external DTDs or
                    ' entities while parsing the layout.
                    fs.XmlResolver = Nothing
                    objReport.LoadLayout(fs)
                    fs.Close()
                    ' PrintAction receives the mode, list title, loaded layout, print settings,
                    ' data table and this form as owner; the two Boolean arguments are passed as
                    ' they stand.
                    ItsPrint_AR.PrintOpen.PrintAction(enm印刷区分, CstrListTitle, objReport, Me.W印刷設定, objDT, Me, False, True)
                    Return Returns.C_OK
                End Using
            End Using
        End If
    End Function

#End Region
#End Region
#End Region

#Region "チェック処理()"
    '#####################################################################################################
    '   チェック処理()
    '#####################################################################################################

#Region "入力チェック(Fnc_CHK_Body)"
    '-------------------------------------------------------------------
    ' 機能      : 入力チェック(Fnc_CHK_Body)
    '
    ' 返り値    : sys.C_OK        :正常
    '             sys.C_NG        :入力エラーあり
    '
    ' 機能説明  : 
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Function Fnc_CHK_Body() As Returns

        ' Checks stop at the first failure, which has already set focus. Several checks also write
        ' defaults into empty fields (school end 999999, meal categories 2, serial end 99), so
        ' running this changes what the screen shows; the month is checked before the year here.
        If Fnc_CHK_学校コードFR() <> Returns.C_OK Then Return Returns.C_NG
        If Fnc_CHK_学校コードTO() <> Returns.C_OK Then Return Returns.C_NG
        If Fnc_CHK_期間月() <> Returns.C_OK Then Return Returns.C_NG
        If Fnc_CHK_期間年() <> Returns.C_OK Then Return Returns.C_NG
        If Fnc_CHK_期間日FR() <> Returns.C_OK Then Return Returns.C_NG
        If Fnc_CHK_期間日TO() <> Returns.C_OK Then Return Returns.C_NG
        If Fnc_CHK_食事区分FR() <> Returns.C_OK Then Return Returns.C_NG
        If Fnc_CHK_食事区分TO() <> Returns.C_OK Then Return Returns.C_NG
        ' The serial start field has no check of its own; only the end check compares both serial
        ' fields.
        If Fnc_CHK_連番TO() <> Returns.C_OK Then Return Returns.C_NG

        ' Reaching here means every field passed and all defaults have been written.
        Return Returns.C_OK

    End Function
#End Region

#Region "入力チェック(Fnc_CHK_学校コードFR)"
    '-------------------------------------------------------------------
    ' 機能      : Fnc_CHK_学校コードFR
    '
    ' 返り値    : sys.C_OK        :正常
    '             sys.C_NG        :入力エラーあり
    '
    ' 機能説明  : 
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Function Fnc_CHK_学校コードFR() As Returns
        ' An empty start school code becomes 0; every value passes this check.
        If gcn学校コードFR.Value = 0 Or gcn学校コードFR.Value Is Nothing Then
            gcn学校コードFR.Value = 0
        End If
        Return Returns.C_OK
    End Function
#End Region

#Region "入力チェック(Fnc_CHK_学校コードTO)"
    '-------------------------------------------------------------------
    ' 機能      : Fnc_CHK_学校コードTO
    '
    ' 返り値    : sys.C_OK        :正常
    '             sys.C_NG        :入力エラーあり
    '
    ' 機能説明  : 
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Function Fnc_CHK_学校コードTO() As Returns
        ' An empty end code becomes 999999, so leaving both fields empty covers codes 0 to 999999.
        If gcn学校コードTO.Value = 0 Or gcn学校コードTO.Value Is Nothing Then
            gcn学校コードTO.Value = 999999
        End If

        Dim intFR As Integer
        Dim intTO As Integer
        intFR = ItsAppBase.SysValope.ObjToInt(gcn学校コードFR.Value)
        intTO = ItsAppBase.SysValope.ObjToInt(gcn学校コードTO.Value)
        ' Example: start 120 and end 100 give 120 > 100, the from-greater-than-to message, focus
        ' on the end field and C_NG.
        If intFR > intTO Then
            'Error
            MessageID = ItsAppBase.SysMsg.ID.C_メッセージID_IllegalThanTo
            MessageItem2 = CstrTitleText
            MessageDsp()
            'フォーカス設定
            gcn学校コードTO.Focus()
            Return Returns.C_NG
        End If

        Return Returns.C_OK
    End Function
    Private Function Fnc_CHK_対象コード() As Returns

        ' An empty or zero start meal category fails with focus moved to that field and no
        ' message.
        If gcn食事区分FR.Value Is Nothing OrElse gcn食事区分FR.Value = 0 Then
            gcn食事区分FR.Focus()
            Return Returns.C_NG
        End If

        Return Returns.C_OK

    End Function
#End Region

#Region "入力チェック(Fnc_CHK_期間年)"
    '-------------------------------------------------------------------
    ' 機能      : Fnc_CHK_期間年
    '
    ' 返り値    : sys.C_OK        :正常
    '             sys.C_NG        :入力エラーあり
    '
    ' 機能説明  : 
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Function Fnc_CHK_期間年() As Returns

        ' Only a value that converts to 0 is rejected, silently with focus moved; the range and
        ' validity of the year are left to the day checks, which parse the full date.
        If ItsAppBase.SysValope.ObjToInt(gcn期間年.Value) = 0 Then
            gcn期間年.Focus()
            Return Returns.C_NG
        End If

        Return Returns.C_OK

    End Function
#End Region

#Region "入力チェック(Fnc_CHK_期間月)"
    '-------------------------------------------------------------------
    ' 機能      : Fnc_CHK_期間月
    '
    ' 返り値    : sys.C_OK        :正常
    '             sys.C_NG        :入力エラーあり
    '
    ' 機能説明  : 
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Function Fnc_CHK_期間月() As Returns
        ' Example: month 13 passes here but makes both day checks fail when year/13/day doesn't
        ' parse.
        If ItsAppBase.SysValope.ObjToInt(gcn期間月.Value) = 0 Then
            gcn期間月.Focus()
            Return Returns.C_NG
        End If

        Return Returns.C_OK

    End Function
#End Region

#Region "入力チェック(Fnc_CHK_期間日FR)"
    '-------------------------------------------------------------------
    ' 機能      : Fnc_CHK_期間日FR
    '
    ' 返り値    : sys.C_OK        :正常
    '             sys.C_NG        :入力エラーあり
    '
    ' 機能説明  : 
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Function Fnc_CHK_期間日FR() As Returns
        Dim intTO As Integer = ItsAppBase.SysValope.ObjToInt(gcn期間日TO.Value)
        Dim intFR As Integer = ItsAppBase.SysValope.ObjToInt(gcn期間日FR.Value)
        Dim strTarget As String = String.Empty
        Dim dtmTarget As Date
        ' A start day that converts to 0 fails silently, with focus on the field.
        If intFR = 0 Then
            'Error
            gcn期間日FR.Focus()
            Return Returns.C_NG
        End If
        ' The date is assembled from the raw field values as year/month/day and parsed; for
        ' example day 31 with month 4 doesn't parse and shows the out-of-range message.
        strTarget = gcn期間年.Value & "/" & gcn期間月.Value & "/" & gcn期間日FR.Value
        If ItsAppBase.SysValope.ObjTryToDate(strTarget, dtmTarget) <> Returns.C_OK Then
            MessageID = ItsAppBase.SysMsg.ID.C_メッセージID_IllegalOut
            MessageItem2 = CstrTitleText
            MessageDsp()
            gcn期間日FR.Focus()
            Return Returns.C_NG
        End If
        ' Compared with the end day as currently entered; an end day that converts to 0 makes
        ' every non-zero start day fail here.
        If intTO < intFR Then
            'Error
            MessageID = ItsAppBase.SysMsg.ID.C_メッセージID_IllegalOut
            MessageItem2 = CstrTitleText
            MessageDsp()
            gcn期間日FR.Focus()
            Return Returns.C_NG
        End If

        Return Returns.C_OK

    End Function
#End Region

#Region "入力チェック(Fnc_CHK_期間日TO)"
    '-------------------------------------------------------------------
    ' 機能      : Fnc_CHK_期間日TO
    '
    ' 返り値    : sys.C_OK        :正常
    '             sys.C_NG        :入力エラーあり
    '
    ' 機能説明  : 
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Function Fnc_CHK_期間日TO() As Returns
        Dim intTO As Integer = ItsAppBase.SysValope.ObjToInt(gcn期間日TO.Value)
        Dim intFR As Integer = ItsAppBase.SysValope.ObjToInt(gcn期間日FR.Value)
        Dim strTarget As String = String.Empty
        Dim dtmTarget As Date
        ' Unlike the start day, a zero end day shows the out-of-range message before focus moves.
        If intTO = 0 Then
            'Error
            MessageID = ItsAppBase.SysMsg.ID.C_メッセージID_IllegalOut
            MessageItem2 = CstrTitleText
            MessageDsp()
            gcn期間日TO.Focus()
            Return Returns.C_NG
        End If
        strTarget = gcn期間年.Value & "/" & gcn期間月.Value & "/" & gcn期間日TO.Value
        ' An unparsable end date fails without a message, for example day 30 with month 2.
        If ItsAppBase.SysValope.ObjTryToDate(strTarget, dtmTarget) <> Returns.C_OK Then
            gcn期間日TO.Focus()
            Return Returns.C_NG
        End If
        ' Example: start day 15 and end day 10 give 10 < 15, the out-of-range message and focus on
        ' the end day.
        If intTO < intFR Then
            'Error
            MessageID = ItsAppBase.SysMsg.ID.C_メッセージID_IllegalOut
            MessageItem2 = CstrTitleText
            MessageDsp()
            gcn期間日TO.Focus()
            Return Returns.C_NG
        End If

        Return Returns.C_OK

    End Function
#End Region

#Region "入力チェック(Fnc_CHK_食事区分FR)"
    '-------------------------------------------------------------------
    ' 機能      : Fnc_CHK_食事区分FR
    '
    ' 返り値    : sys.C_OK        :正常
    '             sys.C_NG        :入力エラーあり
    '
    ' 機能説明  : 
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Function Fnc_CHK_食事区分FR() As Returns

        ' An empty or zero start category defaults to 2; this check never rejects a value.
        If ItsAppBase.SysValope.ObjToInt(gcn食事区分FR.Value) = 0 Then
            gcn食事区分FR.Value = 2
        End If

        Return Returns.C_OK

    End Function
#End Region

#Region "入力チェック(Fnc_CHK_食事区分TO)"
    '-------------------------------------------------------------------
    ' 機能      : Fnc_CHK_食事区分TO
    '
    ' 返り値    : sys.C_OK        :正常
    '             sys.C_NG        :入力エラーあり
    '
    ' 機能説明  : 
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Function Fnc_CHK_食事区分TO() As Returns
        Dim intFR As Integer
        Dim intTO As Integer
        intFR = ItsAppBase.SysValope.ObjToInt(gcn食事区分FR.Value)
        intTO = ItsAppBase.SysValope.ObjToInt(gcn食事区分TO.Value)
        ' An empty end category defaults to 2 and is read back so the comparison uses the value
        ' just written.
        If intTO = 0 Then
            gcn食事区分TO.Value = 2
            intTO = ItsAppBase.SysValope.ObjToInt(gcn食事区分TO.Value)
        End If
        ' Example: start 3 with an empty end gives end 2, and 2 < 3 shows the from/to message with
        ' focus on the end field.
        If intTO < intFR Then
            'Error
            MessageID = ItsAppBase.SysMsg.ID.C_メッセージID_IllegalThanTo
            MessageItem2 = CstrTitleText
            MessageDsp()
            'フォーカス設定
            gcn食事区分TO.Focus()
            Return Returns.C_NG
        End If

        Return Returns.C_OK

    End Function
#End Region

#Region "入力チェック(Fnc_CHK_連番TO)"
    '-------------------------------------------------------------------
    ' 機能      : Fnc_CHK_連番TO
    '
    ' 返り値    : sys.C_OK        :正常
    '             sys.C_NG        :入力エラーあり
    '
    ' 機能説明  : 
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Function Fnc_CHK_連番TO() As Returns
        Dim intFR As Integer
        Dim intTO As Integer
        intFR = ItsAppBase.SysValope.ObjToInt(gcn連番FR.Value)
        intTO = ItsAppBase.SysValope.ObjToInt(gcn連番TO.Value)
        ' An empty end serial becomes 99, read back for the comparison below.
        If intTO = 0 Then
            gcn連番TO.Value = 99
            intTO = ItsAppBase.SysValope.ObjToInt(gcn連番TO.Value)
        End If
        ' Example: start serial 5 and end serial 3 give 3 < 5 and the from/to message.
        If intTO < intFR Then
            'Error
            MessageID = ItsAppBase.SysMsg.ID.C_メッセージID_IllegalThanTo
            MessageItem2 = CstrTitleText
            MessageDsp()
            'フォーカス設定
            gcn連番TO.Focus()
            Return Returns.C_NG
        End If

        Return Returns.C_OK

    End Function
#End Region

#End Region

#Region "DB読込()"
    '#####################################################################################################
    '   DB読込()
    '#####################################################################################################

#Region "献立試案予定日読込処理()"
    '-------------------------------------------------------------------
    ' 機能      : Sub_Set_献立試案予定日()
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 対象献立試案のヘッダ部の内容を取得する。
    '
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Sub_Get献立試案予定日(ByRef dtm期間日FR As Date, ByRef dtm期間日TO As Date)
        'ヘッダ部ﾃﾞｰﾀ読込
        Using DataAcc As New ItsAppBase.DataAccess(ItsAppBase.DataAccess.DBConnection.APDB)
            ' Reads the planned dates for the year-month in the fields and returns them through
            ' the two ByRef dates: the first row's SIAYMD as start, the last row's as end.
            Using paramSP As New ItsAppBase.DataParam_SQLServer
                Dim strTargetYYMM As String = String.Empty
                '入力された照会年月を項目に設定
                strTargetYYMM = gcn期間年.Value & Convert.ToInt32(gcn期間月.Value).ToString("00")

                ' The key is the year's digits followed by a two-digit month, e.g. month 4 appends
                ' 04; an empty month converts to 0 through Convert.ToInt32 and appends 00.
                paramSP.Add_In("@i年月", strTargetYYMM)

                Using dttDT As New DataTable
                    Select Case DataAcc.SP_GetData("LANBENOAS100Get献立試案予定日", paramSP, dttDT)
                        Case Returns.C_OK
                            ' The first and last rows give the range, so the result follows the
                            ' row order the stored procedure returns; an unparsable value becomes
                            ' the CdtmErr_日付 error date.
                            If ItsAppBase.SysValope.ObjTryToDate(dttDT.Rows(0)("SIAYMD"), dtm期間日FR) <> Returns.C_OK Then dtm期間日FR = CdtmErr_日付
                            If ItsAppBase.SysValope.ObjTryToDate(dttDT.Rows(dttDT.Rows.Count - 1)("SIAYMD"), dtm期間日TO) <> Returns.C_OK Then dtm期間日TO = CdtmErr_日付
                        ' No rows: both dates become the CdtmErr_日付 error date.
                        Case Returns.C_完了
                            dtm期間日FR = CdtmErr_日付
                            dtm期間日TO = CdtmErr_日付
                        ' Any other result leaves both dates exactly as the caller passed them.
                        Case Else
                    End Select
                End Using
            End Using
        End Using
    End Sub
#End Region

#Region "Fnc_DB_Get対象データ(Fnc_DB_Get対象データ)"
    '-------------------------------------------------------------------
    ' 機能      : Fnc_DB_Get対象データ(Fnc_DB_Get対象データ)
    '
    ' 返り値    : =C_OK：正常　=C_完了：該当データ無し
    '
    ' 機能説明  : クエリーを実行し、結果をデータセットに返す
    '             
    ' 備考      : 
    '-------------------------------------------------------------------
    Private Function Fnc_DB_Get対象データ(ByRef dttData As DataTable) As Returns
        ' Runs the report query with the screen's ranges and fills the caller's table. Returns
        ' C_OK only when the call succeeds and the output count is non-zero, C_完了 for no data and
        ' C_NG for any other result.
        Using dacEntity As New ItsAppBase.DataAccess(ItsAppBase.DataAccess.DBConnection.APDB)
            Using PobjParam As New ItsAppBase.DataParam_SQLServer

                'パラメータ設定
                Call Sub_DB_SetParam(PobjParam)

                ' Added after Sub_DB_SetParam because that method clears the parameter list first;
                ' an output added earlier would be lost.
                PobjParam.Add_Out("@s件数", 0, SqlDbType.Int)

                '*** SP実行(対象データ読込) ***
                Select Case dacEntity.SP_GetData("LANBENOAS000Get帳票データ", PobjParam, dttData)
                    Case Returns.C_OK
                        ' A successful call with a zero count is reported as no data, the same as
                        ' C_完了.
                        If ItsAppBase.SysValope.ObjToInt(PobjParam.Item("@s件数").Value) = 0 Then
                            Return Returns.C_完了
                        End If
                    Case Returns.C_完了
                        Return Returns.C_完了
                    ' Any other result from the data layer is reported as a read error.
                    Case Else
                        'エラー
                        Return Returns.C_NG
                End Select
            End Using
        End Using
        ' Reached only when the call returned C_OK with a non-zero count.
        Return Returns.C_OK
    End Function
    Private Sub Sub_DB_SetParam(ByRef objParam As ItsAppBase.DataParam_SQLServer)
        With objParam
            '**************************
            '*   パラメター情報設定   *
            '**************************
            Dim strTarget As String = String.Empty
            ' Clearing first means a reused parameter object never carries duplicate names from an
            ' earlier call.
            .Item.Clear()
            strTarget = String.Empty
            ' パラメーター設定
            Dim dtm期間FR As Date
            Dim dtm期間TO As Date
            ' An unparsable period, e.g. with an empty day, is sent as the CdtmErr_日付 error date
            ' rather than failing here; Fnc_CHK_Body rejects such input before the print path gets
            ' here.
            If ItsAppBase.SysValope.ObjTryToDate(gcn期間年.Value & "/" & gcn期間月.Value & "/" & gcn期間日FR.Value, dtm期間FR) <> Returns.C_OK Then
                dtm期間FR = CdtmErr_日付
            End If
            If ItsAppBase.SysValope.ObjTryToDate(gcn期間年.Value & "/" & gcn期間月.Value & "/" & gcn期間日TO.Value, dtm期間TO) <> Returns.C_OK Then
                dtm期間TO = CdtmErr_日付
            End If

            ' Eight bounds follow in pairs: school codes, period dates, meal categories and
            ' serials, each converted with ObjToInt except the two dates.
            .Add_In("@i学校CDFR", ItsAppBase.SysValope.ObjToInt(gcn学校コードFR.Value))
            .Add_In("@i学校CDTO", ItsAppBase.SysValope.ObjToInt(gcn学校コードTO.Value))
            .Add_In("@i期間FR", dtm期間FR)
            .Add_In("@i期間TO", dtm期間TO)
            .Add_In("@i食事区分FR", ItsAppBase.SysValope.ObjToInt(gcn食事区分FR.Value))
            .Add_In("@i食事区分TO", ItsAppBase.SysValope.ObjToInt(gcn食事区分TO.Value))
            .Add_In("@i連番FR", ItsAppBase.SysValope.ObjToInt(gcn連番FR.Value))
            .Add_In("@i連番TO", ItsAppBase.SysValope.ObjToInt(gcn連番TO.Value))

        End With
    End Sub
#End Region

#End Region

#Region "入力項目制御()"
    '#####################################################################################################
    '   入力項目制御()
    '#####################################################################################################

#Region "入力項目クリア処理(Sub_CLR_Head)"
    '-------------------------------------------------------------------
    ' 機能      : 入力項目クリア処理(Sub_CLR_Head)
    '
    ' 返り値    : なし
    '
    ' 機能説明  :
    '
    '           :
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Sub_CLR_Head()
        ' Clears the two processing-description labels in the header.
        gcf処理内容1.Text = String.Empty
        gcf処理内容2.Text = String.Empty
    End Sub
#End Region

#Region "入力項目クリア処理(Sub_CLR_Ctrl)"
    '-------------------------------------------------------------------
    ' 機能      : 入力項目クリア処理(Sub_CLR_Ctrl)
    '
    ' 返り値    : なし
    '
    ' 機能説明  :
    '
    '           :
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Sub_CLR_Ctrl()
        ' Clears the two operation-guide labels.
        gcf操作案内1.Text = String.Empty
        gcf操作案内2.Text = String.Empty
    End Sub
#End Region

#Region "入力項目クリア処理(Sub_CLR_Body)"
    '-------------------------------------------------------------------
    ' 機能      : 入力項目クリア処理(Sub_CLR_Body)
    '
    ' 返り値    : なし
    '
    ' 機能説明  :
    '
    '           :
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Sub_CLR_Body()
        ' Resets the body to its widest defaults: school 0 to 999999, meal category 2 to 2, serial
        ' empty to 99. The period fields are emptied here and refilled by Sub_CLR_Body_INIT.
        gcn学校コードFR.Value = 0
        gcn学校コードTO.Value = 999999
        gcn期間年.Value = Nothing
        gcn期間月.Value = Nothing
        gcn期間日FR.Value = Nothing
        gcn期間日TO.Value = Nothing
        gcn食事区分FR.Value = 2
        gcn食事区分TO.Value = 2
        gcn連番FR.Value = Nothing
        gcn連番TO.Value = 99
    End Sub
#End Region

#Region "入力項目クリア処理(Sub_CLR_Body_INIT)"
    '-------------------------------------------------------------------
    ' 機能      : 入力項目クリア処理(Sub_CLR_Body_INIT)
    '
    ' 返り値    : なし
    '
    ' 機能説明  :
    '
    '           :
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Sub_CLR_Body_INIT()
        'パラメータ取得
        Dim dtm期間FR As Date
        Dim dtm期間TO As Date

        ' Reads the parameter record and derives the period fields from it; called after
        ' Sub_CLR_Body at load and on cancel.
        Using PobjMaster As New Master
            Using PobjFDPARAF As New FDPARAF
                ' Year, month, tax rate and pattern value come from the 献立集計フラグ parameter record;
                ' if it can't be read, year and month keep what Sub_CLR_Body left, which is empty.
                If PobjMaster.GetFDPARAF(Master.パラメータ取得区分.献立集計フラグ, PobjFDPARAF) = Returns.C_OK Then
                    gcn期間年.Value = PobjFDPARAF.PARYY2
                    gcn期間月.Value = PobjFDPARAF.PARMM2
                    Pdec税率 = PobjFDPARAF.PARSZEIRITU
                    Pintパターン対象区分 = ItsAppBase.SysValope.ObjToInt(PobjFDPARAF.PARTAISYOKBN)
                End If
            End Using
        End Using
        ' Example: month 4 gives start day 1 and end day 30, the first of the next month minus one
        ' day. If year/month/01 doesn't parse, the CdtmErr_日付 error date gives days 1 and 31.
        If ItsAppBase.SysValope.ObjTryToDate(gcn期間年.Value & "/" & gcn期間月.Value & "/01", dtm期間FR) <> Returns.C_OK Then
            dtm期間FR = CdtmErr_日付
        End If
        dtm期間TO = dtm期間FR.AddMonths(1).AddDays(-1)

        ' Only the day numbers go into the fields; year and month were set above.
        gcn期間日FR.Value = ItsAppBase.SysValope.ObjToInt(dtm期間FR.Day)
        gcn期間日TO.Value = ItsAppBase.SysValope.ObjToInt(dtm期間TO.Day)
    End Sub
#End Region

#Region "制御モードによる項目制御処理(Sub_Enabled_Control)"
    '-------------------------------------------------------------------
    ' 機能      : 制御モードによる項目制御処理(Sub_Enabled_Control)
    '
    ' 返り値    : なし
    '
    ' 機能説明  :
    ' --該当SUB
    '           :
    ' 備考      :
    '-------------------------------------------------------------------
    Private Sub Sub_Enabled_Control(enum実行モード As 実行モード)
        '制御モードに従って、コントロールを制御する。
        With Me
            ' Two modes switch the fields and buttons; 実行 has no case, so passing it changes
            ' nothing except the Refresh.
            Select Case enum実行モード
                ' Initial mode: everything enabled and the four guide texts MSG_001 to MSG_004
                ' shown.
                Case 実行モード.初期状態      '初期状態
                    Me.gcn学校コードFR.Enabled = True
                    Me.gcn学校コードTO.Enabled = True
                    Me.gcn期間年.Enabled = True
                    Me.gcn期間月.Enabled = True
                    Me.gcn期間日FR.Enabled = True
                    Me.gcn期間日TO.Enabled = True
                    Me.gcn食事区分FR.Enabled = True
                    Me.gcn食事区分TO.Enabled = True
                    Me.gcn連番FR.Enabled = True
                    Me.gcn連番TO.Enabled = True
                    Me.gcbプレビュー.Enabled = True
                    Me.gcb印刷.Enabled = True
                    Me.gcb取消.Enabled = True
                    Me.gcb終了.Enabled = True
                    Me.gcf処理内容1.Text = OpeGuide.MSG_001
                    Me.gcf処理内容2.Text = OpeGuide.MSG_002
                    Me.gcf操作案内1.Text = OpeGuide.MSG_003
                    Me.gcf操作案内2.Text = OpeGuide.MSG_004
                ' Print mode disables every field and button, including Exit, and shows only the
                ' processing text.
                Case 実行モード.印刷
                    Me.gcn学校コードFR.Enabled = False
                    Me.gcn学校コードTO.Enabled = False
                    Me.gcn期間年.Enabled = False
                    Me.gcn期間月.Enabled = False
                    Me.gcn期間日FR.Enabled = False
                    Me.gcn期間日TO.Enabled = False
                    Me.gcn食事区分FR.Enabled = False
                    Me.gcn食事区分TO.Enabled = False
                    Me.gcn連番FR.Enabled = False
                    Me.gcn連番TO.Enabled = False
                    Me.gcbプレビュー.Enabled = False
                    Me.gcb印刷.Enabled = False
                    Me.gcb取消.Enabled = False
                    Me.gcb終了.Enabled = False
                    Me.gcf処理内容1.Text = OpeGuide.MSG_001
                    Me.gcf処理内容2.Text = OpeGuide.MSG_002
                    Me.gcf操作案内1.Text = OpeGuide.MSG_007
                    Me.gcf操作案内2.Text = String.Empty
            End Select
            ' Refresh repaints at once so the disabled state and the processing text appear before
            ' the long print step starts.
            .Refresh()
        End With
    End Sub

#End Region
#End Region

    ''' <summary>
    ''' Returns True when the stored procedure reports C_OK for the food code, and False for every
    ''' other result, including errors, so a failed read gives the same answer as no matching
    ''' allergy data.
    ''' </summary>
    Private Function Fnc_CHK_アレルギー(str食品コード As String) As Boolean

        Using dacEntity As New ItsAppBase.DataAccess(ItsAppBase.DataAccess.DBConnection.APDB)
            Using PobjParam As New ItsAppBase.DataParam_SQLServer
                Using dttData As New DataTable
                    PobjParam.Add_In("@i食品コード", str食品コード)

                    Select Case dacEntity.SP_GetData("ELRENOR100S300Check食品アレルギー", PobjParam, dttData)
                        Case Returns.C_OK      '存在した場合
                            Return True
                        Case Else
                            Return False
                    End Select
                End Using
            End Using
        End Using

    End Function

    ''' <summary>
    ''' Byte-based substring in Shift_JIS: iStart is 1-based and iByteSize counts bytes. Example:
    ''' for Aあい the bytes are 1 + 2 + 2 = 5, so MidB(s, 2, 2) returns あ. A start or size past the
    ''' byte length makes GetString throw ArgumentOutOfRangeException, and a cut through a two-byte
    ''' character decodes to a fallback character.
    ''' </summary>
    Public Shared Function MidB(stTarget As String, iStart As Integer, iByteSize As Integer) As String
        Dim objEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

        Dim bytes As Byte()
        bytes = objEnc.GetBytes(stTarget)

        Return objEnc.GetString(bytes, iStart - 1, iByteSize)
    End Function

    ''' <summary>
    ''' Byte length in Shift_JIS, e.g. Aあ gives 1 + 2 = 3; an empty string gives 0.
    ''' </summary>
    Public Shared Function LenB(stTarget As String) As Integer

        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget)

    End Function

#Region "DataTable定義前処理()"
    '#####################################################################################################
    '   生成DataTable定義前処理()
    '#####################################################################################################

    Private Function Fnc_Create_PrintDT() As DataTable

        ' Builds the print schema only; Copy returns an independent table with the same columns,
        ' so the Using block can dispose the template.
        Using paramList As New DataTable

            ' PAGE and ROW are set by the paging in Sub_INSERT_帳票データ and Sub_INSERT空白行, not read
            ' from the data.
            paramList.Columns.Add(GridDT列名.PAGE, GetType(Integer))
            paramList.Columns.Add(GridDT列名.ROW, GetType(Integer))
            paramList.Columns.Add(GridDT列名.SDKCODE, GetType(Integer))
            ' Header keys of one group, copied from the group row so every detail and blank row of
            ' the group carries the same values.
            paramList.Columns.Add(GridDT列名.SDKYMD, GetType(DateTime))
            paramList.Columns.Add(GridDT列名.SDKSYOKB, GetType(Integer))
            paramList.Columns.Add(GridDT列名.SDKTAIKB, GetType(Integer))
            paramList.Columns.Add(GridDT列名.SDKKONKB, GetType(String))
            paramList.Columns.Add(GridDT列名.SDKYOBIKBN1, GetType(Integer))
            paramList.Columns.Add(GridDT列名.SDMRCODE, GetType(Integer))
            paramList.Columns.Add(GridDT列名.SDMSCODE, GetType(String))
            paramList.Columns.Add(GridDT列名.SDMKIKAK, GetType(Integer))
            paramList.Columns.Add(GridDT列名.SDMCODE, GetType(Integer))
            paramList.Columns.Add(GridDT列名.SDMFUBAN, GetType(Integer))
            paramList.Columns.Add(GridDT列名.KONNM1, GetType(String))
            paramList.Columns.Add(GridDT列名.KONNM2, GetType(String))
            paramList.Columns.Add(GridDT列名.料理コード, GetType(String))
            paramList.Columns.Add(GridDT列名.料理名, GetType(String))
            paramList.Columns.Add(GridDT列名.年, GetType(Integer))
            paramList.Columns.Add(GridDT列名.月, GetType(Integer))
            paramList.Columns.Add(GridDT列名.日, GetType(Integer))
            paramList.Columns.Add(GridDT列名.曜日, GetType(String))
            paramList.Columns.Add(GridDT列名.MEISAI, GetType(Integer))
            paramList.Columns.Add(GridDT列名.EATTIME, GetType(String))

            ' Output date and era fields travel with each row; blank rows get the current time and
            ' empty era strings.
            paramList.Columns.Add(GridDT列名.出力日付, GetType(DateTime))
            paramList.Columns.Add(GridDT列名.元号, GetType(String))
            paramList.Columns.Add(GridDT列名.元号略, GetType(String))
            paramList.Columns.Add(GridDT列名.和歴年, GetType(String))
            paramList.Columns.Add(GridDT列名.和歴年文字列, GetType(String))
            paramList.Columns.Add(GridDT列名.SDMRYORIMEI, GetType(String))
            paramList.Columns.Add(GridDT列名.SDMGNBKB, GetType(Integer))
            ' Quantity, count and weight columns are Decimal so fractional amounts survive the
            ' copy.
            paramList.Columns.Add(GridDT列名.SDMGSUU, GetType(Decimal))
            paramList.Columns.Add(GridDT列名.SDMKOSU, GetType(Decimal))
            paramList.Columns.Add(GridDT列名.FODSEIBN23, GetType(Decimal))
            paramList.Columns.Add(GridDT列名.FODNAME, GetType(String))
            paramList.Columns.Add(GridDT列名.SYOJU, GetType(Decimal))
            paramList.Columns.Add(GridDT列名.SHOMI, GetType(Decimal))
            paramList.Columns.Add(GridDT列名.TANTAI, GetType(Decimal))
            paramList.Columns.Add(GridDT列名.TANI, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI1, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI2, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI3, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI4, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI5, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI6, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI7, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI8, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI9, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI10, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI11, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI12, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI13, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI14, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI15, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI16, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI17, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI18, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI19, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI20, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI21, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI22, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI23, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI24, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI25, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI26, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGI27, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM1, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM2, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM3, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM4, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM5, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM6, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM7, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM8, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM9, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM10, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM11, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM12, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM13, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM14, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM15, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM16, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM17, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM18, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM19, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM20, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM21, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM22, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM23, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM24, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM25, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM26, GetType(String))
            paramList.Columns.Add(GridDT列名.ARERUGINM27, GetType(String))
            Return paramList.Copy()

        End Using
    End Function

    ''' <summary>
    ''' Splits the fetched rows into groups by their header keys and writes each group into the
    ''' print table in turn, one group after another, each paged on its own.
    ''' </summary>
    Private Sub Sub_Creat_帳票データ(dttDT As DataTable, ByRef dttPrint As DataTable)

        Dim objSort As DataView = Nothing

        objSort = New DataView(dttDT)

        ' Each distinct combination of the six header keys defines one printed group;
        ' ToTable(True, ...) keeps each combination once.
        Dim ListDT As DataTable = objSort.ToTable(True,
                                                  "SDKTAIKB",
                                                  "SDKCODE",
                                                  "SDKYMD",
                                                  "SDKSYOKB",
                                                  "SDKYOBIKBN1",
                                                  "SDKKONKB")
        For Each drDR As DataRow In ListDT.Rows

            Dim strRowFileter As String = String.Empty
            '条件作成
            strRowFileter = "SDKTAIKB = " & ItsAppBase.SysValope.ObjToInt(drDR("SDKTAIKB"))
            strRowFileter &= " AND SDKCODE = " & ItsAppBase.SysValope.ObjToInt(drDR("SDKCODE"))
            strRowFileter &= " AND SDKYMD = '" & ItsAppBase.SysValope.ObjToStr(drDR("SDKYMD")) & "'"
            strRowFileter &= " AND SDKSYOKB = " & ItsAppBase.SysValope.ObjToInt(drDR("SDKSYOKB"))
            strRowFileter &= " AND SDKYOBIKBN1 = " & ItsAppBase.SysValope.ObjToInt(drDR("SDKYOBIKBN1"))
            strRowFileter &= " AND SDKKONKB = " & ItsAppBase.SysValope.ObjToStr(drDR("SDKKONKB"))

            Dim dttPrintDT As DataTable = Nothing

            ' The same view is reused: setting RowFilter replaces the previous group's filter, and
            ' ToTable copies just the matching rows.
            objSort.RowFilter = strRowFileter
            dttPrintDT = objSort.ToTable
            ' Each call starts its own paging, so every group begins at page 1, row 1.
            Sub_INSERT_帳票データ(drDR, dttPrintDT, dttPrint)

        Next
    End Sub

    Private Sub Sub_INSERT_帳票データ(drDR As DataRow, dttDT As DataTable, ByRef dttPrint As DataTable)
        Dim dr As DataRow
        Dim dtm予定日 As New Date
        Dim dtm出力日付 As DateTime
        ' Page and row restart at 1 for every group, so PAGE counts within a group, not across the
        ' whole report.
        Dim intRow As Integer = 1
        Dim intPage As Integer = 1

        '出力日時はデータの取得日時とする

        ItsAppBase.SysValope.ObjTryToDate(drDR("SDKYMD"), dtm予定日)

        For Each dtDR As DataRow In dttDT.Rows
            ' Parsed for each detail row; the return code of the parse is ignored.
            ItsAppBase.SysValope.ObjTryToDate(dtDR("出力日付"), dtm出力日付)

            dr = dttPrint.NewRow
            'Page1
            dr("PAGE ") = intPage
            'row1
            dr("ROW ") = intRow
            ' Header keys come from the group row drDR, all detail columns from the current detail
            ' row dtDR.
            dr("SDKCODE ") = ItsAppBase.SysValope.ObjToInt(drDR("SDKCODE"))
            dr("SDKYMD ") = dtm予定日
            dr("SDKSYOKB ") = ItsAppBase.SysValope.ObjToInt(drDR("SDKSYOKB"))
            dr("SDKTAIKB") = ItsAppBase.SysValope.ObjToInt(drDR("SDKTAIKB"))
            dr("SDKKONKB ") = drDR("SDKKONKB").ToString
            dr("SDKYOBIKBN1") = ItsAppBase.SysValope.ObjToInt(drDR("SDKYOBIKBN1"))
            dr("SDMRCODE") = ItsAppBase.SysValope.ObjToInt(dtDR("SDMRCODE"))
            dr("SDMSCODE") = dtDR("SDMSCODE").ToString
            dr("SDMKIKAK ") = ItsAppBase.SysValope.ObjToInt(dtDR("SDMKIKAK"))
            dr("SDMCODE") = ItsAppBase.SysValope.ObjToInt(dtDR("SDMCODE"))
            dr("KONNM1") = dtDR("KONNM1").ToString
            dr("KONNM2") = dtDR("KONNM2").ToString
            dr("料理コード") = dtDR("料理コード").ToString
            dr("料理名") = dtDR("料理名").ToString
            dr("年") = ItsAppBase.SysValope.ObjToInt(dtDR("年"))
            dr("月") = ItsAppBase.SysValope.ObjToInt(dtDR("月"))
            dr("日") = ItsAppBase.SysValope.ObjToInt(dtDR("日"))
            ' Tab-prefixed names are spelt out as an empty string plus vbTab plus the name to
            ' match the schema built in Fnc_Create_PrintDT.
            dr("" & vbTab & "曜日") = dtDR("曜日").ToString
            dr("" & vbTab & "MEISAI") = ItsAppBase.SysValope.ObjToInt(dtDR("MEISAI"))
            dr("" & vbTab & "EATTIME") = dtDR("EATTIME").ToString
            dr("" & vbTab & "出力日付") = dtm出力日付
            dr("" & vbTab & "元号") = dtDR("元号").ToString
            dr("" & vbTab & "元号略") = dtDR("元号略").ToString
            dr("" & vbTab & "和歴年") = dtDR("和歴年").ToString
            dr("" & vbTab & "和歴年文字列") = dtDR("和歴年文字列").ToString

            dr("" & vbTab & "SDMRYORIMEI") = dtDR("SDMRYORIMEI").ToString       '料理名(帳票用)
            dr("" & vbTab & "SDMGNBKB") = ItsAppBase.SysValope.ObjToInt(dtDR("SDMGNBKB"))     '原材料区分
            dr("" & vbTab & "SDMGSUU") = ItsAppBase.SysValope.ObjToDec(dtDR("SDMGSUU"))       '原材料数量
            dr("" & vbTab & "SDMKOSU") = ItsAppBase.SysValope.ObjToDec(dtDR("SDMKOSU"))       '個数
            dr("" & vbTab & "FODSEIBN23") = ItsAppBase.SysValope.ObjToDec(dtDR("FODSEIBN23"))   '正味量（芽や外皮、種を除いた重量）/試食量
            dr("" & vbTab & "FODNAME") = dtDR("FODNAME").ToString                               '食品名
            dr("" & vbTab & "SYOJU") = ItsAppBase.SysValope.ObjToDec(dtDR("SYOJU"))           '分量（書中）
            dr("" & vbTab & "SHOMI") = ItsAppBase.SysValope.ObjToDec(dtDR("SHOMI"))           '分量（正味）
            dr("" & vbTab & "TANTAI") = ItsAppBase.SysValope.ObjToDec(dtDR("TANTAI"))         '単体食品重量
            dr("" & vbTab & "TANI") = dtDR("TANI").ToString                                     '単位（書中）
            dr("" & vbTab & "ARERUGI1") = dtDR("ARERUGI1").ToString
            dr("" & vbTab & "ARERUGI2") = dtDR("ARERUGI2").ToString
            dr("" & vbTab & "ARERUGI3") = dtDR("ARERUGI3").ToString
            dr("" & vbTab & "ARERUGI4") = dtDR("ARERUGI4").ToString
            dr("" & vbTab & "ARERUGI5") = dtDR("ARERUGI5").ToString
            dr("" & vbTab & "ARERUGI6") = dtDR("ARERUGI6").ToString
            dr("" & vbTab & "ARERUGI7") = dtDR("ARERUGI7").ToString
            dr("" & vbTab & "ARERUGI8") = dtDR("ARERUGI8").ToString
            dr("" & vbTab & "ARERUGI9") = dtDR("ARERUGI9").ToString
            dr("" & vbTab & "ARERUGI10") = dtDR("ARERUGI10").ToString
            dr("" & vbTab & "ARERUGI11") = dtDR("ARERUGI11").ToString
            dr("" & vbTab & "ARERUGI12") = dtDR("ARERUGI12").ToString
            dr("" & vbTab & "ARERUGI13") = dtDR("ARERUGI13").ToString
            dr("" & vbTab & "ARERUGI14") = dtDR("ARERUGI14").ToString
            dr("" & vbTab & "ARERUGI15") = dtDR("ARERUGI15").ToString
            dr("" & vbTab & "ARERUGI16") = dtDR("ARERUGI16").ToString
            dr("" & vbTab & "ARERUGI17") = dtDR("ARERUGI17").ToString
            dr("" & vbTab & "ARERUGI18") = dtDR("ARERUGI18").ToString
            dr("" & vbTab & "ARERUGI19") = dtDR("ARERUGI19").ToString
            dr("" & vbTab & "ARERUGI20") = dtDR("ARERUGI20").ToString
            dr("" & vbTab & "ARERUGI21") = dtDR("ARERUGI21").ToString
            dr("" & vbTab & "ARERUGI22") = dtDR("ARERUGI22").ToString
            dr("" & vbTab & "ARERUGI23") = dtDR("ARERUGI23").ToString
            dr("" & vbTab & "ARERUGI24") = dtDR("ARERUGI24").ToString
            dr("" & vbTab & "ARERUGI25") = dtDR("ARERUGI25").ToString
            dr("" & vbTab & "ARERUGI26") = dtDR("ARERUGI26").ToString
            dr("" & vbTab & "ARERUGI27") = dtDR("ARERUGI27").ToString
            dr("" & vbTab & "ARERUGINM1") = dtDR("ARERUGINM1").ToString
            dr("" & vbTab & "ARERUGINM2") = dtDR("ARERUGINM2").ToString
            dr("" & vbTab & "ARERUGINM3") = dtDR("ARERUGINM3").ToString
            dr("" & vbTab & "ARERUGINM4") = dtDR("ARERUGINM4").ToString
            dr("" & vbTab & "ARERUGINM5") = dtDR("ARERUGINM5").ToString
            dr("" & vbTab & "ARERUGINM6") = dtDR("ARERUGINM6").ToString
            dr("" & vbTab & "ARERUGINM7") = dtDR("ARERUGINM7").ToString
            dr("" & vbTab & "ARERUGINM8") = dtDR("ARERUGINM8").ToString
            dr("" & vbTab & "ARERUGINM9") = dtDR("ARERUGINM9").ToString
            dr("" & vbTab & "ARERUGINM10") = dtDR("ARERUGINM10").ToString
            dr("" & vbTab & "ARERUGINM11") = dtDR("ARERUGINM11").ToString
            dr("" & vbTab & "ARERUGINM12") = dtDR("ARERUGINM12").ToString
            dr("" & vbTab & "ARERUGINM13") = dtDR("ARERUGINM13").ToString
            dr("" & vbTab & "ARERUGINM14") = dtDR("ARERUGINM14").ToString
            dr("" & vbTab & "ARERUGINM15") = dtDR("ARERUGINM15").ToString
            dr("" & vbTab & "ARERUGINM16") = dtDR("ARERUGINM16").ToString
            dr("" & vbTab & "ARERUGINM17") = dtDR("ARERUGINM17").ToString
            dr("" & vbTab & "ARERUGINM18") = dtDR("ARERUGINM18").ToString
            dr("" & vbTab & "ARERUGINM19") = dtDR("ARERUGINM19").ToString
            dr("" & vbTab & "ARERUGINM20") = dtDR("ARERUGINM20").ToString
            dr("" & vbTab & "ARERUGINM21") = dtDR("ARERUGINM21").ToString
            dr("" & vbTab & "ARERUGINM22") = dtDR("ARERUGINM22").ToString
            dr("" & vbTab & "ARERUGINM23") = dtDR("ARERUGINM23").ToString
            dr("" & vbTab & "ARERUGINM24") = dtDR("ARERUGINM24").ToString
            dr("" & vbTab & "ARERUGINM25") = dtDR("ARERUGINM25").ToString
            dr("" & vbTab & "ARERUGINM26") = dtDR("ARERUGINM26").ToString
            dr("" & vbTab & "ARERUGINM27") = dtDR("ARERUGINM27").ToString

            ' The row is added with the current line number before the counter moves, so the line
            ' number of this row is already fixed.
            dttPrint.Rows.Add(dr)

            If ((intPage - 1) * CintPageRowNum) + intRow < ItsAppBase.SysValope.ObjToInt(dtDR("MEISAI")) Then
                intRow += 1
            End If

            ' Example: row 40 on page 1 with MEISAI 41 gives 40 < 41, row becomes 41, and this
            ' step turns it into page 2, row 1.
            If intRow > CintPageRowNum Then
                'ページ数と行の設定
                intRow = 1              '行は１行目
                intPage += 1            'ページを先にする
            End If
        Next

        If intRow <> CintPageRowNum Then
            intRow += 1
            For intR As Integer = intRow To CintPageRowNum
                Sub_INSERT空白行(drDR, intPage, intR, dttPrint)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Writes one empty line of a group: header keys from the group row, zero in numeric detail
    ''' columns and empty strings in text columns, so the report's columns receive values instead of
    ''' DBNull.
    ''' </summary>
    Private Sub Sub_INSERT空白行(drDR As DataRow, intPAGE As Integer, intRow As Integer, ByRef dttPrint As DataTable)
        Dim dr As DataRow = dttPrint.NewRow
        Dim dtm予定日 As New Date
        ' The same group date as on the detail rows, so blank lines sort and group with them.
        ItsAppBase.SysValope.ObjTryToDate(drDR("SDKYMD"), dtm予定日)

        'Page1
        dr("PAGE ") = intPAGE
        'row1
        dr("ROW ") = intRow
        dr("SDKCODE ") = ItsAppBase.SysValope.ObjToInt(drDR("SDKCODE"))
        dr("SDKYMD ") = dtm予定日
        dr("SDKSYOKB ") = ItsAppBase.SysValope.ObjToInt(drDR("SDKSYOKB"))
        dr("SDKTAIKB") = ItsAppBase.SysValope.ObjToInt(drDR("SDKTAIKB"))
        dr("SDKKONKB ") = drDR("SDKKONKB").ToString
        dr("SDKYOBIKBN1") = ItsAppBase.SysValope.ObjToInt(drDR("SDKYOBIKBN1"))
        dr("SDMRCODE") = 0
        dr("SDMSCODE") = String.Empty '空
        dr("SDMKIKAK ") = 0
        dr("SDMCODE") = 0
        dr("KONNM1") = String.Empty '空
        dr("KONNM2") = String.Empty '空
        dr("料理コード") = String.Empty '空
        dr("料理名") = String.Empty '空
        dr("年") = 0
        dr("月") = 0
        dr("日") = 0
        dr("" & vbTab & "曜日") = String.Empty '空
        dr("" & vbTab & "MEISAI") = 0
        dr("" & vbTab & "EATTIME") = String.Empty '空
        ' Blank rows stamp the current time as the output date, unlike detail rows, which take it
        ' from the fetched data.
        dr("" & vbTab & "出力日付") = Date.Now
        dr("" & vbTab & "元号") = String.Empty
        dr("" & vbTab & "元号略") = String.Empty
        dr("" & vbTab & "和歴年") = String.Empty
        dr("" & vbTab & "和歴年文字列") = String.Empty
        dr("" & vbTab & "SDMRYORIMEI") = String.Empty '空
        dr("" & vbTab & "SDMGNBKB") = 0     '空
        dr("" & vbTab & "SDMGSUU") = 0      '空
        dr("" & vbTab & "SDMKOSU") = 0      '空
        dr("" & vbTab & "FODSEIBN23") = 0   '空
        dr("" & vbTab & "FODNAME") = String.Empty '空
        dr("" & vbTab & "SYOJU") = 0        '空
        dr("" & vbTab & "SHOMI") = 0        '空
        dr("" & vbTab & "TANTAI") = 0       '空
        dr("" & vbTab & "TANI") = String.Empty '空
        dr("" & vbTab & "ARERUGI1") = String.Empty '空
        dr("" & vbTab & "ARERUGI2") = String.Empty '空
        dr("" & vbTab & "ARERUGI3") = String.Empty '空
        dr("" & vbTab & "ARERUGI4") = String.Empty '空
        dr("" & vbTab & "ARERUGI5") = String.Empty '空
        dr("" & vbTab & "ARERUGI6") = String.Empty '空
        dr("" & vbTab & "ARERUGI7") = String.Empty '空
        dr("" & vbTab & "ARERUGI8") = String.Empty '空
        dr("" & vbTab & "ARERUGI9") = String.Empty '空
        dr("" & vbTab & "ARERUGI10") = String.Empty '空
        dr("" & vbTab & "ARERUGI11") = String.Empty '空
        dr("" & vbTab & "ARERUGI12") = String.Empty '空
        dr("" & vbTab & "ARERUGI13") = String.Empty '空
        dr("" & vbTab & "ARERUGI14") = String.Empty '空
        dr("" & vbTab & "ARERUGI15") = String.Empty '空
        dr("" & vbTab & "ARERUGI16") = String.Empty '空
        dr("" & vbTab & "ARERUGI17") = String.Empty '空
        dr("" & vbTab & "ARERUGI18") = String.Empty '空
        dr("" & vbTab & "ARERUGI19") = String.Empty '空
        dr("" & vbTab & "ARERUGI20") = String.Empty '空
        dr("" & vbTab & "ARERUGI21") = String.Empty '空
        dr("" & vbTab & "ARERUGI22") = String.Empty '空
        dr("" & vbTab & "ARERUGI23") = String.Empty '空
        dr("" & vbTab & "ARERUGI24") = String.Empty '空
        dr("" & vbTab & "ARERUGI25") = String.Empty '空
        dr("" & vbTab & "ARERUGI26") = String.Empty '空
        dr("" & vbTab & "ARERUGI27") = String.Empty '空
        dr("" & vbTab & "ARERUGINM1") = String.Empty '空
        dr("" & vbTab & "ARERUGINM2") = String.Empty '空
        dr("" & vbTab & "ARERUGINM3") = String.Empty '空
        dr("" & vbTab & "ARERUGINM4") = String.Empty '空
        dr("" & vbTab & "ARERUGINM5") = String.Empty '空
        dr("" & vbTab & "ARERUGINM6") = String.Empty '空
        dr("" & vbTab & "ARERUGINM7") = String.Empty '空
        dr("" & vbTab & "ARERUGINM8") = String.Empty '空
        dr("" & vbTab & "ARERUGINM9") = String.Empty '空
        dr("" & vbTab & "ARERUGINM10") = String.Empty '空
        dr("" & vbTab & "ARERUGINM11") = String.Empty '空
        dr("" & vbTab & "ARERUGINM12") = String.Empty '空
        dr("" & vbTab & "ARERUGINM13") = String.Empty '空
        dr("" & vbTab & "ARERUGINM14") = String.Empty '空
        dr("" & vbTab & "ARERUGINM15") = String.Empty '空
        dr("" & vbTab & "ARERUGINM16") = String.Empty '空
        dr("" & vbTab & "ARERUGINM17") = String.Empty '空
        dr("" & vbTab & "ARERUGINM18") = String.Empty '空
        dr("" & vbTab & "ARERUGINM19") = String.Empty '空
        dr("" & vbTab & "ARERUGINM20") = String.Empty '空
        dr("" & vbTab & "ARERUGINM21") = String.Empty '空
        dr("" & vbTab & "ARERUGINM22") = String.Empty '空
        dr("" & vbTab & "ARERUGINM23") = String.Empty '空
        dr("" & vbTab & "ARERUGINM24") = String.Empty '空
        dr("" & vbTab & "ARERUGINM25") = String.Empty '空
        dr("" & vbTab & "ARERUGINM26") = String.Empty '空
        dr("" & vbTab & "ARERUGINM27") = String.Empty '空

        ' Added at the position given by the caller's page and line, after the group's detail
        ' rows.
        dttPrint.Rows.Add(dr)
    End Sub
#End Region

End Class
