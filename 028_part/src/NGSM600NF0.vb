' A form that takes a fixed zip file from the temp folder, extracts three CSV tables from it, and
' sends them to the database in one stored-procedure call, together with six checkbox flags and a
' stored code. It can then preview a report. Startup (Form_Load, Fnc_INI_Program) sets the zip
' path and reads the code. The Execute button or F6 runs a guarded Sub_ACT_実行, which does the work
' in order: extract and import (Fnc_ACT_解凍, Fnc_Inports_Csv), update (Fnc_DB_Set更新処理), optional
' print (Fnc_DB_Get食品情報, Fnc_Print), then deletion of the zip and folder. The three module-level
' DataTables and the path fields are shared state, so import must finish before the parameters are
' built.
Imports ItsAppBase
Imports ItsControls
Imports ItsV8Zip
Imports ItsEntity
Imports ItsCustom
Imports System.IO
Imports GrapeCity.ActiveReports
Imports ItsPrint_AR
Imports System.Xml
Imports ItsV8Tools
Imports GrapeCity.ActiveReports.SectionReportModel

''' <summary>
''' 新規食品登録
''' </summary>
Partial Public Class NGSM600NF0

    '---------------------------------------------------------------------------
    ' クラス内定数定義
    '---------------------------------------------------------------------------
    ''' <summary>
    ''' テーブルファイル名
    ''' </summary>
    ''' <remarks></remarks>
    Private Class テーブルファイル名
        ''' <summary>
        ''' CSV names expected inside the extraction folder; Fnc_Inports_Csv combines each with
        ''' PstrZip解凍先 and imports it into the matching module-level table.
        ''' </summary>
        Public Const 食品情報 As String = "FDFODMST.csv"
        Public Const 規格情報 As String = "FDKIKKFL.csv"
        Public Const 食品分解 As String = "FDBUNKAI.csv"
    End Class

    ''' <summary>
    ''' 処理モード
    ''' </summary>
    Private Enum ProcessMode As Integer
        ''' <summary>
        ''' Passed to Fnc_ControlPracticable: Begin claims the running state before work, End
        ''' releases it afterwards.
        ''' </summary>
        [End] = 0
        Begin = 1
    End Enum

    ''' <summary>
    ''' 処理状態
    ''' </summary>
    Private Enum ProcessState As Integer
        ''' <summary>
        ''' On means an Execute run is in progress; a second Begin while On is refused.
        ''' </summary>
        Off = 0
        [On] = 1
    End Enum

    '---------------------------------------------------------------------------
    ' モジュールレベル変数定義
    '---------------------------------------------------------------------------
    Private Const CstrTitleText As String = "新規食品登録"
    ''' <summary>
    ''' These two constants form the fixed zip name CFod.zip under Common.TpPath, and the name
    ''' without its extension also names the extraction subfolder.
    ''' </summary>
    Private Const CstrTempFileName As String = "CFod"
    Private Const CstrExtension As String = ".zip"
    Private Const CstrDelimiter As String = ","
    ''' <summary>
    ''' Set to chkリスト in Form_Load; focus goes back here after every Execute run, including failed
    ''' ones.
    ''' </summary>
    Private PobjTopControl As Control
    Private Pstrファイル名初期値 As String
    Private PstrCsv抽出先 As String
    ''' <summary>
    ''' Starts as Common.TpPath and is replaced by the CFod subfolder on each extraction;
    ''' Fnc_Delete_Csv deletes this folder recursively.
    ''' </summary>
    Private PstrZip解凍先 As String
    ''' <summary>
    ''' Each successfully imported extraction folder is appended here, so the list grows by one per
    ''' run for the life of the form.
    ''' </summary>
    Private Pobj解凍一覧 As New List(Of String)
    'CSV出力用
    Private PdttCsv食品情報 As DataTable
    Private PdttCsv規格情報 As DataTable
    Private PdttCsv食品分解 As DataTable

    '補助フォームより渡される
    Private PobjWKFDPARAF As WKFDPARAF = New WKFDPARAF

    ''' <summary>
    ''' When True, FormClosing closes without asking for confirmation.
    ''' </summary>
    Private FLG_終了確認不要 As Boolean = False

    ''' <summary>
    ''' Set by the F6/F10 shortcut handler so that ProcessKeyPreview does not run the close a second
    ''' time for the same F10 press.
    ''' </summary>
    Private isF10_Processed As Boolean = False
    Private _コマンドライン引数 As String()

    ''' <summary>
    ''' コマンドライン引数
    ''' </summary>
    Public Property コマンドライン引数() As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(ByVal value As String())
            _コマンドライン引数 = value
        End Set
    End Property

    Private _W印刷設定 As W印刷設定 'プレビュー等、印刷関連設定

    '処理実行状態
    Private _ProcessState As ProcessState

    '*-------------------------------------------------------------------------*
    '* プロパティプロシージャ
    '*-------------------------------------------------------------------------*
    ''' <summary>
    ''' 印刷関連設定
    ''' </summary>
    Public Property W印刷設定 As W印刷設定
        Get
            Return _W印刷設定
        End Get
        Set(value As W印刷設定)
            _W印刷設定 = value
        End Set
    End Property
    ''' <summary>構造体</summary>
    Private Structure WKFDPARAF
        Public 県給食会コード As Integer
    End Structure


    ''' <summary>エラー日付の初期値</summary>
    Private Const CdtmErr_日付 As Date = #1/1/1900#

    '---------------------------------------------------------------------------
    ' フォームイベント処理
    '---------------------------------------------------------------------------
    ''' <summary>
    ''' フォームが読み込まれる時に発生するイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Any exception during startup is shown as a message and the form stays open in whatever
        ' state it reached.
        Try
            'プログラム開始処理
            If Fnc_INI_Program() <> SysConst.Returns.Success Then
                '処理終了
                Me.FLG_終了確認不要 = True
                Me.Close()
            End If

            'ヘッダによるフォームスタイル適用
            ControlSettings.SetIniForm(Me, Me.GcStylePlus1)

            'ショートカットキー設定
            Sub_INI_Shortcut()

            '----- 初期化処理

            'タイトル名称の設定
            Me.Text = Common.FormTitle
            TitleContainerCtrl1.TitleText = CstrTitleText

            'Body部初期化
            Me.Sub_CLR_Body()

            ' The body panel is enabled explicitly so the checkboxes can take focus below.
            Me.cntBody.Enabled = True

            'フォーカス設定
            Me.Show()
            Me.Focus()
            ' The first checkbox is remembered as the control that gets focus back after each
            ' Execute run.
            PobjTopControl = Me.chkリスト
            PobjTopControl.Focus()

            '文字列選択
            ControlSettings.SelectText(Me)
        Catch ex As Exception
            ' エラーメッセージ
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' プログラム開始処理
    ''' </summary>
    ''' <returns>Integer</returns>
    ''' <remarks>成功ならば0</remarks>
    Private Function Fnc_INI_Program() As SysConst.Returns

        ' The code is reset first so a failed GetFDPARAF leaves 0 rather than a stale value.
        Sub_CLR_WKFDPARAF()

        '補助画面よりパラメータを取得する
        Using objFDPARAF As New ItsEntity.FDPARAF
            Using objMaster As New ItsCustom.Master

                ' Only a Success result copies PARKENKYUCD; any other result keeps the cleared 0
                ' without an error.
                If objMaster.GetFDPARAF(Master.パラメータ取得区分.KENKYU, objFDPARAF) = SysConst.Returns.Success Then
                    PobjWKFDPARAF.県給食会コード = objFDPARAF.PARKENKYUCD
                End If

            End Using
        End Using

        ' The path is concatenated directly, so TpPath must end with a separator; for example
        ' TpPath + "CFod" + ".zip" gives TpPath\CFod.zip.
        Pstrファイル名初期値 = Common.TpPath & CstrTempFileName & CstrExtension
        PstrZip解凍先 = Common.TpPath
        Return SysConst.Returns.Success
    End Function

    ''' <summary>
    ''' ショートカットキー設定
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        ' Only F6 and F10 are registered, so the handler below receives only these two keys.
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F6)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F10)
    End Sub

    ''' <summary>
    ''' ショートカットキー処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Keys are acted on only while this form is active, so another active form does not
        ' trigger Execute or close here.
        If Me Is ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F6
                    ' PerformClick goes through gcb実行_Click, so the re-entry guard also applies to
                    ' F6.
                    Me.gcb実行.PerformClick()

                Case Keys.F10
                    ' Marks this F10 as handled so ProcessKeyPreview skips its own close for the
                    ' same keystroke.
                    isF10_Processed = True
                    Me.gcb終了.PerformClick()

            End Select
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' 【実行】ボタン押下時のイベントプロシージャ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gcb実行_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb実行.Click
        Try
            '処理実行多重防止
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Try
            Try

                'アクション
                Sub_ACT_実行()

            Finally
                '処理実行多重防止カウントを減らす。
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            ' エラーメッセージ
            Common.ErrMsgDsp(ex)
        End Try
    End Sub


    ''' <summary>[終了]ボタン押下時のイベントプロシージャ</summary>
    Private Sub gcb終了_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb終了.Click
        Try
            Sub_ACT_終了()

        Catch ex As Exception
            ' エラーメッセージ
            Common.ErrMsgDsp(ex)
        End Try
    End Sub


    ''' <summary>
    ''' キー入力の前処理（F10キー押下時に終了処理を行う）
    ''' </summary>
    ''' <param name="m"></param>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' &H104 is the Windows WM_SYSKEYDOWN message, the form in which F10 arrives. The close
        ' runs only if the shortcut handler has not already handled this press.
        If m.WParam = CType(Keys.F10, IntPtr) AndAlso Not (isF10_Processed) AndAlso (m.Msg = &H104) Then
            Call Sub_ACT_終了()
        End If
        ' The flag is cleared on every previewed message, so it covers only the one keystroke.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)

    End Function

    ''' <summary>
    ''' 本体キー入力時
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">イベントハンドラに渡されるデータ</param>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Every key down that reaches the form is marked handled, so the form itself adds no
        ' default key behaviour.
        Try
            'キーアクション
            e.Handled = True

        Catch ex As Exception
            ' エラーメッセージ
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>フォームがClosingされる時に発生するイベント</summary>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            '閉じるのがキャンセルされた場合は処理しない
            If e.Cancel Then Exit Try

            ' Set when startup fails, so the close happens without a confirmation dialog.
            If FLG_終了確認不要 = True Then
                '「処理実行中...」の表示を非表示にする。
                Call Sub_Dispose()
            Else

                ' Only OK lets the close go on; any other answer cancels it and the form stays
                ' open.
                If AskMsg.MessageDsp(AskMsg.種別.終了確認, Common.ProgramName) =
                   Windows.Forms.DialogResult.OK Then
                    '「処理実行中...」の表示を非表示にする。
                    Call Sub_Dispose()

                Else
                    ''終了しないのであれば、元に戻しておく。
                    e.Cancel = True
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' フォームがリサイズされた時に発生するイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    ''' <summary>
    ''' Body部項目でEnterキー押したときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Body_Controls_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _
    chkリスト.KeyDown,
    chkアレルギー.KeyDown,
    chkすべて.KeyDown,
    chk五訂.KeyDown,
    chkひらがな.KeyDown,
    chk発注サイクル.KeyDown

        Try
            'Enter
            If e.KeyCode = Keys.Enter Then
                ' Enter moves focus along the fixed checkbox order and ends on the Execute button.
                e.Handled = True

                If sender Is chkリスト Then
                    chkアレルギー.Focus()
                End If

                If sender Is chkアレルギー Then
                    chkすべて.Focus()
                End If

                If sender Is chkすべて Then
                    chk五訂.Focus()
                End If

                If sender Is chk五訂 Then
                    chkひらがな.Focus()
                End If

                If sender Is chkひらがな Then
                    chk発注サイクル.Focus()
                End If

                If sender Is chk発注サイクル Then
                    gcb実行.Focus()
                End If

            End If
        Finally
            '文字列選択
            ControlSettings.SelectText(Me)
        End Try
    End Sub

    '-----------------------------------------------------------------------
    ' アクション処理
    '-----------------------------------------------------------------------

    ''' <summary>
    ''' フォームの「Closing」イベント発生時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_Dispose()
    End Sub

    ''' <summary>
    ''' 処理実行多重防止
    ''' </summary>
    ''' <param name="enmMode">処理モード</param>
    ''' <returns>処理状態</returns>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState
        ' Begin returns On without changing anything if a run is active. Otherwise it sets On,
        ' turns on KeyPreview and shows the wait cursor, then returns Off to let the caller go
        ' ahead.
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then
                Return ProcessState.On
            End If
            _ProcessState = ProcessState.On
            Me.KeyPreview = True
            Me.Cursor = Cursors.WaitCursor
            Me.Refresh()
        ElseIf enmMode = ProcessMode.End Then
            Me.Cursor = Cursors.Default
            ' DoEvents runs before the state returns to Off, so clicks queued during the run are
            ' processed while it is still On and are refused by the guard.
            Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If
        Return ProcessState.Off
    End Function

    ''' <summary>
    ''' データを更新する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_実行()
        ' 圧縮ファイルがあるかチェック
        If IO.File.Exists(Pstrファイル名初期値) = False Then

            ' With no zip at the fixed path, a message is shown and nothing is extracted or
            ' updated.
            SysMsg.MessageID = SysMsg.ID._1903
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()

            Exit Sub
        End If

        ' zipの解凍
        If Fnc_ACT_解凍() <> SysConst.Returns.Success Then

            SysMsg.MessageID = SysMsg.ID._1006
            SysMsg.MessageItem1 = "解凍処理失敗"
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()

            Exit Sub
        End If

        ' Finally runs on every exit from this Try, including each Exit Sub below, so the CSV
        ' folder and zip are deleted in all those cases; the closing message is shown only when the run completes.
        Dim bln正常終了 As Boolean = False
        Try

            ' データの更新
            Dim rtn As SysConst.Returns = Fnc_DB_Set更新処理()
            If rtn <> SysConst.Returns.Success Then

                SysMsg.MessageID = SysMsg.ID._2014
                SysMsg.MessageItem1 = "食品登録処理失敗"
                SysMsg.MessageItem2 = CstrTitleText
                SysMsg.MessageDsp()

                ' Finally calls Fnc_Delete_Csv again; its Exists checks make that second call do
                ' nothing.
                Me.Fnc_Delete_Csv()
                Exit Sub
            End If


            ' The database update has already run whatever this box says; the box only decides
            ' whether the report is fetched and previewed.
            If chkリスト.Checked Then
                Using objDT As New DataTable
                    Select Case Fnc_DB_Get食品情報(objDT)
                        Case SysConst.Returns.Success
                            ' The report is always opened in preview mode from this path.
                            Dim enm印刷区分 As ItsPrint_AR.PrintOpen.PrintMode = ItsPrint_AR.PrintOpen.PrintMode.Preview
                            If Fnc_Print(enm印刷区分, objDT) <> SysConst.Returns.Success Then
                                ' Fnc_Print has already shown its own message; leaving here skips
                                ' bln正常終了, so no completion message appears.
                                Exit Sub
                            End If
                        ' No report data is only reported to the user; the run still counts as a
                        ' normal finish.
                        Case SysConst.Returns.NoData
                            SysMsg.MessageID = SysMsg.ID._1903
                            SysMsg.MessageItem2 = Common.ProgramName
                            SysMsg.MessageDsp()
                        Case Else
                            SysMsg.MessageID = SysMsg.ID._2014
                            SysMsg.MessageItem1 = "帳票作成失敗"
                            SysMsg.MessageDsp()
                            Exit Sub
                    End Select
                End Using
            End If

            bln正常終了 = True

        Finally

            ' The extracted folder and the zip are deleted on every exit path once extraction has
            ' succeeded, so the next run needs a new zip.
            Me.Fnc_Delete_Csv()

            If bln正常終了 Then
                SysMsg.MessageID = SysMsg.ID._5901
                SysMsg.MessageItem1 = "正常に終了しました。"
                SysMsg.MessageItem2 = CstrTitleText
                SysMsg.MessageDsp()
            End If

            ' Focus returns to the first checkbox whether or not the run succeeded.
            PobjTopControl.Focus()

        End Try

        '文字列選択
        ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' zipの解凍
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Fnc_ACT_解凍() As SysConst.Returns
        ' The local copy shadows the field with the same value.
        Dim Pstrファイル名初期値 As String = Me.Pstrファイル名初期値

        ' zip解凍先の設定
        Dim pstrファイル名前なし As String = Path.GetFileNameWithoutExtension(Pstrファイル名初期値)
        ' The folder is TpPath plus the zip name without its extension; CFod.zip extracts into
        ' TpPath\CFod.
        PstrZip解凍先 = Path.Combine(Common.TpPath, pstrファイル名前なし)

        ' zipの解凍
        Using objZip As New Zip
            Select Case objZip.ExtractZip(Pstrファイル名初期値, PstrZip解凍先, False)
                Case SysConst.Returns.Success
                    ' なにもしない
                Case SysConst.Returns.Warning
                    ' Warning and other failures both clear the body and the tables; the caller
                    ' treats every non-Success result the same way.
                    Sub_CLR_Body()
                    Return SysConst.Returns.Warning
                Case Else
                    Sub_CLR_Body()
                    Return SysConst.Returns.System_Error
            End Select
        End Using

        ' 解凍したCSVを取込
        If Fnc_Inports_Csv() <> SysConst.Returns.Success Then
            ' A CSV import failure also clears the body, which throws away any tables already
            ' imported.
            Sub_CLR_Body()
            ' エラーメッセージ
            SysMsg.MessageID = SysMsg.ID._1903
            SysMsg.MessageItem2 = "エラー"
            SysMsg.MessageDsp()
            Return SysConst.Returns.System_Error
        End If

        ' zip解凍先の保存
        Pobj解凍一覧.Add(PstrZip解凍先)

        '文字列選択
        ControlSettings.SelectText(Me)

        Return SysConst.Returns.Success
    End Function

    ''' <summary>
    ''' フォームにて終了処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_終了()
        ' Close raises FormClosing, which asks for confirmation unless FLG_終了確認不要 is set.
        Me.Close()
    End Sub

#Region "DB関連処理"

    ''' <summary>
    ''' [DB]食品情報更新処理
    ''' </summary>
    ''' <returns>処理結果</returns>
    Private Function Fnc_DB_Set更新処理() As SysConst.Returns

        ' This call uses the default DataAccess connection, unlike the report query, which names
        ' the Dodb connection.
        Using objDA As New DataAccess
            Using objDP As New DataParam_SQLServer
                Sub_DB_SetParam(objDP)

                ' Any result other than Success, including NoData or Warning, becomes
                ' System_Error.
                Select Case objDA.SP_Execute("NGSM600NS000Set更新", objDP)
                    Case SysConst.Returns.Success
                        Return SysConst.Returns.Success
                    Case Else
                        Return SysConst.Returns.System_Error
                End Select
            End Using
        End Using

    End Function

    ''' <summary>
    ''' [DB]食品情報更新処理のパラメータ設定
    ''' </summary>
    ''' <param name="objParam">[OUT]パラメータ</param>
    Private Sub Sub_DB_SetParam(ByRef objParam As DataParam_SQLServer)

        ' The parameter list is cleared first so that parameters are never added twice if the
        ' object is reused.
        objParam.Item.Clear()

        '-------------------------------------------------------
        '   パラメータ設定
        '-------------------------------------------------------

        'チェック
        Dim iリスト As Integer
        ' Each checkbox becomes 1 when checked and 0 otherwise, for the stored procedure's integer
        ' parameters.
        If chkリスト.Checked Then
            iリスト = 1
        Else
            iリスト = 0
        End If

        Dim iアレルギー As Integer
        If chkアレルギー.Checked Then
            iアレルギー = 1
        Else
            iアレルギー = 0
        End If

        Dim iすべて As Integer
        If chkすべて.Checked Then
            iすべて = 1
        Else
            iすべて = 0
        End If

        Dim i五訂 As Integer
        If chk五訂.Checked Then
            i五訂 = 1
        Else
            i五訂 = 0
        End If

        Dim iひらがな As Integer
        If chkひらがな.Checked Then
            iひらがな = 1
        Else
            iひらがな = 0
        End If

        Dim i発注サイクル As Integer
        If chk発注サイクル.Checked Then
            i発注サイクル = 1
        Else
            i発注サイクル = 0
        End If

        objParam.Add_In("@iリスト", iリスト)
        objParam.Add_In("@iアレルギー", iアレルギー)
        objParam.Add_In("@iすべて", iすべて)
        objParam.Add_In("@i五訂", i五訂)
        objParam.Add_In("@iひらがな", iひらがな)
        objParam.Add_In("@i発注サイクル", i発注サイクル)

        '県給食会コード
        objParam.Add_In("@i県給食会コード", PobjWKFDPARAF.県給食会コード)

        'テーブル
        objParam.Add_In("@iFOD_DATA", PdttCsv食品情報)
        ' The three imported CSV tables go in as they are; after a successful import none of them
        ' is Nothing.
        objParam.Add_In("@iKIK_DATA", PdttCsv規格情報)
        objParam.Add_In("@iBUN_DATA", PdttCsv食品分解)

    End Sub

    ''' <summary>
    ''' [DB]食品情報印刷データ取得処理
    ''' </summary>
    ''' <returns>処理結果</returns>
    Private Function Fnc_DB_Get食品情報(ByRef dttData As DataTable) As SysConst.Returns

        Dim rtn As SysConst.Returns = SysConst.Returns.Success

        ' No parameters are added; the procedure returns its report rows into dttData, which is
        ' passed by reference.
        Using objDA As New DataAccess(DataAccess.DBConnection.Dodb)
            Using objDP As New DataParam_SQLServer

                rtn = objDA.SP_GetData("NGSM600NS700Get帳票データ", objDP, dttData)

                If rtn <> SysConst.Returns.Success Then
                    ' NoData is kept separate so the caller can show a no-data message instead of
                    ' an error.
                    If rtn = SysConst.Returns.NoData Then
                        Return SysConst.Returns.NoData
                    End If
                    Return SysConst.Returns.System_Error
                End If

            End Using
        End Using

        Return SysConst.Returns.Success

    End Function

#End Region

#Region "帳票関連処理"

    ''' <summary>
    ''' 帳票『食品情報』の印刷処理
    ''' </summary>
    ''' <param name="enm印刷区分"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_Print(ByVal enm印刷区分 As ItsPrint_AR.PrintOpen.PrintMode,
                               ByVal objDT As DataTable) As SysConst.Returns

        Dim strReportFile As String = ""

        Using objMaster As New ItsCustom.Master
            Using objAppC帳票管理マスタ As New AppC帳票管理
                'Master取得処理
                If objMaster.getC帳票管理(Common.ProgramID, 0, objAppC帳票管理マスタ) = SysConst.Returns.Success Then
                    ' The layout file name comes from the report-management master entry for this
                    ' program ID with key 0.
                    strReportFile = objAppC帳票管理マスタ.レポートファイル
                Else
                    SysMsg.MessageID = SysMsg.ID._2014
                    SysMsg.MessageItem1 = "帳票管理マスタが登録されていません。[" & Common.ProgramID & "]"
                    SysMsg.MessageItem2 = "システム環境エラー"
                    SysMsg.MessageDsp()
                    Return SysConst.Returns.System_Error
                End If
            End Using
        End Using

        ' The file name is joined to Common.ReportFilePath, and the existence check below runs
        ' before loading.
        Dim rtnDataDictionary As String = Path.Combine(Common.ReportFilePath, strReportFile)

        'レポートファイル存在チェック
        If File.Exists(rtnDataDictionary) = False Then
            SysMsg.MessageID = SysMsg.ID._2014
            SysMsg.MessageItem1 = "レポートファイル[" & strReportFile & "]が存在しません。" & SysConst.Chars.CrLf &
                                  "指定フォルダ[" & Common.ReportFilePath & "]"
            SysMsg.MessageItem2 = "エラー"
            SysMsg.MessageDsp()
            Return SysConst.Returns.System_Error
        End If

        'レポートオープン
        Using objSectionReport As New SectionReport
            Using LoadFileName As New XmlTextReader(rtnDataDictionary)
                ' The section report layout is loaded from the XML layout file, and the reader is
                ' closed right after.
                objSectionReport.LoadLayout(LoadFileName)
                LoadFileName.Close()

                '印刷処理開始
                Call ItsPrint_AR.PrintOpen.PrintAction(enm印刷区分,
                                                CstrTitleText,
                                                objSectionReport,
                                                Me.W印刷設定,
                                                objDT,
                                                Me,
                                                False,
                                                True
                                                )

            End Using
        End Using
        ' Success is returned whatever PrintAction does, once the layout has loaded.
        Return SysConst.Returns.Success
    End Function

#End Region


#Region "チェックリスト関連処理"

    ''' <summary>
    ''' 画面のクリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Body()
        ' Dropping the imported tables means a later Execute must extract and import again before
        ' it updates.
        PdttCsv食品情報 = Nothing
        PdttCsv規格情報 = Nothing
        PdttCsv食品分解 = Nothing

        'チェックオン
        chkリスト.Checked = True
        ' The defaults leave リスト, 五訂 and 発注サイクル checked and the other three boxes cleared.
        chkアレルギー.Checked = False
        chkすべて.Checked = False
        chk五訂.Checked = True
        chkひらがな.Checked = False
        chk発注サイクル.Checked = True
    End Sub

    ''' <summary>
    ''' CSVからデータテーブルへのインポート
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_Inports_Csv() As SysConst.Returns

        ' The tables are reset first, so a failure part-way leaves the earlier tables filled and
        ' the later ones Nothing.
        PdttCsv食品情報 = Nothing
        PdttCsv規格情報 = Nothing
        PdttCsv食品分解 = Nothing

        ' CSV取込用
        Using objZip As New Zip

            ' Each CSV is read from the extraction folder set by Fnc_ACT_解凍, so that method must
            ' run first.
            Dim strパス名 As String = Path.Combine(PstrZip解凍先, テーブルファイル名.食品情報)

            '食品情報
            Using objDT As New DataTable
                If objZip.ImportCsv(strパス名, objDT) <> SysConst.Returns.Success Then
                    Return SysConst.Returns.System_Error
                Else
                    ' A copy is kept because objDT is disposed at End Using.
                    PdttCsv食品情報 = objDT.Copy()
                End If
            End Using

            strパス名 = Path.Combine(PstrZip解凍先, テーブルファイル名.規格情報)

            '規格情報
            Using objDT As New DataTable
                If objZip.ImportCsv(strパス名, objDT) <> SysConst.Returns.Success Then
                    Return SysConst.Returns.System_Error
                Else
                    PdttCsv規格情報 = objDT.Copy()
                End If
            End Using

            Using objDT As New DataTable
                strパス名 = Path.Combine(PstrZip解凍先, テーブルファイル名.食品分解)

                '食品分解情報
                If objZip.ImportCsv(strパス名, objDT) <> SysConst.Returns.Success Then
                    Return SysConst.Returns.System_Error
                Else
                    PdttCsv食品分解 = objDT.Copy()
                End If
            End Using


        End Using

        Return SysConst.Returns.Success
    End Function

    Private Function Fnc_Delete_Csv() As SysConst.Returns
        ' The folder is deleted with all its contents, then the zip is deleted, each only if it
        ' exists.
        If IO.Directory.Exists(PstrZip解凍先) Then IO.Directory.Delete(PstrZip解凍先, True)
        If IO.File.Exists(Pstrファイル名初期値) Then IO.File.Delete(Pstrファイル名初期値)
        ' Nothing gives the enum's default value; the callers ignore the result.
        Return Nothing
    End Function

#End Region

    ''' <summary>
    ''' 構造体のクリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_WKFDPARAF()

        ' Resets the code to 0 before startup tries to read the stored parameter.
        PobjWKFDPARAF.県給食会コード = 0

    End Sub

End Class
