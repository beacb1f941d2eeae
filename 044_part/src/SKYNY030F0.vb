' Provides a screen for entering suppliers' bid unit prices per estimate category for the
' processing month. Enter on the supplier field validates both header codes and loads rows from a
' stored procedure into the MultiRow grid. The edited prices and remarks are then saved whole
' through a second procedure, while the Excel import saves per category straight to the database
' without using the grid. Each button action runs between Fnc_ControlPracticable Begin and End,
' which blocks re-entry. The month text set in gcf処理日付 at load is parsed back by character
' position in both database methods and in the import.
Option Compare Text

Imports GrapeCity.Win.MultiRow

''' <summary>
''' Option Compare Text above makes every String comparison in this class case-insensitive,
''' including the control-name checks in Sub_SET_Buttom and ProcessCmdKey and the Select Case on
''' grid cell names. The form has two modes: header entry, with cntHead enabled and gmrGrid
''' disabled, and detail entry, reached by a successful read, with the reverse. Cancel, retry and
''' import all return it to header entry.
''' </summary>
Public Class SKYNY030F0

#Region "定数"

    ' *************************************************************************************************
    ' * 定数定義
    ' *************************************************************************************************
    Private Const CintTagErr_数値コード As Integer = -9
    ''' <summary>
    ''' Detail rows per page of the Excel estimate request; in Sub_ACT_取込 a page-row counter that
    ''' passes this value moves reading on to the next page.
    ''' </summary>
    Private Const CintMRowNum As Integer = 25
    ''' <summary>
    ''' Row stride of one Excel page. Page n starts at sheet row 31*(n-1), its category code sits 2
    ''' rows in and its first detail row 5 rows in, so page 2 reads its category at row 33 and its
    ''' details from row 36.
    ''' </summary>
    Private Const CintPRowNum As Integer = 31

    ' *************************************************************************************************
    ' * ｸﾞﾘｯﾄﾞ列名定数定義
    ' *************************************************************************************************
    ''' <summary>
    ''' 見積情報列名（DataSourceのカラム名）
    ''' </summary>
    Private Class 見積情報列名
        Public Const 番号 As String = "MITSEQNO"
        Public Const 区 As String = "MITNYUSATU"
        Public Const 食品名 As String = "FODNAME"                      '2015/02/19 追加
        Public Const 発注用食品名 As String = "FODHACYUMEI"            '2015/02/19 追加
        Public Const 規格名 As String = "MITKIKMEI"                    '2015/02/19 追加
        Public Const メーカー As String = "MITMAKER"                   '2015/02/19 追加
        Public Const 数量 As String = "MITSURYOU"                      '2015/02/19 追加
        Public Const 単位 As String = "MITKIKTANIMEI"                  '2015/02/19 追加
        Public Const 応札単価 As String = "KAITANKA"
        Public Const 備考 As String = "KAIBIKO"
    End Class
    ''' <summary>
    ''' GridのCell名（MultiRowのセル名）
    ''' </summary>
    Private Class GridCell名
        ''' <summary>
        ''' Cell names in the grid template. gmrGrid_Enter, the editing-control Enter handling,
        ''' Sub_B最終項目_PressArrow and ProcessCmdKey all target or match cells by these names, so
        ''' renaming a template cell means changing it here too.
        ''' </summary>
        Public Const 応札単価 As String = "gcn応札単価"
        Public Const 備考 As String = "gct備考"
    End Class

#End Region

#Region "列挙体定義"

    '-- 読込区分 --------------------------------------------------------------------------------------------
    Private Enum Enm読込区分
        カレントコード = 0
        前コード = 1
        次コード = 2
    End Enum

    '-- 処理制御 --------------------------------------------------------------------------------------------
    Private Enum ProcessMode
        [End] = 0
        Begin = 1
    End Enum

    '-- 処理可能状態 ----------------------------------------------------------------------------------------
    Private Enum ProcessState
        ''' <summary>
        ''' Returned by Fnc_ControlPracticable: On from a Begin call means another action still
        ''' holds the busy state, and the caller must return without calling End.
        ''' </summary>
        [Off] = 0
        [On] = 1
    End Enum

#End Region

#Region "変数定義"

    ' *************************************************************************************************
    ' * 変数定義
    ' *************************************************************************************************
    Private PobjTopControl As System.Windows.Forms.Control '-- 制御用 --------------------------------------------------------------------------
    ''' <summary>
    ''' Holds a grid cell name, set only in gmrGrid_Enter. It therefore reflects the cell chosen
    ''' when focus entered the grid, not later moves; ProcessCmdKey reads it to keep Left from
    ''' leaving the first price cell.
    ''' </summary>
    Public strCName As String = "" '制御用

    '-- フラグ制御用 ----------------------------------------------------------------------------------------
    Private FLG_Gridチェック済 As Boolean
    ''' <summary>
    ''' FLG_Gridチェック済 above is a one-shot flag that makes the next gmrGrid_CellValidating skip its
    ''' commit. FLG_起動エラー is set before Close when startup fails, so Form_FormClosing closes without
    ''' asking for confirmation.
    ''' </summary>
    Private FLG_起動エラー As Boolean = False
    ''' <summary>
    ''' True at startup and after cancel, False after retry. Sub_SET_Buttom reads it only while
    ''' focus is on the category field, where True disables register, cancel and retry.
    ''' </summary>
    Private FLG_Fkey As Boolean = True
    ''' <summary>
    ''' Checked in ProcessKeyPreview before closing on F10; that method resets it to False after
    ''' every previewed message.
    ''' </summary>
    Private isF10_Processed As Boolean = False
    Public Property コマンドライン引数 As String()

    '-- 処理制御 --------------------------------------------------------------------------------------------
    Private _ProcessState As ProcessState  '処理可能状態

#End Region

#Region "帳票定義体"

    ' *************************************************************************************************
    ' * 帳票定義体
    ' *************************************************************************************************

#End Region

#Region "プログラム制御"

    '***************************************************************************************************
    '*　メソッド名      ：　プログラム制御 ※INI
    '*
    '*  機能            ：　プログラムの定形スタイルを行います。
    '*　引数            ： 
    '*　戻り値          ：　Void 
    '*
    '***************************************************************************************************
    Private Function Fnc_INI_Program() As ItsAppBase.SysConst.Returns

        ' ****************************************************************************************
        ' * プログラム制御を行います。
        ' ****************************************************************************************
        Return ItsAppBase.SysConst.Returns.ExitSuccess   '正常

    End Function

#End Region

#Region "初期処理"

    '***************************************************************************************************
    '*　メソッド名      ：　画面初期処理 ※INI
    '*
    '*  機能            ：　画面初期動作を行います。
    '*　引数            ： 
    '*　戻り値          ：　Void 
    '*
    '***************************************************************************************************
    Private Sub Sub_INI_Shortcut()

        ' ****************************************************************************************
        ' * ショートカットキー制御
        ' ****************************************************************************************
        With Me.GcShortcut1.ShortcutKeys
            ' Registers the four function keys with GcShortcut1 so GcShortcut1_ShortcutKeyDown
            ' receives them. A key added here without a matching Case there is still marked
            ' handled and does nothing.
            Call .Add(Windows.Forms.Keys.F6)
            Call .Add(Windows.Forms.Keys.F8)
            Call .Add(Windows.Forms.Keys.F9)
            Call .Add(Windows.Forms.Keys.F10)
        End With

    End Sub

    '***************************************************************************************************
    '*　メソッド名      ：　Gridの初期処理 ※INI
    '*
    '*  機能            ：　Gridの初期表示を行います。
    '*　引数            ： 
    '*　戻り値          ：　Void 
    '*
    '***************************************************************************************************
    Private Sub Sub_INI_Grid()

        '#################################################################################################
        '##-- Gridテンプレート設定プロシージャ呼び出し --------------------------------------------------##
        '##     設定モード：新規入力(Entry)                                                             ##
        '##     テンプレート名にはGrid設定に利用したFormの名称をセットします。                           ##
        '#################################################################################################
        Call ItsControls.ControlSettings.SetIniGrid_Entry(New SKYNY030T0, Me.gmrGrid)
        ' Keys.Return and Keys.Enter share one value, so the two lines below replace the grid's
        ' default Enter action with starting an edit.
        With Me.gmrGrid
            .ShortcutKeyManager.Unregister(System.Windows.Forms.Keys.Return)
            .ShortcutKeyManager.Register(GrapeCity.Win.MultiRow.EditingActions.BeginEdit, System.Windows.Forms.Keys.Enter)
            'データソース設定
            Using dttTable As System.Data.DataTable = Fnc_Create_GridDataTable()
                ' The table from Fnc_Create_GridDataTable gives the grid its columns before any
                ' data is read. Later code such as Sub_CLR_Body and Sub_ACT_登録 relies on
                ' DataSource being a DataTable.
                Me.gmrGrid.DataSource = dttTable
            End Using
        End With

    End Sub

    '***************************************************************************************************
    '*　メソッド名      ：　ショートカットキー処理
    '*
    '*  機能            ：　ファンクションキーに対応するボタンの処理を呼び出します。
    '*　引数            ： 
    '*　戻り値          ：　Void 
    '*
    '***************************************************************************************************
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown

        ' Only the active form acts on shortcut keys, so keys pressed while a message box or
        ' search dialog is in front are ignored, and e.Handled is left as it was.
        If Me Is System.Windows.Forms.Form.ActiveForm Then
            ' ****************************************************************************************
            ' * ショートカットキー制御
            ' ****************************************************************************************
            Select Case e.KeyCode

                ' F6 register, F8 retry, F9 cancel, F10 close. PerformClick runs the button's
                ' Click handler, so a key gets the same busy check and error handling as a mouse
                ' click.
                Case Is = Windows.Forms.Keys.F6

                    Call Me.gcb登録.PerformClick()

                Case Is = Windows.Forms.Keys.F8

                    Call Me.gcb再試.PerformClick()

                Case Is = Windows.Forms.Keys.F9

                    Call Me.gcb取消.PerformClick()

                Case Is = Windows.Forms.Keys.F10

                    Call Me.gcb終了.PerformClick()

            End Select

            ' ****************************************************************************************
            ' * ショートカットキー制御
            ' ****************************************************************************************
            e.Handled = True
        End If
    End Sub

#End Region

#Region "ボタン制御"

    '***************************************************************************************************
    '*　メソッド名      ：　登録処理 ※MAIN
    '*
    '*  機能            ：　以下の処理を行ってください。
    '*                  ：　・データベースの場合 -> 初期更新 : ﾃﾞｰﾀのInsert/Update
    '*　引数            ：　Void
    '*　戻り値          ：　Void 
    '*
    '***************************************************************************************************
    Private Sub gcb更新_Click(sender As System.Object, e As System.EventArgs) Handles gcb登録.Click

        Try

            ' Begin returns On only when another action holds the busy state; the handler then
            ' leaves at once and, having taken nothing, must not call End. The inner Finally
            ' releases the state even when the action throws, before the outer Catch shows the
            ' error. The cancel, retry and import handlers below follow the same pattern.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try

                Call Sub_ACT_登録()

            Finally

                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As System.Exception

            '-- Error -----------------------------------------------------------------------------------------------
            Call ItsAppBase.Common.ErrMsgDsp(ex)

        End Try

    End Sub

    '***************************************************************************************************
    '*　メソッド名      ：　取消処理 ※MAIN
    '*
    '*  機能            ：　確認メッセージを表示して、Statusを'--'にする。
    '*　引数            ：　Void
    '*　戻り値          ：　Void 
    '*
    '***************************************************************************************************
    Private Sub gcb取消_Click(sender As System.Object, e As System.EventArgs) Handles gcb取消.Click

        Try

            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                ' True makes Sub_ACT_取消 ask for confirmation, and through Sub_SET_Buttom it keeps
                ' register, cancel and retry disabled once focus is back on the category field.
                FLG_Fkey = True
                Call Sub_ACT_取消(FLG_Fkey)

            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try
        Catch ex As System.Exception

            '-- Error -----------------------------------------------------------------------------------------------
            Call ItsAppBase.Common.ErrMsgDsp(ex)

        End Try

    End Sub

    '***************************************************************************************************
    '*　メソッド名      ：　再試処理 ※MAIN
    '*
    '*  機能            ：　画面から入力した内容を初期状態へと戻します。
    '*　引数            ：　Void
    '*　戻り値          ：　Void 
    '*
    '***************************************************************************************************
    Private Sub gcb削除_Click(sender As System.Object, e As System.EventArgs) Handles gcb再試.Click

        Try

            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try

                ' Retry sets FLG_Fkey False, so the three buttons stay enabled on the category
                ' field afterwards. Unlike cancel, retry keeps the entered codes and the loaded
                ' rows.
                FLG_Fkey = False
                Call Sub_ACT_再試()

            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try
        Catch ex As System.Exception

            '-- Error -----------------------------------------------------------------------------------------------
            Call ItsAppBase.Common.ErrMsgDsp(ex)

        End Try

    End Sub

    '***************************************************************************************************
    '*　メソッド名      ：　終了処理 ※MAIN
    '*
    '*  機能            ：　画面を閉じます。
    '*　引数            ：　Void
    '*　戻り値          ：　Void 
    '*
    '***************************************************************************************************
    Private Sub gcb終了_Click(sender As System.Object, e As System.EventArgs) Handles gcb終了.Click

        Try

            ' Closing skips the busy guard; the confirmation comes from Form_FormClosing.
            Call Sub_ACT_終了()

        Catch ex As System.Exception

            '-- Error -----------------------------------------------------------------------------------------------
            Call ItsAppBase.Common.ErrMsgDsp(ex)

        End Try

    End Sub

    '***************************************************************************************************
    '*　メソッド名      ：　取込処理 ※MAIN
    '*
    '*  機能            ：　見積依頼書（Excel）の取込処理を呼び出します。
    '*　引数            ：　Void
    '*　戻り値          ：　Void 
    '*
    '***************************************************************************************************
    Private Sub gcbフロッピーデータ取込_Click(sender As System.Object, e As System.EventArgs) Handles gcbフロッピーデータ取込.Click

        Try

            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try

                Call Sub_ACT_取込()

            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try
        Catch ex As System.Exception

            '-- Error -----------------------------------------------------------------------------------------------
            Call ItsAppBase.Common.ErrMsgDsp(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Closes the form on F10 when the previewed message number is 260 and isF10_Processed is
    ''' False. It then clears the flag and returns the base class result, so the message continues
    ''' through normal preview handling.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' F10キーのKeyDownイベントと、message pumpでのキー入力処理が重複しないように制御
        If (m.WParam = Keys.F10) AndAlso (isF10_Processed = False) AndAlso (m.Msg = 260) Then
            Call Sub_ACT_終了()
        End If
        ' 戻す
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function

#End Region

#Region "イベント処理"

    '***************************************************************************************************
    '*　メソッド名      　：　Form - Load処理(SKYNY030F0)
    '*
    '*  機能            　：　初期処理を行います。
    '*　引数　　　　　　　：　(In) sender      : コントロールソース
    '*                    ：　(In) e           : イベント引数
    '*　戻り値    　　　　：　Void
    '*
    '***************************************************************************************************
    Private Sub Form_Load(ByVal sender As Object, _
                          ByVal e As System.EventArgs) _
                                   Handles MyBase.Load

        ' Startup order matters. Style and shortcut keys come first, then the grid template, then
        ' the header is cleared before the processing month is fetched. Any failure sets FLG_起動エラー
        ' before Close, so no close confirmation appears.
        Try

            ' ****************************************************************************************
            ' * プログラム制御
            ' ****************************************************************************************
            If (Me.Fnc_INI_Program <> ItsAppBase.SysConst.Returns.ExitSuccess) Then
                ' Fnc_INI_Program returns ExitSuccess unconditionally, so this branch is reached
                ' only if that method is changed.
                Me.FLG_起動エラー = True : Me.Close() : Exit Sub
            End If

            '#################################################################################################
            '##-- Formテンプレート制御スタイルプロシージャ呼び出し ------------------------------------------##
            '#################################################################################################
            Call ItsControls.ControlSettings.SetIniForm(Me, GcStylePlus1)

            ' ****************************************************************************************
            ' * 画面初期処理
            ' ****************************************************************************************
            Call Me.Sub_INI_Shortcut()

            '-- FormのTextにソース名：バージョンを設定
            Me.Text = ItsAppBase.Common.FormTitle

            ' ****************************************************************************************
            ' * Gridの初期処理
            ' ****************************************************************************************
            Call Sub_INI_Grid()

            ' ****************************************************************************************
            ' * 画面クリア処理
            ' ****************************************************************************************
            Call Sub_CLR_Head(True)     'データ部クリア(コード初期値有り)
            ' Runs after Sub_INI_Grid so the bound table exists; on the new, empty grid the
            ' row-count check makes it do nothing.
            Call Sub_CLR_Body()         'ボディー部クリア

            ' ****************************************************************************************
            ' * タイトルクリア処理
            ' ****************************************************************************************
            If Fnc_CLR_Title_INIT() <> ItsAppBase.SysConst.Returns.ExitSuccess Then
                '該当データが存在していないため、終了します。
                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS1006
                ' Reached when the management parameters cannot be read. Without a processing
                ' month, neither the read, the save nor the import can build its date, so the
                ' screen closes.
                ItsAppBase.SysMsg.MessageItem1 = "処理できません。" & ItsAppBase.SysConst.Chars.CrLf _
                                                & "管理情報の入札運用パターンを設定して再実行して下さい。"
                ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                Call ItsAppBase.SysMsg.MessageDsp()
                Me.FLG_起動エラー = True : Me.Close() : Exit Sub
            End If

            '-- 画面構築
            Me.cntTitles.Enabled = True
            Me.cntHead.Enabled = True
            Me.cntButtons1.Enabled = True
            ' Header-entry mode: only the header is editable until Sub_ACT_読込 succeeds and enables
            ' the grid.
            Me.gmrGrid.Enabled = False
            Me.Show()
            '-- フォーカス制御
            Me.Focus()
            ' PobjTopControl keeps the category field so that retry, cancel and import can return
            ' focus to it.
            Me.PobjTopControl = Me.gcnH見積分類
            Me.PobjTopControl.Focus()
            '-- テキストセレクト
            Call ItsControls.ControlSettings.SelectText(Me)

        Catch ex As System.Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)

        End Try

    End Sub

    '***************************************************************************************************
    '*　プロシージャ名    ：　Form - Keydown処理(SKYNY030F0)
    '*                        
    '*  機能              ：　フォームでのKeyDown処理を行います。
    '*  引数              ：　(In) sender      : コントロールソース
    '*                     ：　(In) e           : イベント引数
    '*  戻り値            ：　Void  
    '***************************************************************************************************
    Private Sub Form_KeyDown(ByVal sender As Object, _
                             ByVal e As System.Windows.Forms.KeyEventArgs) _
                                  Handles Me.KeyDown
        ' Marks every key handled. The form raises KeyDown for keys aimed at child controls only
        ' while KeyPreview is True, which Fnc_ControlPracticable sets during an action, so
        ' keystrokes are swallowed while one runs.
        Try

            '最後に必ず、以下の行を設定してください。
            e.Handled = True

        Catch ex As System.Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

    '***************************************************************************************************
    '*　プロシージャ名    ：　Form - FormClosing処理(SKYNY030F0)
    '*
    '*　機能      　　　　：　フォームクローズ時処理を行います。
    '*　引数　　　　　　　：　(In) sender      : コントロールソース
    '*                    ：　(In) e           : イベント引数
    '*　戻り値    　　　　：　Void
    '*
    '***************************************************************************************************
    Private Sub Form_FormClosing(ByVal sender As Object, _
                                 ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                        Handles Me.FormClosing

        Try

            ' A startup failure closes without asking. Otherwise CloseMessageDsp must return OK,
            ' or the close is cancelled. Exceptions here are caught and not shown.
            If e.Cancel = False Then

                If Me.FLG_起動エラー = True Then

                    Call Me.Sub_Dispose()

                Else

                    If ItsCustom.AskMsg.CloseMessageDsp(Me.Text) = System.Windows.Forms.DialogResult.OK Then
                        Call Me.Sub_Dispose()
                    Else
                        e.Cancel = True
                    End If

                End If

            End If

        Catch ex As System.Exception

        End Try

    End Sub

    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

    '***************************************************************************************************
    '*　プロシージャ名    ：　テーマ対応GcStylePlus - StyleChanged処理(SKYNY030F0)
    '*
    '*　機能      　　　　：　テーマ対応ｼｽﾃﾑのためのテーマ関連のｺﾝﾄﾛｰﾙ制御を行う処理です。　
    '*　引数　　　　　　　：　(In) sender      : コントロールソース
    '*                    ：　(In) e           : イベント引数(GrapeCity.Win.Components.StyleChangedEventArgs)
    '*　戻り値    　　　　：　Void 
    '***************************************************************************************************
    Private Sub GcStylePlus1_StyleChanged(sender As System.Object, _
                                          e As GrapeCity.Win.Components.StyleChangedEventArgs) _
                                                Handles GcStylePlus1.StyleChanged

        Try

            Dim enmEvent As GrapeCity.Win.Components.EventState = e.ThemeState

        Catch ex As System.Exception

            Call ItsAppBase.Common.ErrMsgDsp(ex)

        End Try

    End Sub

#End Region

#Region "キー押下処理"

    Private Sub Panel_Enter(sender As Object, e As EventArgs) Handles cntHead.Enter

    End Sub

    ''' <summary>
    ''' Controls - Enter(cntHead)処理
    ''' </summary>
    Private Sub Head_Controls_Enter(sender As Object, e As System.EventArgs) Handles gcnH見積分類.Enter, gcnH応札業者.Enter

        ' Button availability is recomputed whenever a header code field gets focus, because
        ' Sub_SET_Buttom decides by the active control.
        Try

            Call Sub_SET_Buttom()

        Catch ex As Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Head_Controls_DoubleClick(sender As Object, e As EventArgs) Handles gcnH応札業者.DoubleClick, gcnH見積分類.DoubleClick

        Try

            ' Double-click on either code field opens its search dialog. Sub_ACT_検索 picks the
            ' dialog by ActiveControl, not by sender.
            If sender Is gcnH見積分類 Or sender Is gcnH応札業者 Then
                Call Sub_ACT_検索()
            End If

        Catch ex As Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Controls - KeyDown(cntHead)処理
    ''' </summary>
    Private Sub Head_Controls_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles gcnH応札業者.KeyDown, gcnH見積分類.KeyDown

        Try

            If sender Is gcnH見積分類 Then
                ' Only a bare Enter is handled. e.Handled is set before the busy check, so Enter
                ' is swallowed even while another action runs. After a failed category check it is
                ' set back to False so Enter continues to the field's own handling, and focus
                ' stays where Fnc_CHK_H見積分類 put it.
                If e.KeyCode = Windows.Forms.Keys.Enter And Not e.Alt And Not e.Control And Not e.Shift Then
                    e.Handled = True
                    If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                    Try
                        If Fnc_CHK_H見積分類() <> ItsAppBase.SysConst.Returns.ExitSuccess Then
                            e.Handled = False
                        Else
                            Me.gcnH応札業者.Focus()
                        End If
                    Finally
                        Call Fnc_ControlPracticable(ProcessMode.End) '処理不可状態を解除
                        Call Sub_SET_Buttom()
                    End Try

                End If

            ElseIf sender Is gcnH応札業者 Then
                ' Enter on the supplier validates both codes and, when both pass, loads the grid
                ' and switches to detail entry. Sub_SET_Buttom then runs with focus wherever that
                ' left it: in the grid or still in the header.
                If e.KeyCode = Windows.Forms.Keys.Enter And Not e.Alt And Not e.Control And Not e.Shift Then
                    e.Handled = True
                    If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                    Try
                        Call Sub_Head_最終項目Enter()
                    Finally
                        Call Fnc_ControlPracticable(ProcessMode.End) '処理不可状態を解除
                        Call Sub_SET_Buttom()
                    End Try
                End If
            End If

        Catch ex As Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub gcnH応札業者_TextChanged(sender As Object, e As EventArgs) Handles gcnH応札業者.TextChanged

        ' Any change to the supplier code empties the loaded rows, so rows read for the previous
        ' code are not kept. The name label is cleared only when the text is empty; otherwise it
        ' keeps the old name until the code is validated again.
        Call Sub_CLR_Body()
        If Me.gcnH応札業者.Text = String.Empty Then
            Me.gcfH応札業者名.Text = String.Empty
        End If

    End Sub


#End Region

#Region "Grid関連処理"

    ''' <summary>
    ''' Controls - Enter(gmrGrid)処理
    ''' </summary>
    Private Sub gmrGrid_Enter(sender As Object, e As EventArgs) Handles gmrGrid.Enter
        ' Each time the grid gains focus, the current cell is forced to the price cell of row 0,
        ' whatever cell was current before. strCName then records that cell name for
        ' ProcessCmdKey.
        Try

            '--　カレントセルの設定

            gmrGrid.CurrentCellPosition = New CellPosition(0, GridCell名.応札単価)

            Call Sub_SET_Buttom()

            Me.strCName = Me.gmrGrid.CurrentCellPosition.CellName

        Catch ex As Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Controls - CellValidaing(gmrGrid)処理
    ''' </summary>
    Private Sub gmrGrid_CellValidating(sender As Object, e As CellValidatingEventArgs) _
                                                          Handles gmrGrid.CellValidating
        Try

            ' While a button is being clicked, the cell is left uncommitted here; Sub_ACT_登録
            ' commits on its own. A set FLG_Gridチェック済 (from Enter in the editor, or from
            ' Sub_ACT_終了) is cleared without committing again, and any other validation commits
            ' the pending edit.
            If TypeOf Me.ActiveControl Is GrapeCity.Win.Buttons.GcButton Then
                Exit Sub
            End If

            If Me.FLG_Gridチェック済 = True Then
                Me.FLG_Gridチェック済 = False

            Else
                Call gmrGrid.CommitEdit()

                '-- Initial -- 
                Dim ri As Integer = Me.gmrGrid.CurrentCellPosition.RowIndex
                Dim CN As String = Me.gmrGrid.CurrentCellPosition.CellName

            End If

        Catch ex As System.Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Controls - EditingControlShowing(gmrGrid)処理
    ''' </summary>
    Private Sub gmrGrid_EditingControlShowing(sender As Object, e As EditingControlShowingEventArgs) _
                                      Handles gmrGrid.EditingControlShowing
        Try

            '-- KeyDownイベントの追加 --
            Dim objEdit As Control = e.Control
            ' RemoveHandler for a handler that is not attached does nothing, so this pair leaves
            ' exactly one subscription whether the editing control is new or reused.
            If Not (objEdit Is Nothing) Then
                '-- 二重登録となるのを防ぐため、一度削除してからイベントを追加する --
                RemoveHandler objEdit.KeyDown, AddressOf Me.editingControl_KeyDown
                AddHandler objEdit.KeyDown, AddressOf Me.editingControl_KeyDown
            End If

        Catch ex As System.Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Controls - KeyDown(入力コントロール)処理
    ''' </summary>
    ''' <remarks>Button制御処理</remarks>
    Private Sub editingControl_KeyDown(sender As Object, _
                                       e As KeyEventArgs)
        Try

            '-- Initial -- 
            Dim ri As Integer = Me.gmrGrid.CurrentCellPosition.RowIndex
            Dim CN As String = Me.gmrGrid.CurrentCellPosition.CellName

            ' Enter commits and moves on by itself. FLG_Gridチェック済 is set first so the
            ' CellValidating raised by the move does not commit a second time. Both listed cells
            ' move to the next cell; Enter in any other cell commits but stays put.
            If (e.KeyCode = Keys.Enter) Then
                Me.FLG_Gridチェック済 = True
                e.Handled = True
                Call gmrGrid.CommitEdit()

                Select Case CN

                    Case GridCell名.応札単価
                        SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)

                    Case GridCell名.備考
                        SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)

                End Select

            Else

                ' Arrow keys in a text editor: Up and Down always change row, while Left and Right
                ' first move the caret and leave the cell only at its edge. In text of length 3
                ' with the caret at 3, Right ends the edit and moves right; with the caret at 1,
                ' it only moves the caret.
                If TypeOf sender Is GrapeCity.Win.MultiRow.InputMan.GcTextBoxEditingControl Then
                    Dim editingControl As GrapeCity.Win.MultiRow.InputMan.GcTextBoxEditingControl = DirectCast(sender, GrapeCity.Win.MultiRow.InputMan.GcTextBoxEditingControl)

                    Select Case e.KeyCode
                        Case Keys.Up
                            e.Handled = True
                            GrapeCity.Win.MultiRow.SelectionActions.MoveUp.Execute(gmrGrid)

                        Case Keys.Down
                            e.Handled = True
                            GrapeCity.Win.MultiRow.SelectionActions.MoveDown.Execute(gmrGrid)

                        Case Keys.Left
                            If editingControl.SelectionStart <> 0 Then Exit Select
                            e.Handled = True
                            ' EndEdit closes the editor before the move so the grid, not the
                            ' caret, acts on the key.
                            gmrGrid.EndEdit()
                            GrapeCity.Win.MultiRow.SelectionActions.MoveLeft.Execute(gmrGrid)

                        Case Keys.Right
                            If editingControl.SelectionStart <> editingControl.TextLength Then Exit Select
                            e.Handled = True
                            gmrGrid.EndEdit()
                            GrapeCity.Win.MultiRow.SelectionActions.MoveRight.Execute(gmrGrid)

                    End Select

                ElseIf TypeOf sender Is GrapeCity.Win.MultiRow.InputMan.GcNumberEditingControl Then
                    ' Number editors follow the same arrow rules, using their own SelectionStart
                    ' and TextLength.
                    Dim editingControl As GrapeCity.Win.MultiRow.InputMan.GcNumberEditingControl = DirectCast(sender, GrapeCity.Win.MultiRow.InputMan.GcNumberEditingControl)
                    Select Case e.KeyCode
                        Case Keys.Up
                            e.Handled = True
                            GrapeCity.Win.MultiRow.SelectionActions.MoveUp.Execute(gmrGrid)

                        Case Keys.Down
                            e.Handled = True
                            GrapeCity.Win.MultiRow.SelectionActions.MoveDown.Execute(gmrGrid)

                        Case Keys.Left
                            If editingControl.SelectionStart <> 0 Then Exit Select
                            e.Handled = True
                            gmrGrid.EndEdit()
                            GrapeCity.Win.MultiRow.SelectionActions.MoveLeft.Execute(gmrGrid)

                        Case Keys.Right
                            If editingControl.SelectionStart <> editingControl.TextLength Then Exit Select
                            e.Handled = True
                            gmrGrid.EndEdit()
                            GrapeCity.Win.MultiRow.SelectionActions.MoveRight.Execute(gmrGrid)
                    End Select

                End If

            End If

        Catch ex As System.Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gmrGrid_KeyDown_1(sender As Object, e As KeyEventArgs) Handles gmrGrid.KeyDown
        Try

            ' Bare Enter outside the editor jumps to the price cell of the next row, wrapping from
            ' the last row to row 0. Tab moves to the next cell. Shift+Tab moves back, but does
            ' nothing anywhere on row 0.
            If (e.KeyCode = Windows.Forms.Keys.Enter And Not e.Alt And Not e.Control And Not e.Shift) Then
                e.Handled = True

                Call Sub_B最終項目_PressArrow(gmrGrid.CurrentCellPosition.RowIndex)

            ElseIf (e.KeyCode = Windows.Forms.Keys.Tab And Not e.Alt And Not e.Control And Not e.Shift) Then

                e.Handled = True
                GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell.Execute(gmrGrid)

            ElseIf (e.KeyCode = Windows.Forms.Keys.Tab And Not e.Alt And Not e.Control And e.Shift) Then

                e.Handled = True

                If Me.gmrGrid.CurrentCellPosition.RowIndex <> 0 Then
                    GrapeCity.Win.MultiRow.SelectionActions.MoveToPreviousCell.Execute(gmrGrid)
                End If

            End If

        Catch ex As Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
                                               keyData As System.Windows.Forms.Keys) As Boolean

        ' keyData And Keys.KeyCode drops the modifier bits, so Shift+Left or Ctrl+Enter are
        ' treated below as Left and Enter. With the grid focused, Enter and F2 open the editor,
        ' and Left and Right move between cells; all of these return True, so the base class never
        ' sees them.
        Dim keyCode As System.Windows.Forms.Keys = keyData And System.Windows.Forms.Keys.KeyCode

        If Me.ActiveControl.Name = "gmrGrid" Then
            If keyCode = System.Windows.Forms.Keys.Enter Or keyCode = System.Windows.Forms.Keys.F2 Then
                Me.gmrGrid.BeginEdit(True)
                Return True

            ElseIf keyCode = System.Windows.Forms.Keys.Left Then

                ' strCName is compared by its first 11 bytes as StrLeftB gives them. While it
                ' names the price cell and the current row is 0, Left is swallowed and the cell
                ' does not change.
                If ItsAppBase.SysValope.StrLeftB(Me.strCName, 11) = GridCell名.応札単価 Then
                    If Me.gmrGrid.CurrentCellPosition.RowIndex = 0 Then
                        Return True
                    End If
                End If

                SelectionActions.MoveToPreviousCell.Execute(Me.gmrGrid)
                Return True
            ElseIf keyCode = System.Windows.Forms.Keys.Right Then
                SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                Return True
            End If

        End If

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

#End Region

#Region "プロシージャ"

#Region "破棄処理"
    '***************************************************************************************************
    '*　メソッド名      ：　破棄処理
    '*
    '*  機能            ：　メモリの開放を行う。
    '*　引数            ：　Void
    '*　戻り値          ：　Void
    '*
    '***************************************************************************************************
    Private Sub Sub_Dispose()

    End Sub

#End Region

#Region "制御処理"

    '***************************************************************************************************
    '*　メソッド名      ：　制御処理
    '*
    '*  機能            ：　同一の処理を制御します。
    '*　引数            ：　Void
    '*　戻り値          ：　ProcessState：処理可能状態
    '*
    '***************************************************************************************************
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        ' Begin claims the busy state and returns Off, or returns On without changing anything if
        ' the state is already claimed. End always releases it. Refresh paints the wait cursor
        ' before the work blocks the UI thread. On End, DoEvents runs queued clicks and keys while
        ' the state is still On and KeyPreview still True, so they are rejected or swallowed.
        If enmMode = ProcessMode.Begin Then
            If Me._ProcessState = ProcessState.On Then
                Return ProcessState.On
            End If

            Me._ProcessState = ProcessState.On

            '-- キープレビューをONにする
            Me.KeyPreview = True

            '-- Executing Cursorをセット
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Me.Refresh()

        ElseIf enmMode = ProcessMode.End Then

            '-- Cursorを元に戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.Application.DoEvents()

            '-- キープレビューをOFFにする
            Me.KeyPreview = False

            Me._ProcessState = ProcessState.Off

        End If

        Return ProcessState.Off

    End Function

#End Region

#Region "登録"

    ''' <summary>
    ''' Loads rows for the entered codes and switches to detail entry only on success: the import
    ''' button is disabled, the grid enabled and focused, and the header locked. On no data or a
    ''' read error, a message is shown and the header stays editable.
    ''' </summary>
    Private Sub Sub_ACT_読込()

        Select Case Fnc_DB_Read見積情報(Enm読込区分.カレントコード, _
                                         ItsAppBase.SysValope.ObjToInt(Me.gcnH見積分類.Value), _
                                         ItsAppBase.SysValope.ObjToInt(Me.gcnH応札業者.Value))
            Case Is = ItsAppBase.SysConst.Returns.ExitSuccess
                Me.gcbフロッピーデータ取込.Enabled = False
            Case Is = ItsAppBase.SysConst.Returns.ExitWarning
                '該当データがありません。
                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS5901
                ItsAppBase.SysMsg.MessageItem1 = "該当データがありません。"
                ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                Call ItsAppBase.SysMsg.MessageDsp()
                Exit Sub
            Case Else
                '読込処理に失敗しました。中止します。
                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS2013
                ItsAppBase.SysMsg.MessageItem1 = "読込"
                Call ItsAppBase.SysMsg.MessageDsp()
                Exit Sub
        End Select

        Me.gmrGrid.Enabled = True
        Me.gmrGrid.Focus()
        Me.cntHead.Enabled = False
        '-- テキストセレクト
        Call ItsControls.ControlSettings.SelectText(Me)
    End Sub

    '***************************************************************************************************
    '*　メソッド名      ：　登録処理
    '*
    '*  機能            ：　見積開示に登録する。
    '*　引数            ：　Void
    '*　戻り値          ：　Void
    '*
    '***************************************************************************************************
    Private Sub Sub_ACT_登録()

        ' CommitEdit first writes any value still in the editor into the bound table before the
        ' row count check and the save.
        Call Me.gmrGrid.CommitEdit()

        If Me.gmrGrid.Rows.Count = 0 Then
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS5901
            ItsAppBase.SysMsg.MessageItem1 = "該当データがありません。"
            ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
            Call ItsAppBase.SysMsg.MessageDsp()
            Exit Sub
        End If
        '*** 2015/02/19 処理の追加
        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS2903
        ItsAppBase.SysMsg.MessageItem1 = "登録します。"
        ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName

        ' Only OK continues. The whole bound table is sent in one call with the header codes
        ' currently on screen; those were validated by Enter before the grid became editable and
        ' are locked in detail mode.
        If (ItsAppBase.SysMsg.MessageDsp() = System.Windows.Forms.DialogResult.OK) Then
            Using objDA As New ItsAppBase.DataAccess
                Try
                    Dim int見積分類コード As Integer = ItsAppBase.SysValope.ObjToInt(Me.gcnH見積分類.Value)
                    Dim int応札業者コード As Integer = ItsAppBase.SysValope.ObjToInt(Me.gcnH応札業者.Value)
                    Dim dtt見積データ As System.Data.DataTable = gmrGrid.DataSource
                    If Fnc_DB_Set見積開示情報(int見積分類コード, _
                                       int応札業者コード, _
                                       dtt見積データ, _
                                       objDA) _
                                       <> ItsAppBase.SysConst.Returns.ExitSuccess Then

                        'SQL文が失敗しました。処理中止
                        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS2009
                        Call ItsAppBase.SysMsg.MessageDsp()
                    End If

                Catch ex As System.Exception

                    ' An exception during the save shows the error and skips the reset below, so
                    ' the entered rows stay on screen.
                    Call ItsAppBase.Common.ErrMsgDsp(ex)
                    Exit Sub

                End Try
            End Using
            ' Runs after every confirmed save that returns, successful or not, and resets the screen
            ' without a second confirmation.
            Call Sub_ACT_取消(False)
            '***********************処理終了
        End If
        '-- テキストセレクト
        Call ItsControls.ControlSettings.SelectText(Me)
    End Sub

#End Region

#Region "再試"

    '***************************************************************************************************
    '*　メソッド名      ：　再試処理
    '*
    '*  機能            ：　前の状態に戻します。
    '*　引数            ：　Void
    '*　戻り値          ：　Void
    '*
    '***************************************************************************************************
    Private Sub Sub_ACT_再試()

        Try
            ' Goes back to header entry without clearing anything. Codes, names and loaded rows
            ' stay and the grid is only disabled, so Enter on the supplier reloads the rows from
            ' the database.
            Me.cntHead.Enabled = True
            Me.PobjTopControl.Focus()
            Me.gmrGrid.Enabled = False
        Finally
            '-- テキストセレクト
            Call ItsControls.ControlSettings.SelectText(Me)
        End Try
    End Sub

#End Region

#Region "取込"

    '***************************************************************************************************
    '*　メソッド名      ：　取込処理
    '*
    '*  機能            ：　取込をおこないます。
    '*　引数            ：　Void
    '*　戻り値          ：　Void
    '*
    '***************************************************************************************************
    Private Sub Sub_ACT_取込()

        '開いているファイル名
        Dim strFName As String = ""
        ' Reads the chosen Excel estimate request and saves its prices straight to the database,
        ' one save per run of consecutive pages with the same category; neither grid nor header is
        ' filled. Errors are collected in chkError instead of returning at once, so several
        ' messages can appear for one file. The Finally always returns the screen to header entry.
        Dim dttSIR As New System.Data.DataTable
        Dim dttrSIR As System.Data.DataRow

        Dim chkError As Boolean

        Dim cnt1 As Integer
        Dim int応札業者コード As Integer
        Dim cnt_見積 As Integer 'グリッドデータ数
        Dim int_File行 As Integer 'エクセルデータ行
        Dim int_Grid行 As Integer 'グリッドデータ行
        Dim int_Pg行 As Integer = 0


        Dim dat処理日付 As Date '処理日付
        Dim int見積分類コード As Integer '見積分類コード
        Dim int_比較用 As Integer '見積分類コード

        Dim dttExcel As New System.Data.DataTable

        Try

            '***　ファイル選択と読込み処理　***

            '-- Open明細の設定                      テキスト選択ボックス表示
            Using dlgOpen As New System.Windows.Forms.OpenFileDialog()
            With dlgOpen

                '-- 原本ファイル名ｾｯﾄ -------------------------------------------------------------------------------------
                .FileName = ItsAppBase.Common.v8ExcelName

                '-- InitialDirectory：そのフォルダを開くには、最初に指定しておくディレクトリの設定
                .InitialDirectory = "C:\"
                '-- Filter：ファイルの種類を設定
                'テキスト選択ボックスに表示するメッセージ＆選択するファイルの種類「xlsx」と「すべてのファイル(*.*)」
                .Filter = "Excel ファイル(*.xlsx)|*.xlsx|すべてのファイル(*.*)|*.*"
                '-- Filterのインデックスを指定
                .FilterIndex = 1
                '-- タイトルの設定
                .Title = "開く"

                '-- RestoreDirectory:ダイアログボックスを閉じる前に現在のディレクトリを復元
                .RestoreDirectory = True

                '-- CheckFileExists:存在しないファイルの名前を指定すると警告を表示するか
                .CheckFileExists = True

                '-- CheckPathExists:存在しないパスを指定した場合に警告表示をするか
                .CheckPathExists = True

                '-- Check 検出モード設定 --
                If .ShowDialog() = DialogResult.OK Then
                    '読み込み処理
                    strFName = .FileName
                Else
                    'キャンセル時処理
                    ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS3005
                    ItsAppBase.SysMsg.MessageItem1 = "キャンセルされました。"
                    ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                    Call ItsAppBase.SysMsg.MessageDsp()
                    Exit Sub
                End If
            End With
            End Using

            '読込処理
            Using Form As New ItsEditFile.Excel

                '-- Excelシートの取込処理 --
                'Excelファイルパス
                'EXCELシート名
                'ヘッダー行数
                'DataTableの参照渡し
                If (Form.ImportExcel(strFName, ItsAppBase.Common.v8ExcelSheetName, 0, dttExcel) <> _
                                    ItsAppBase.SysConst.Returns.ExitSuccess) Then

                    ' When ImportExcel does not succeed, the method returns without a message of
                    ' its own; the Finally still resets the screen.
                    Exit Sub

                End If

            End Using

            ' dttSIR has the grid's schema and collects the detail rows of the current category
            ' until they are saved.
            dttSIR = Me.Fnc_Create_GridDataTable

            'Gridを初期化
            cnt1 = 0
            int_File行 = 1
            int_Grid行 = 1

            '初期化
            int_Pg行 = 0
            ' First page: page offset 0, first detail row at sheet row 5.
            int_File行 = int_Pg行 + 5

            ' COL11 of sheet row 2 holds the supplier code; every category saved from this file
            ' uses this one supplier.
            If dttExcel.Rows(2).Item("COL11").ToString = "" Then
                'ファイル内にない場合、エラーにする
                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS1006
                ItsAppBase.SysMsg.MessageItem1 = "見積依頼書（Excel）に応札業者が存在しません。"
                ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                Call ItsAppBase.SysMsg.MessageDsp()
                chkError = True
            Else
                '応札業者コードを設定します。
                int応札業者コード = ItsAppBase.SysValope.ObjToInt(dttExcel.Rows(2).Item("COL11").ToString)
            End If

            '処理日付Yyyy/mm/01と処理日付を比較する。異なる場合は対象外とする
            Dim strYMD = String.Empty
            Dim str作成年月 = String.Empty
            strYMD = dttExcel.Rows(1).Item("COL4").ToString
            ' Builds a "yyyy/mm/01" text from characters 0–3 and 7–8 of the cell, so "2015" and
            ' "04" in those positions give "2015/04/01". A cell text shorter than 9 characters
            ' makes Substring throw, and the exception leaves the import through the Finally.
            str作成年月 = (strYMD.Substring(0, 4)) & "/" & strYMD.Substring(7, 2) & "/01"

            If Date.TryParse(str作成年月, Nothing) = False Then
                'ファイル内にない場合、エラーにする
                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS1006
                ItsAppBase.SysMsg.MessageItem1 = "見積依頼書（Excel）に該当年月のデータが存在しません。"
                ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                Call ItsAppBase.SysMsg.MessageDsp()
                chkError = True
            Else
                dat処理日付 = str作成年月
            End If

            ' Compares the screen's processing month, rebuilt the same way as in the database
            ' methods, with the file's month. If the parse above failed, dat処理日付 keeps the default
            ' Date value, so this check also fails and a second message appears.
            If Me.gcf処理日付.Text.Substring(0, 4) & "/" & Me.gcf処理日付.Text.Substring(8, 2) & "/01" <> dat処理日付 Then

                'ファイル内にない場合、エラーにする
                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS1006
                ItsAppBase.SysMsg.MessageItem1 = "見積依頼書（Excel）に該当年月のデータが存在しません。"
                ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                Call ItsAppBase.SysMsg.MessageDsp()
                chkError = True
            End If

            'ファイル内にない場合、エラーにする
            If dttExcel.Rows(2).Item("COL2").ToString = "" Or dttExcel.Rows(2).Item("COL2").ToString = "0" Then
                ' An empty or zero category in the first page header is an error. Otherwise the
                ' code seeds int_比較用, the category of the rows being collected.
                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS1006
                ItsAppBase.SysMsg.MessageItem1 = "見積依頼書（Excel）に見積分類のデータが存在しません。"
                ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                Call ItsAppBase.SysMsg.MessageDsp()
                chkError = True
            Else
                int見積分類コード = ItsAppBase.SysValope.ObjToInt(dttExcel.Rows(2).Item("COL2").ToString)
                int_比較用 = int見積分類コード
            End If

            Using objDA As New ItsAppBase.DataAccess

                If chkError = False Then
                    ' Walks the sheet one detail row at a time. int_Grid行 counts rows within a
                    ' page from 1 to 25 and int_File行 is the sheet row. The loop ends only through
                    ' Exit Do: when a page's detail area reaches an empty number and the next
                    ' page's first detail row is empty too, or on an error.
                    Do

                        ' After the 25th detail row of page 1 (sheet rows 5–29), the page offset
                        ' becomes 31 and reading continues at sheet row 36.
                        If int_Grid行 > CintMRowNum Then
                            'Grid行が25行目を超えたら、次のページへ移動し、Grid行を1にする
                            int_Pg行 = int_Pg行 + CintPRowNum
                            int_File行 = int_Pg行 + 5
                            int_Grid行 = 1
                        End If

                        Dim int_Pl行 As Integer = int_Grid行 + 2

                        ' int_Pl行 is 3 only for the first detail row of a page, so each page's
                        ' category code (sheet row int_Pg行 + 2) is read and checked once there.
                        ' cnt1 records that a page header was read.
                        If int_Pl行 = 3 Then

                            '見積依頼書Excel　見積分類数不一致チェック

                            '見積分類コードが、File内にない場合、エラーにする
                            If dttExcel.Rows(int_Pg行 + 2).Item("COL2").ToString = "" Or _
                               dttExcel.Rows(int_Pg行 + 2).Item("COL2").ToString = "0" Then

                                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS1006
                                ItsAppBase.SysMsg.MessageItem1 = "見積依頼書（Excel）に見積分類のデータが存在しません。"
                                ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                                Call ItsAppBase.SysMsg.MessageDsp()
                                chkError = True
                                Exit Do
                            End If

                            int見積分類コード = ItsAppBase.SysValope.ObjToInt(dttExcel.Rows(int_Pg行 + 2).Item("COL2").ToString)
                            '見積分類の情報が存在した
                            cnt1 = 1
                        End If

                        ' A page with a new category first saves the rows collected under the
                        ' previous category, using the same DataAccess, then starts a new batch.
                        ' Rows of consecutive pages with the same category go into one save.
                        If int見積分類コード <> int_比較用 Then
                            '見積分類コードが変わった為、登録していないデータの登録を行う
                            If Fnc_DB_Set見積開示情報(int_比較用, _
                                            int応札業者コード, _
                                            dttSIR, _
                                            objDA) <> ItsAppBase.SysConst.Returns.ExitSuccess Then
                                'SQL文が失敗しました。処理中止
                                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS2009
                                Call ItsAppBase.SysMsg.MessageDsp()
                                chkError = True
                                Exit Do
                            End If

                            int_比較用 = int見積分類コード

                            'グリッド行数を0に戻す
                            cnt_見積 = 0

                            'Gridの内容を初期化
                            dttSIR.Clear()

                        End If

                        'DataTable作成
                        If dttExcel.Rows(int_File行).Item("COL2").ToString = "" Then
                            ' An empty number in COL2 ends this page. int_Grid行 becomes 25, so the
                            ' increment below makes it 26 and the next pass moves to the next
                            ' page, unless that page's first detail row (int_Pg行 + 36) is empty as
                            ' well, which ends the import.
                            int_Grid行 = CintMRowNum

                            If dttExcel.Rows(int_Pg行 + CintPRowNum + 5).Item("COL2").ToString = "" Then
                                Exit Do
                            End If

                        Else

                            '現在の行数プラス１する
                            cnt_見積 = cnt_見積 + 1

                            'データ内容チェック
                            If dttExcel.Rows(int_Pg行 + 2).Item("COL2").ToString = "" Or _
                                dttExcel.Rows(int_Pg行 + 2).Item("COL2").ToString = "0" Then

                                ' Reached when this page's category cell, re-read for every detail
                                ' row, is empty or zero; the import stops.
                                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS1006
                                ItsAppBase.SysMsg.MessageItem1 = "見積依頼書（Excel）の明細番号に誤りがあります。"
                                ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                                Call ItsAppBase.SysMsg.MessageDsp()
                                chkError = True
                                Exit Do
                            End If

                            '見積書依頼書の処理

                            '明細コードの取得

                            dttrSIR = dttSIR.NewRow
                            ' Only the number (COL2), bid price (COL10) and remarks (COL11) come
                            ' from the sheet. ObjToInt and ObjToDec turn the cell text into the
                            ' column types.
                            dttrSIR.Item(見積情報列名.番号) = ItsAppBase.SysValope.ObjToInt(dttExcel.Rows(int_File行).Item("COL2").ToString)
                            dttrSIR.Item(見積情報列名.応札単価) = ItsAppBase.SysValope.ObjToDec(dttExcel.Rows(int_File行).Item("COL10").ToString)
                            dttrSIR.Item(見積情報列名.備考) = dttExcel.Rows(int_File行).Item("COL11").ToString

                            dttSIR.Rows.Add(dttrSIR)

                        End If

                        ' Both counters advance after every row, including an empty one that ended
                        ' the page.
                        int_File行 = int_File行 + 1
                        int_Grid行 = int_Grid行 + 1

                    Loop

                End If

                '見積開示の内容を登録
                Dim enmReturn As ItsAppBase.SysConst.Returns = -1
                ' enmReturn starts at -1, so on any error path neither this final save nor the
                ' completion message happens.
                If chkError = False Then
                    enmReturn = Fnc_DB_Set見積開示情報(int_比較用, _
                                                      int応札業者コード, _
                                                      dttSIR, _
                                                      objDA)
                End If

                'エラーチェック
                If chkError = False And cnt1 = 0 Then
                    ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS1006
                    ItsAppBase.SysMsg.MessageItem1 = "見積依頼書（Excel）に対象のデータが存在しません。"
                    ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                    Call ItsAppBase.SysMsg.MessageDsp()
                    chkError = True
                End If

                ' The completion message depends on this final save. A failed save made on a
                ' category change inside the loop ends the import with an error instead.
                If enmReturn = ItsAppBase.SysConst.Returns.ExitSuccess Then
                    If chkError = False Then
                        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS5901
                        ItsAppBase.SysMsg.MessageItem1 = "見積依頼書（Excel）の取り込みが完了しました。"
                        ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                        Call ItsAppBase.SysMsg.MessageDsp()
                    End If
                End If
            End Using
        Finally
            'データ部操作方法設定
            Me.cntHead.Enabled = True

            'フォーカス制御
            Me.PobjTopControl.Focus()

            '削除登録の処理を行う
            Me.gmrGrid.Enabled = False

        End Try
        '-- テキストセレクト
        Call ItsControls.ControlSettings.SelectText(Me)
    End Sub

#End Region

    '***************************************************************************************************
    '*　メソッド名      ：　検索処理
    '*
    '*  機能          　：　検索処理を行います。
    '*　引数            ：　Void
    '*　戻り値          ：　Void
    '*
    '*　機能            ：　サーチ処理を行います。 
    '*
    '***************************************************************************************************
    Private Sub Sub_ACT_検索()

        ' Opens the search for the field that has focus: the category list, called with 6 as in
        ' Fnc_CHK_H見積分類, or the supplier list. A confirmed choice is written into the field and
        ' validated at once, which fills its name label; cancel leaves the field unchanged.
        Dim Enm_Return As ItsAppBase.SysConst.Returns_Search = ItsAppBase.SysConst.Returns_Search.Cancel
        If Me.ActiveControl Is Me.gcnH見積分類 Then

            Using frm食品群分類 As New ItsEntity.FDHOUKOK
                Using Form As New ItsSearch.Search
                    Enm_Return = Form.search報告書区分一覧(6, frm食品群分類)
                End Using
                If Enm_Return = ItsAppBase.SysConst.Returns_Search.OK Then
                    Me.gcnH見積分類.Value = frm食品群分類.HOUCODE
                    Call Me.Fnc_CHK_H見積分類()
                End If
            End Using

        ElseIf Me.ActiveControl Is Me.gcnH応札業者 Then

            Using entSIRMST As New ItsEntity.FDSIRMST
                Using Form As New ItsSearch.Search
                    Enm_Return = Form.search仕入先一覧(entSIRMST)
                End Using
                If Enm_Return = ItsAppBase.SysConst.Returns_Search.OK Then
                    Me.gcnH応札業者.Value = entSIRMST.SIRCODE
                    Call Me.Fnc_CHK_H応札業者()
                End If
            End Using
        End If
        '-- テキストセレクト
        Call ItsControls.ControlSettings.SelectText(Me)

    End Sub

    '***************************************************************************************************
    '*　メソッド名      ：　取消処理
    '*
    '*  機能            ：　確認メッセージを表示して、値をクリアする
    '*　引数            ：　Void
    '*　戻り値          ：　Void
    '*
    '***************************************************************************************************
    Private Sub Sub_ACT_取消(bolFlg As Boolean)
        ' With bolFlg True it asks first and stops on anything but OK. Sub_ACT_登録 passes False to
        ' reset after a save without a second prompt. The rows and header codes are then cleared
        ' and the screen returns to header entry.
        If bolFlg = True Then
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS2903
            ItsAppBase.SysMsg.MessageItem1 = "取消の処理を行います。"
            ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
            If (ItsAppBase.SysMsg.MessageDsp() <> System.Windows.Forms.DialogResult.OK) Then
                Exit Sub
            End If
        End If
        'コードの初期化

        Call Sub_CLR_Body()
        Call Sub_CLR_Head(True)

        Me.cntHead.Enabled = True
        Me.PobjTopControl.Focus()
        Me.gmrGrid.Enabled = False
        '-- テキストセレクト
        Call ItsControls.ControlSettings.SelectText(Me)
    End Sub

    '***************************************************************************************************
    '*　メソッド名      ：　終了処理
    '*
    '*  機能            ：　画面を閉じます。
    '*　引数            ：　Void
    '*　戻り値          ：　Void
    '*
    '***************************************************************************************************
    Private Sub Sub_ACT_終了()
        ' Sets the one-shot flag so the CellValidating raised when closing takes focus from the
        ' grid does not commit an edit. Form_FormClosing can still cancel the close.
        Me.FLG_Gridチェック済 = True
        Me.Close()
    End Sub

    '***************************************************************************************************
    '*　メソッド名      ：　Head項目入力チェック
    '*
    '*  機能            ：　Head項目の全項目入力チェックを行う
    '*　引数            ：　Void
    '*　戻り値          ：　Enm_SysCst：0=Sucsess 0Value=False
    '*
    '***************************************************************************************************
    Private Function Fnc_CHK_Head() As ItsAppBase.SysConst.Returns

        ' Category first, then supplier, and the first failure returns -1. Each check shows its
        ' own message and refocuses its field, so callers only need to stop.
        If Fnc_CHK_H見積分類() <> ItsAppBase.SysConst.Returns.ExitSuccess Then
            Return -1
        End If

        If Fnc_CHK_H応札業者() <> ItsAppBase.SysConst.Returns.ExitSuccess Then
            Return -1
        End If

        Return ItsAppBase.SysConst.Returns.ExitSuccess

    End Function

    '***************************************************************************************************
    '*　プロシージャ名  　：　Head項目入力チェック(見積分類)
    '*
    '*  機能            　：　見積分類の入力をチェックします。
    '*　引数　　　　　　　：　Void
    '*　戻り値    　　　　：　Enm_SysCst：0=Sucsess 0Value=False
    '*
    '***************************************************************************************************
    Private Function Fnc_CHK_H見積分類() As ItsAppBase.SysConst.Returns
        Dim int見積分類コード As Integer
        Dim intTag As Integer

        int見積分類コード = ItsAppBase.SysValope.ObjToInt(Me.gcnH見積分類.Value)

        intTag = ItsAppBase.SysValope.ObjToInt(Me.gcnH見積分類.Tag)

        ' Tag is -9 during the lookup and becomes the code only after it succeeds, so a Tag of -9
        ' marks a category that failed its last check. No zero test is made here; whether 0 is
        ' accepted depends on GetFDHOUKOK alone.
        Me.gcnH見積分類.Tag = CintTagErr_数値コード
        Me.gcfH見積分類名.Text = String.Empty

        '-- 名称の取得
        Using frm食品群分類 As New ItsEntity.FDHOUKOK

            Using Form As New ItsCustom.Master

                If Form.GetFDHOUKOK(6, int見積分類コード, frm食品群分類) = ItsAppBase.SysConst.Returns.ExitSuccess Then
                    Me.gcfH見積分類名.Text = frm食品群分類.HOUNAME
                Else
                    Me.gcfH見積分類名.Text = String.Empty
                    Me.gcnH見積分類.Focus()
                    ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS2002
                    ItsAppBase.SysMsg.MessageItem1 = "見積分類"
                    Call ItsAppBase.SysMsg.MessageDsp()
                    Return -1
                End If
            End Using
        End Using

        Me.gcnH見積分類.Tag = int見積分類コード

        Return ItsAppBase.SysConst.Returns.ExitSuccess

    End Function

    '***************************************************************************************************
    '*　プロシージャ名  　：　Head項目入力チェック(応札業者)
    '*
    '*  機能            　：　応札業者の入力をチェックします。
    '*　引数　　　　　　　：　Void
    '*　戻り値    　　　　：　Enm_SysCst：0=Sucsess 0Value=False
    '*
    '***************************************************************************************************
    Private Function Fnc_CHK_H応札業者() As ItsAppBase.SysConst.Returns

        Dim int応札業者コード As Integer
        Dim intTag As Integer

        int応札業者コード = ItsAppBase.SysValope.ObjToInt(Me.gcnH応札業者.Value)

        intTag = ItsAppBase.SysValope.ObjToInt(Me.gcnH応札業者.Tag)

        ' Zero means no supplier was entered and gets the required-input message without touching
        ' Tag. A non-zero code follows the same Tag rule as the category: -9 during the lookup,
        ' the code on success.
        If int応札業者コード = 0 Then
            Me.gcfH応札業者名.Text = String.Empty
            Me.gcnH応札業者.Focus()
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS2001
            ItsAppBase.SysMsg.MessageItem1 = "応札業者"
            Call ItsAppBase.SysMsg.MessageDsp()
            Return -1
        End If
        Me.gcnH応札業者.Tag = CintTagErr_数値コード
        Me.gcfH応札業者名.Text = String.Empty

        '-- 名称の取得
        Using frm仕入先 As New ItsEntity.FDSIRMST

            Using Form As New ItsCustom.Master

                If Form.GetFDSIRMST(int応札業者コード, frm仕入先) = ItsAppBase.SysConst.Returns.ExitSuccess Then
                    Me.gcfH応札業者名.Text = frm仕入先.SIRSIRNM
                Else
                    Me.gcfH応札業者名.Text = String.Empty
                    Me.gcnH応札業者.Focus()
                    ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS2002
                    ItsAppBase.SysMsg.MessageItem1 = "応札業者"
                    Call ItsAppBase.SysMsg.MessageDsp()
                    Return -1
                End If
            End Using
        End Using

        Me.gcnH応札業者.Tag = int応札業者コード

        Return ItsAppBase.SysConst.Returns.ExitSuccess

    End Function

#Region "データベース"

    '***************************************************************************************************
    '*　メソッド名      ：　見積情報の表示
    '*
    '*  機能            ：　DBから見積情報を検索し、表示します。
    '*　引数            ：　int読込区分：0 カレント
    '*　　　            ：　intコード　：検索するコード
    '*　戻り値          ：　Void
    '*
    '***************************************************************************************************
    Private Function Fnc_DB_Read見積情報(int読込区分 As Enm読込区分, _
                                   int見積分類コード As Integer, _
                                   int応札業者コード As Integer) As ItsAppBase.SysConst.Returns

        Dim objDA As New ItsAppBase.DataAccess
        Try
            Dim objParam As New ItsAppBase.DataParam_SQLServer
            Try
                Dim dat処理日付 As Date '処理日付
                ' First day of the processing month rebuilt from the title text: with "2015  年 04
                ' 月度", characters 0–3 give "2015" and 8–9 give "04", so the date is 2015/04/01.
                dat処理日付 = Me.gcf処理日付.Text.Substring(0, 4) & "/" & Me.gcf処理日付.Text.Substring(8, 2) & "/01"
                objParam.Add_In("@i見積分類コード", int見積分類コード)
                objParam.Add_In("@i応札業者コード", int応札業者コード)
                objParam.Add_In("@i日付", dat処理日付)

                Dim dttData As New System.Data.DataTable

                Try

                    ' Success binds the returned table to the grid. ExitWarning is passed up
                    ' unchanged and Sub_ACT_読込 reports it as no data; any other result becomes -1.
                    Select Case objDA.SP_GetData("SKYNY030S100Get見積情報", objParam, dttData)

                        Case ItsAppBase.SysConst.Returns.ExitSuccess

                            'データバインド
                            Call Me.Sub_SET_Display(dttData)

                        Case ItsAppBase.SysConst.Returns.ExitWarning
                            Return ItsAppBase.SysConst.Returns.ExitWarning

                        Case Else
                            Return -1

                    End Select

                Finally

                    If (Not dttData Is Nothing) Then dttData.Dispose()

                End Try

            Finally

                If Not objParam Is Nothing Then
                    objParam.Dispose()
                End If

            End Try

        Finally

            If Not objDA Is Nothing Then
                objDA.Dispose()
            End If

        End Try

        Return ItsAppBase.SysConst.Returns.ExitSuccess

    End Function

    '***************************************************************************************************
    '*　メソッド名      ：　見積開示情報Inserts
    '*
    '*  機能            ：　見積開示テーブルにInsertする
    '*　引数            ：　int見積分類コード:見積分類のコード
    '*　　　            ：　int応札業者コード:応札業者のコード
    '*　　　            ：　dtt見積データ   :見積情報
    '*　戻り値          ：　Void
    '*
    '***************************************************************************************************
    Private Function Fnc_DB_Set見積開示情報(int見積分類コード As Integer, _
                                   int応札業者コード As Integer, _
                                   dttData As System.Data.DataTable, _
                                   ByRef objDA As ItsAppBase.DataAccess _
                                   ) As ItsAppBase.SysConst.Returns

        ' Sends the whole table as @iDATA through the caller's DataAccess, along with the
        ' processing month, codes, expiry dates and supplier name. The caller keeps that
        ' DataAccess open and disposes it; only the parameter object is disposed here.
        Dim objParam As New ItsAppBase.DataParam_SQLServer
        Try
            Dim dat処理日付 As Date '処理日付
            Dim dat有効期限 As Date '有効期限
            Dim str有効期限 As String = String.Empty '有効期限SET用

            dat処理日付 = Me.gcf処理日付.Text.Substring(0, 4) & "/" & Me.gcf処理日付.Text.Substring(8, 2) & "/01"

            ' dat有効期限 is whatever DateGetEndOfMonth returns for the first of the processing month.
            dat有効期限 = ItsAppBase.SysValope.DateGetEndOfMonth(dat処理日付)

            objParam.Add_In("@iDATA", dttData)
            objParam.Add_In("@i日付", dat処理日付)
            objParam.Add_In("@i見積分類コード", int見積分類コード)
            objParam.Add_In("@i応札業者コード", int応札業者コード)
            objParam.Add_In("@i有効期限", dat有効期限)

            With dat有効期限

                ' Term expiry by the month of dat有効期限: April–August gives 08/31,
                ' September–December 12/31, January–March 03/31, all of the same year. Annual
                ' expiry is 03/31 of the same year for January–March and of the next year
                ' otherwise. For October 2015 this gives 2015/12/31 and 2016/03/31.
                Select Case dat有効期限.Month
                    Case 4 To 8
                        objParam.Add_In("@i学期有効期限", CDate(dat有効期限.Year & "/08/31"))
                    Case 9 To 12
                        objParam.Add_In("@i学期有効期限", CDate(dat有効期限.Year & "/12/31"))
                    Case 1 To 3
                        objParam.Add_In("@i学期有効期限", CDate(dat有効期限.Year & "/03/31"))
                End Select
                If dat有効期限.Month < 4 Then
                    objParam.Add_In("@i年契有効期限", CDate(dat有効期限.Year & "/03/31"))
                Else
                    objParam.Add_In("@i年契有効期限", CDate(dat有効期限.Year + 1 & "/03/31"))
                End If

            End With

            '応札業者名
            Using frm仕入先 As New ItsEntity.FDSIRMST
                Using Form As New ItsCustom.Master
                    ' The supplier name is looked up again; when it is not found, an empty name is
                    ' sent and the save still runs.
                    If Form.GetFDSIRMST(int応札業者コード, frm仕入先) = ItsAppBase.SysConst.Returns.ExitSuccess Then
                        objParam.Add_In("@i応札業者名", frm仕入先.SIRSIRNM)
                    Else
                        objParam.Add_In("@i応札業者名", String.Empty)
                    End If
                End Using
            End Using

            ' Only ExitSuccess counts as success; any other result, including a warning, returns
            ' -1.
            Select Case objDA.SP_Execute("SKYNY030S200Set見積開示データ", objParam)

                Case ItsAppBase.SysConst.Returns.ExitSuccess
                    Return ItsAppBase.SysConst.Returns.ExitSuccess
                Case Else
                    Return -1
            End Select

        Finally

            If Not objParam Is Nothing Then
                objParam.Dispose()
            End If

        End Try

    End Function
#End Region

#End Region

#Region "画面制御処理"


    '***************************************************************************************************
    '*　メソッド名      ：　Head項目の初期化
    '*
    '*  機能            ：　Head項目を初期状態にする。
    '*　引数            ：　blnSetコード初期値:区/特食設定値
    '*　戻り値          ：　Void
    '*
    '***************************************************************************************************
    Private Sub Sub_CLR_Head(ByVal blnSetコード初期値 As Boolean)

        ' Resets both codes to 0 and clears the supplier name. The category name is then taken
        ' from the lookup for code 0, whatever GetFDHOUKOK leaves in HOUNAME, because its result
        ' is not checked.
        Me.gcnH見積分類.Value = 0
        Me.gcnH応札業者.Value = 0

        Me.gcfH応札業者名.Text = String.Empty

        Using MR食品群分類 As New ItsEntity.FDHOUKOK

            Using objMaster As New ItsCustom.Master

                objMaster.GetFDHOUKOK(6, ItsAppBase.SysValope.ObjToInt(Me.gcnH見積分類.Value), MR食品群分類)

                Me.gcfH見積分類名.Text = MR食品群分類.HOUNAME
            End Using
        End Using

    End Sub

    '***************************************************************************************************
    '*　メソッド名      ：　Body部の初期化
    '*
    '*  機能            ：　Grid部を初期化する。
    '*　引数            ：　Void
    '*　戻り値          ：　Void
    '*
    '***************************************************************************************************
    Private Sub Sub_CLR_Body()

        ' Clears only the rows of the bound table and keeps its columns; it does nothing when the
        ' grid has no rows.
        If Me.gmrGrid.RowCount > 0 Then
            Using dtt見積情報 As System.Data.DataTable = gmrGrid.DataSource
                dtt見積情報.Rows.Clear()
            End Using
        End If

    End Sub


    '***************************************************************************************************
    '*　メソッド名      ：　ボタン制御
    '*
    '*　機能            ：　フォーカス位置に応じてボタンの使用可否を設定します。 
    '*
    '***************************************************************************************************
    Private Sub Sub_SET_Buttom()

        'フォーカスがあるかどうかチェック
        If Me.cntHead.Contains(Me.ActiveControl) Then

            '見積分類
            If Me.ActiveControl.Name = "gcnH見積分類" Then

                ' On the category field FLG_Fkey decides: True (startup, after cancel) disables
                ' register, cancel and retry, and False (after retry) enables them. On the
                ' supplier field they are enabled. Import and close are enabled whenever focus is
                ' in the header.
                If Me.FLG_Fkey = True Then
                    Me.gcb登録.Enabled = False

                    Me.gcb取消.Enabled = False
                    Me.gcb再試.Enabled = False
                Else
                    Me.gcb登録.Enabled = True
                    Me.gcb取消.Enabled = True
                    Me.gcb再試.Enabled = True

                End If

                '応札業者
            ElseIf Me.ActiveControl.Name = "gcnH応札業者" Then
                Me.gcb登録.Enabled = True
                Me.gcb取消.Enabled = True
                Me.gcb再試.Enabled = True
            End If

            Me.gcbフロッピーデータ取込.Enabled = True
            Me.gcb終了.Enabled = True

        Else
            ' Focus outside the header disables import and enables the other four buttons.
            Me.gcbフロッピーデータ取込.Enabled = False

            Me.gcb登録.Enabled = True
            Me.gcb取消.Enabled = True
            Me.gcb再試.Enabled = True
            Me.gcb終了.Enabled = True

        End If

    End Sub

    '***************************************************************************************************
    '*　メソッド名      ：　データの表示
    '*
    '*  機能            ：　Gridに表示する。
    '*　引数            ：　見積データ
    '*　戻り値          ：　Void
    '*
    '***************************************************************************************************
    Private Sub Sub_SET_Display(ByVal dttData As System.Data.DataTable)

        ' Rebinding makes the read result the grid's rows; the column header glyphs are then
        ' reset.
        Me.gmrGrid.DataSource = dttData
        Call Me.Sub_CLR_Indicator()

    End Sub

    '***************************************************************************************************
    '*　プロシージャ名    ：　Grid - Indicator制御
    '*
    '*　機能      　　　　：　Gridのインジケーターをクリアする。　　
    '*　引数　　　　　　　：　Void
    '*　戻り値    　　　　：　Void
    '*
    '***************************************************************************************************
    Private Sub Sub_CLR_Indicator()

        ' Clears the sort glyph of every header cell, then marks the number column chc番号 as
        ' ascending.
        Dim chc0 As ColumnHeaderCell = CType(Me.gmrGrid.ColumnHeaders(0).Item("chc番号"), ColumnHeaderCell)

        '-- ColumnHeaderのSortGlyphDirectionプロパティメソッドをすべてOFFにする --
        For Each cell As Cell In Me.gmrGrid.ColumnHeaders(0).Cells
            CType(cell, ColumnHeaderCell).SortGlyphDirection = System.Windows.Forms.SortOrder.None
        Next

        'Indicatorを0番に設定
        chc0.SortGlyphDirection = System.Windows.Forms.SortOrder.Ascending

    End Sub

    '***************************************************************************************************
    '*　メソッド名      　：　Head項目入力制御
    '*
    '*  機能            　：　Headに入力されているすべてのコンテナ項目でSubFormの処理を呼び出す。
    '*　引数　　　　　　　：　Void
    '*　戻り値    　　　　：　Void
    '*
    '***************************************************************************************************
    Private Sub Sub_Head_最終項目Enter()

        ' Reads only after both header codes pass validation; on failure, the message and focus
        ' come from the failing check.
        If Fnc_CHK_Head() <> ItsAppBase.SysConst.Returns.ExitSuccess Then
            Exit Sub
        Else
            Call Sub_ACT_読込()
        End If
    End Sub

#End Region

#Region "タイトルセット"

    '***************************************************************************************************
    '*　メソッド名      ：　画面情報の初期化:起動時
    '*
    '*  機能            ：　管理情報の処理月を取得し、画面にセットする
    '*　引数　　　　　　：　Void
    '*　戻り値          ：　Void
    '*
    '***************************************************************************************************
    Private Function Fnc_CLR_Title_INIT() As ItsAppBase.SysConst.Returns


        '*** 対象年月の取得

        Using Form As New ItsCustom.Master

            Using entPARAF1 As New ItsEntity.FDPARAF

                '-- 管理情報取得モード(0:翌々月、1:当月）, 取得用データの参照渡し
                '-- 管理情報取得の成功判定
                'データ検索失敗時
                If Form.GetFDPARAF(0, entPARAF1) = ItsAppBase.SysConst.Returns.ExitSuccess Then
                    ' The title puts the year at characters 0–3 and, with a two-character month,
                    ' the month at characters 8–9: "2015" & "  年 " & "04" gives "2015  年 04 月度".
                    ' Both database methods and the import read those positions back, so the
                    ' spacing must not change.
                    Me.gcf処理日付.Text = entPARAF1.PARYY2 & "  年 " & entPARAF1.PARMM2 & " 月度"
                Else
                    Return -1
                End If
            End Using
        End Using
        Return ItsAppBase.SysConst.Returns.ExitSuccess
    End Function

#End Region

#Region "制御処理"

    '***************************************************************************************************
    '*　メソッド名      　：　カーソル位置制御
    '*
    '*  機能            　：　引数の行位置を利用し、セル位置の調整を行う。
    '*　　                ：　引数１　：　現在のROW
    '*　戻り値    　　　　：　Void
    '*
    '***************************************************************************************************
    Private Sub Sub_B先頭項目_PressArrow(ByVal intRIndex As Integer)
        Try
            ' Moves to the remarks cell of the previous row; on row 0 it stays put.
            If intRIndex = 0 Then
                Exit Sub
            End If
            '今のカレントの解除
            Me.gmrGrid.CurrentCell = Nothing
            '前の行にカレントを移動
            Me.gmrGrid.CurrentCell = Me.gmrGrid.Rows(intRIndex - 1).Cells("gct備考")
        Finally
            '-- テキストセレクト
            Call ItsControls.ControlSettings.SelectText(Me)
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the price cell of the next row, wrapping to row 0 after the last. With 3 rows,
    ''' Enter on row 2 goes to row 0, and on row 0 it goes to row 1.
    ''' </summary>
    Private Sub Sub_B最終項目_PressArrow(ByVal intRIndex As Integer)
        Try
            '*** 2015/02/23　記述変更

            If intRIndex = Me.gmrGrid.RowCount - 1 Then
                Me.gmrGrid.CurrentCell = Nothing
                Me.gmrGrid.CurrentCell = Me.gmrGrid.Rows(0).Cells(GridCell名.応札単価)
            Else
                Me.gmrGrid.CurrentCell = Nothing
                Me.gmrGrid.CurrentCell = Me.gmrGrid.Rows(intRIndex + 1).Cells(GridCell名.応札単価)
            End If
        Finally
            '-- テキストセレクト
            Call ItsControls.ControlSettings.SelectText(Me)
        End Try
    End Sub

#End Region

#Region "Create"

    ''' <summary>
    ''' テーブル作成（見積情報）
    ''' </summary>
    Private Function Fnc_Create_GridDataTable() As System.Data.DataTable
        '-- 一時格納テーブル
        Using 見積情報クラス As New System.Data.DataTable
            ' Column types matter for binding and for the save procedure: number is Int32,
            ' quantity and bid price are Decimal, and the rest are String.
            Call 見積情報クラス.Columns.Add(見積情報列名.番号, GetType(System.Int32))
            Call 見積情報クラス.Columns.Add(見積情報列名.区, GetType(System.String))
            Call 見積情報クラス.Columns.Add(見積情報列名.食品名, GetType(System.String))           '2015/02/19 追加
            Call 見積情報クラス.Columns.Add(見積情報列名.発注用食品名, GetType(System.String))     '2015/02/19 追加
            Call 見積情報クラス.Columns.Add(見積情報列名.規格名, GetType(System.String))           '2015/02/19 追加
            Call 見積情報クラス.Columns.Add(見積情報列名.メーカー, GetType(System.String))        '2015/02/19 追加
            Call 見積情報クラス.Columns.Add(見積情報列名.数量, GetType(System.Decimal))            '2015/02/19 追加
            Call 見積情報クラス.Columns.Add(見積情報列名.単位, GetType(System.String))             '2015/02/19 追加
            Call 見積情報クラス.Columns.Add(見積情報列名.応札単価, GetType(System.Decimal))
            Call 見積情報クラス.Columns.Add(見積情報列名.備考, GetType(System.String))
            ' Copy returns a separate table with the same columns, so the returned table is still
            ' usable after Using disposes the one built here.
            Return 見積情報クラス.Copy()
        End Using

    End Function

#End Region

End Class
