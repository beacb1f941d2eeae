' Windows form that imports one sheet of an .xlsb workbook into the database through a stored
' procedure, then runs two follow-up queries on a separate connection. The execute action
' validates the path, reads the sheet into a DataTable, tags each row with a zero-based 行番号 column
' and passes the whole table as one parameter; any rows the procedure returns are written to a
' timestamped error CSV. After a Fin or Warning registration, a duplicate-code CSV is written and
' the blend count returned through an output parameter is reported; the separate CSV action writes
' those blend rows to a file instead. The CSV, execute and cancel actions, whether clicked or
' fired by F3, F6 or F9 through the shortcut component, run inside a Begin/End guard on
' _ProcessState so a second action cannot start while one is running.
Option Compare Text
Option Explicit On
Option Strict On

Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.DataAccess
Imports ItsAppBase.ConstItems
Imports ItsAppBase.SysConst

Public Class OKYM601F0

#Region "定数定義"
    ''タイトル文字列
    Private Const CstrTitleText As String = "A表取込"

    ''区切り
    Private Const CstrDelimiter As String = ","

    ''' <summary>
    ''' Busy flag for Fnc_ControlPracticable; Off is the first member, so the field starts as Off
    ''' before any action runs.
    ''' </summary>
    Private Enum ProcessState
        Off
        [On]
    End Enum

    ''' <summary>
    ''' Selects which half of the guard Fnc_ControlPracticable performs; each Begin that returns Off
    ''' must be paired with one End.
    ''' </summary>
    Private Enum ProcessMode
        [End]
        Begin
    End Enum


    ''' <summary>
    ''' Chooses whether Fnc_CHK_B配合 writes the blend rows to a CSV (あり) or only shows a count
    ''' message (なし).
    ''' </summary>
    Private Enum CSV出力
        あり
        なし
    End Enum

    'データテーブルのカラム名に対応する定数
    Private Class GridDT列名
        ''' <summary>
        ''' Name of the column added after the Excel import to carry each row's zero-based position
        ''' into the registration procedure.
        ''' </summary>
        Public Const 行番号 As String = "行番号"
    End Class

#End Region

#Region "変数定義"
    Private Pstr区分3 As String = String.Empty
    Private PstrExcelパス As String
    Private Pstrファイル名 As String
    ''' <summary>
    ''' Default full path shown in the file-name box; Sub_CLR_Body restores it on load and on
    ''' cancel.
    ''' </summary>
    Private Pstrファイル名まで As String
    Private Pstrシート名 As String
    Private PstrCsvパス As String

    ''' <summary>
    ''' Full paths of the most recently written blend, error and duplicate CSVs, each built from
    ''' PstrCsvパス plus a generated file name.
    ''' </summary>
    Private PstrCSV配合 As String
    Private PstrCSVエラー As String
    Private PstrCSV重複 As String

    ''' <summary>
    ''' When True, Form_FormClosing skips the exit confirmation; it is set only when start-up
    ''' settings fail to load.
    ''' </summary>
    Private FLG_終了確認不要 As Boolean = False

    Private isF10_Processed As Boolean = False

    ''' <summary>
    ''' Shared busy state read and written only by Fnc_ControlPracticable.
    ''' </summary>
    Private _ProcessState As ProcessState
#End Region

#Region "プロパティ"

    'コマンドライン引数
    Private _コマンドライン引数() As String
    Public Property コマンドライン引数() As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(ByVal value As String())
            _コマンドライン引数 = value
        End Set
    End Property

#End Region

#Region "イニシャル処理"

    ''' <summary>
    ''' ソフト基本環境設定の初期ファイル読込
    ''' </summary>
    ''' <returns></returns>
    Private Function Fnc_INI_Program() As SysConst.Returns

        ' The Pivot3 setting is converted to an integer and back to text, so the procedure
        ' receives it in numeric string form.
        Pstr区分3 = SysValope.ObjToInt(SysFile.Pivot3).ToString
        PstrExcelパス = FileInpPath
        Pstrファイル名 = v8ExcelName
        ' Path.Combine joins folder and file name, e.g. "C:\in" and "a.xlsb" give "C:\in\a.xlsb";
        ' a rooted file name would replace the folder.
        Pstrファイル名まで = IO.Path.Combine(PstrExcelパス, Pstrファイル名)
        Pstrシート名 = v8ExcelSheetName
        PstrCsvパス = FileOutPath

        ' The shown code returns only Fin; Form_Load's failure branch depends on this result.
        Return Returns.Fin

    End Function

    ''' <summary>
    ''' ショートカットキーの初期処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_Shortcut()

        ' Only these four keys are registered, so the Select in GcShortcut1_ShortcutKeyDown
        ' receives just F3, F6, F9 and F10.
        GcShortcut1.ShortcutKeys.Add(Keys.F3)
        GcShortcut1.ShortcutKeys.Add(Keys.F6)
        GcShortcut1.ShortcutKeys.Add(Keys.F9)
        GcShortcut1.ShortcutKeys.Add(Keys.F10)

    End Sub

#End Region

#Region "ボタン押下処理"

    ''' <summary>
    ''' ショートカット処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>F10(終了)閉じるが先にコールされるためForm_KeyDownではキャッチできない
    ''' </remarks>
    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles GcShortcut1.ShortcutKeyDown

        ' Keeps shortcuts from firing buttons while another form, such as a message box, is
        ' active.
        If Me IsNot Form.ActiveForm Then Exit Sub

        ' Each key triggers PerformClick, so keyboard use goes through the same busy guard and
        ' error handling as a mouse click.
        Select Case e.KeyCode
            Case Keys.F3         '配合CSV出力
                gcb配合CSV.PerformClick()
                Exit Select
            Case Keys.F6         '実行
                gcb実行.PerformClick()
                Exit Select
            Case Keys.F9         '取消
                gcb取消.PerformClick()
                Exit Select
            Case Keys.F10        '終了
                gcb終了.PerformClick()
                Exit Select
            Case Keys.F7
                Exit Select
            Case Keys.F8
                Exit Select
            Case Else
                Exit Select
        End Select
        ' Marks every received key as handled, including the branches that do nothing.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' 配合CSVボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub gcb配合CSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb配合CSV.Click
        Try
            ' If an action is already running, Begin returns On and the handler leaves before the
            ' inner Try, so End is not called and the running action keeps its busy state.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Fnc_CHK_B配合(CSV出力.あり)
            Finally
                ' End runs in Finally so the busy flag, cursor and KeyPreview are reset even if
                ' the CSV check throws.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 実行ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub gcb実行_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb実行.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' The import runs between Begin and End, so its message boxes appear while the
                ' wait cursor is on and further actions are rejected.
                Sub_ACT_取込()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 取消ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub gcb取消_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb取消.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' Cancel is guarded too, so the path cannot be reset while an import is still
                ' running.
                Sub_ACT_取消()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 終了ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub gcb終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb終了.Click
        Try
            ' Exit is not guarded, so it is possible even while another action has the busy flag
            ' set; closing still asks for confirmation unless FLG_終了確認不要 is set.
            Sub_ACT_終了()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ショートカットからのF10キー判定
    ''' </summary>
    ''' <param name="m"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Form_Closingではアイドルがはしってしまうため
    ''' </remarks>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' This override is reached for key messages from child controls while KeyPreview is on,
        ' which Fnc_ControlPracticable enables during an action; F10 then requests close only for
        ' messages whose Msg equals &H104.
        If m.WParam = CType(Keys.F10, IntPtr) AndAlso isF10_Processed = False Then
            If m.Msg = &H104 Then

                Sub_ACT_終了()

            End If
        End If
        ' The flag is cleared after every preview call, so the check above applies again to the
        ' next key message.
        isF10_Processed = False
        ' The base call keeps normal key handling for every message, including F10 after close was
        ' requested.
        Return MyBase.ProcessKeyPreview(m)
    End Function
#End Region

#Region "Formイベント処理"

    ''' <summary>
    ''' Form_Load時処理
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' On failure the confirmation flag is set before Close so FormClosing does not prompt,
            ' and Exit Sub skips control setup on the form being closed.
            If Fnc_INI_Program() <> Returns.Fin Then
                FLG_終了確認不要 = True
                Sub_ACT_終了()
                Exit Sub
            End If
            ' Settings and shortcuts are applied before the body is cleared and shown, so the
            ' restored default path displays with the final styling.
            ItsControls.ControlSettings.SetIniForm(Me, GcStylePlus1)
            Sub_INI_Shortcut()

            '画面タイトル、内部項目の名称等の成型・・・
            Me.Text = FormTitle
            TitleContainerCtrl1.TitleText = CstrTitleText
            Sub_CLR_Body()
            Me.Show()
            Me.Focus()
            ' Focus goes to the file-name box, where Enter validates and double-click opens the
            ' file dialog.
            gctファイル名.Focus()
            ItsControls.ControlSettings.SelectText(Me)
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Form上でのキー操作
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Swallows every key that reaches the form; the shortcut component and
            ' ProcessKeyPreview handle the function keys instead.
            e.Handled = True
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Form_Closing時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Form_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Respects a cancel already set by another handler, so no second confirmation is
            ' shown.
            If e.Cancel Then Exit Sub
            If FLG_終了確認不要 Then
                Sub_Dispose()
            Else
                ' Only an OK answer lets the close continue; any other answer cancels it.
                ' Exceptions in this handler are discarded, so an error here does not block
                ' closing.
                If ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.終了, ProgramName) = Windows.Forms.DialogResult.OK Then
                    Sub_Dispose()
                Else
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Form_Resize時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Form_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub
#End Region

#Region "各コントロールイベント処理"

    Private Sub Body_Controls_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles gctファイル名.DoubleClick
        Try
            ' The check on sender keeps the handler limited to the file-name box.
            If sender Is gctファイル名 Then
                Sub_ACT_OpenDialog()
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Body_Controls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles gctファイル名.KeyDown
        Try
            If sender Is gctファイル名 Then
                If e.KeyCode = Keys.Enter Then
                    ' Enter validates the path and moves focus to the execute button only when the
                    ' file exists and has the .xlsb extension; on failure the validator has
                    ' already refocused the box.
                    If Fnc_CHK_Hファイル名() = Returns.Fin Then
                        gcb実行.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "アクティブフォーム"

    ''' <summary>
    ''' リソースの解放や終了処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_Dispose()

    End Sub

#End Region

#Region "Function Sub処理"

    ''' <summary>
    ''' 処理の開始と終了を判断
    ''' </summary>
    ''' <returns>ProcessState</returns>
    ''' <remarks></remarks>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState
        Select Case enmMode
            Case ProcessMode.Begin
                ' A second Begin while busy returns On without changing anything, which tells the
                ' caller to skip its action.
                If _ProcessState = ProcessState.On Then Return ProcessState.On
                _ProcessState = ProcessState.On
                ' KeyPreview is turned on only while busy, which is when ProcessKeyPreview can see
                ' F10.
                Me.KeyPreview = True
                Me.Cursor = Cursors.WaitCursor
                ' Refresh repaints immediately so the wait cursor shows before a long synchronous
                ' action begins.
                Me.Refresh()
            Case ProcessMode.End
                Me.Cursor = Cursors.Default
                ' DoEvents runs while _ProcessState is still On, so clicks queued during the
                ' action are processed now and rejected by Begin instead of starting another
                ' action.
                Application.DoEvents()
                Me.KeyPreview = False
                _ProcessState = ProcessState.Off
        End Select
        ' Off means the caller may proceed; End also returns Off, and callers ignore that value.
        Return ProcessState.Off
    End Function

    ''' <summary>
    ''' 取込処理実行
    ''' </summary>
    Private Sub Sub_ACT_取込()

        ' Nothing is imported unless the path passes the existence and extension checks; focus
        ' selection below runs in either case.
        If Fnc_CHK_Head() = Returns.Fin Then

            Dim i As Integer
            Dim strファイル名 As String = gctファイル名.Text
            Using dttData As System.Data.DataTable = New System.Data.DataTable
                Using c As New ItsEditFile.Excel
                    ' ImportExcel fills dttData from the configured sheet; Fin means rows were
                    ' read, Warning is shown as no target data, and anything else as an import
                    ' error.
                    Select Case c.ImportExcel(strファイル名, Pstrシート名, 3, dttData)
                        Case Returns.Fin
                            dttData.Columns.Add(GridDT列名.行番号)
                            ' Row numbers are zero-based strings: three imported rows get "0", "1"
                            ' and "2", matching their order in the sheet.
                            For i = 0 To dttData.Rows.Count - 1
                                dttData.Rows(i)(GridDT列名.行番号) = i.ToString
                            Next

                            Select Case Fnc_ACT_登録(dttData)
                                ' Warning from registration is treated as success, so the
                                ' duplicate and blend checks still run after it.
                                Case Returns.Fin, Returns.Warning
                                    SysMsg.MessageID = SysMsg.ID.完了
                                    SysMsg.MessageItem1 = "A表取り込み処理が終了しました。"
                                    SysMsg.MessageItem2 = "確認"
                                    SysMsg.MessageDsp()
                                    ' The two follow-up checks run after the completion message;
                                    ' their return values are not checked here, and the blend
                                    ' check only shows a count message.
                                    Fnc_CHK_B給食会CD重複()
                                    Fnc_CHK_B配合(CSV出力.なし)

                                Case Else
                                    SysMsg.MessageID = SysMsg.ID.メンテエラー
                                    SysMsg.MessageItem1 = "取込"
                                    SysMsg.MessageDsp()
                            End Select

                        Case Returns.Warning
                            SysMsg.MessageID = SysMsg.ID.対象データなし
                            SysMsg.MessageDsp()

                        Case Else
                            SysMsg.MessageID = SysMsg.ID.メンテエラー
                            SysMsg.MessageItem1 = "取込"
                            SysMsg.MessageDsp()
                    End Select
                End Using
            End Using
        End If
        ItsControls.ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' DB登録処理
    ''' </summary>
    ''' <returns></returns>
    Private Function Fnc_ACT_登録(ByVal dttData As System.Data.DataTable) As SysConst.Returns

        Dim reVal As Returns
        Dim strSP As String = String.Empty
        Dim dttEx As DataTable = New DataTable
        Dim int配合子 As Integer
        ' The checkbox becomes @i配合子チェック as 1 or 0; Sub_CLR_Body turns it back on, so the default
        ' is 1.
        If Me.chk配合子食品コード.Checked Then
            int配合子 = 1
        Else
            int配合子 = 0
        End If

        Using dc As New DataAccess
            Using dp As New DataParam_SQLServer
                dp.Add_In("@i配合子チェック", int配合子)
                dp.Add_In("@i管理_区分3", Pstr区分3)
                ' The whole imported table, including the added 行番号 column, is passed as one
                ' parameter.
                dp.Add_In("@iDATA", dttData)

                strSP = "OKYM601S000SetExcelデータ登録"
                ' The procedure fills dttEx with rows it reports back; registration uses the
                ' default DataAccess connection.
                reVal = dc.SP_GetData(strSP, dp, dttEx)
            End Using

            ' An error CSV is written only when the call succeeded and returned rows, with a name
            ' following yyyyMMdd_HHmmss plus 取込エラー.csv, so each run to the second gets its own
            ' file.
            If reVal = Returns.Fin AndAlso dttEx.Rows.Count > 0 Then
                Dim strFileName As String = Date.Now.ToString("yyyyMMdd_HHmmss") & "取込エラー.csv"
                PstrCSVエラー = IO.Path.Combine(PstrCsvパス, strFileName)
                If Fnc_Export_Csv(PstrCSVエラー, dttEx) <> Returns.Fin Then
                    ' A failed export turns the whole registration result into Err, which
                    ' Sub_ACT_取込 shows as an import error.
                    reVal = Returns.Err
                End If
            End If

            Fnc_ACT_登録 = reVal
        End Using

    End Function

    ''' <summary>
    ''' 取消処理
    ''' </summary>
    Private Sub Sub_ACT_取消()
        ' Cancel only resets the inputs; nothing already registered or written to CSV is undone.
        Sub_CLR_Body()
        gctファイル名.Focus()
        ItsControls.ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    Private Sub Sub_ACT_終了()
        ' Close raises FormClosing, where the confirmation and FLG_終了確認不要 are handled.
        Close()
    End Sub

    ''' <summary>
    ''' ファイル指定ダイアログ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_OpenDialog()
        Dim dlg As New OpenFileDialog()
        ' The dialog opens on the configured default file name, and its filter shows only .xlsb
        ' workbooks.
        dlg.FileName = Pstrファイル名
        dlg.Filter = "Microsoft Excel ﾌﾞｯｸ(*.xlsb)|*.xlsb"
        ' The chosen path is copied only on OK; it is validated later, on Enter or when the import
        ' starts.
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            gctファイル名.Text = dlg.FileName
        End If
        dlg = Nothing
    End Sub

    ''' <summary>
    ''' ファイル名のチェック 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_Head() As Returns
        ' Any non-Fin result from the file-name check is reported as Err.
        If Fnc_CHK_Hファイル名() <> Returns.Fin Then
            Return Returns.Err
        Else
            Return Returns.Fin
        End If

    End Function

    ''' <summary>
    ''' ファイル名のチェック前半
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_Hファイル名() As Returns
        Dim strファイル名 As String = gctファイル名.Text

        ' Existence is checked before the extension, so a missing file always gets the not-found
        ' message.
        If Not IO.File.Exists(strファイル名) Then
            gctファイル名.Focus()
            SysMsg.MessageID = SysMsg.ID.入力ミス
            SysMsg.MessageItem1 = "指定場所にファイルが存在しません" & Chars.CrLf & "再入力してください"
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()
            Return Returns.Err
        ElseIf IO.Path.GetExtension(strファイル名) <> ".xlsb" Then
            gctファイル名.Focus()
            SysMsg.MessageID = SysMsg.ID.入力ミス
            SysMsg.MessageItem1 = "拡張子xlsbのファイルのみ指定可能です"
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()
            Return Returns.Err
        End If

        Return Returns.Fin

    End Function

    ''' <summary>
    ''' Writes the rows from the duplicate-code procedure to a CSV named with the date only; a
    ''' repeat run on the same day overwrites that file. A Warning from the query is returned here
    ''' as Err.
    ''' </summary>
    Private Function Fnc_CHK_B給食会CD重複() As Returns

        Dim reVal As Returns
        Dim dttEx As System.Data.DataTable = New System.Data.DataTable


        reVal = Fnc_DB_規格情報ファイル(dttEx)

        If reVal = Returns.Fin Then

            ' The file is written whenever the query returns Fin, however many rows it returned.
            Dim strFileName As String = System.DateTime.Today.ToString("yyyyMMdd") & "給食会CD重複エラー.csv"
            PstrCSV重複 = IO.Path.Combine(PstrCsvパス, strFileName)
            If Fnc_Export_Csv(PstrCSV重複, dttEx) <> 0 Then
                Return Returns.Err
            End If

        Else

            Return Returns.Err

        End If

        Return Returns.Fin

    End Function

    ''' <summary>
    ''' 配合の割合が100%でないものがある場合にＣＳＶを出力する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_B配合(ByVal intCSV As CSV出力) As Returns

        Dim reVal As Returns
        Dim intCount As Integer = 0
        Dim dttEx As System.Data.DataTable = New System.Data.DataTable
        ' intCount comes from the procedure's output parameter, not from the number of rows in
        ' dttEx.
        reVal = Fnc_DB_分解情報ファイル(dttEx, intCount)

        Select Case reVal

            Case Returns.Fin
                ' With あり the rows go to a file timestamped to the second and a completion message
                ' follows; with なし only the count is shown, formatted with separators, e.g. 1234
                ' becomes "1,234".
                If CSV出力.あり = intCSV Then
                    If intCount > 0 Then
                        Dim strFileName As String = Date.Now.ToString("yyyyMMdd_HHmmss") & "_配合.csv"
                        PstrCSV配合 = IO.Path.Combine(PstrCsvパス, strFileName)
                        If Fnc_Export_Csv(PstrCSV配合, dttEx) <> 0 Then
                            Return Returns.Err
                        End If
                        SysMsg.MessageID = SysMsg.ID.完了
                        SysMsg.MessageItem1 = "作成しました。"
                        SysMsg.MessageItem2 = "確認"
                        SysMsg.MessageDsp()
                    End If
                Else
                    If intCount > 0 Then
                        SysMsg.MessageID = SysMsg.ID.入力ミス
                        SysMsg.MessageItem1 = "配合の割合が100%でないものが" & intCount.ToString("#,##0") & "件存在します。" & Chars.CrLf & "配合CSV出力にて内容を確認ください。"
                        SysMsg.MessageItem2 = "確認"
                        SysMsg.MessageDsp()
                    End If

                End If

            ' No blend data is reported to the user only when a CSV was requested; the import path
            ' stays silent.
            Case Returns.Warning
                If CSV出力.あり = intCSV Then
                    SysMsg.MessageID = SysMsg.ID.入力ミス
                    SysMsg.MessageItem1 = "配合データがありません"
                    SysMsg.MessageItem2 = "確認"
                    SysMsg.MessageDsp()
                End If
                Return Returns.Warning

            Case Else
                Return Returns.Err

        End Select

        Return Returns.Fin

    End Function


    ''' <summary>
    ''' 給食会CD重複データの抽出
    ''' </summary>
    ''' <param name="dttData">所得データ格納用DataTable</param>
    ''' <returns>Returns.Fin:正常終了,Returns.Warning:該当データなし,Returns.Err:異常終了</returns>
    ''' <remarks>給食会CD重複データを取得する</remarks>
    Private Function Fnc_DB_規格情報ファイル(ByRef dttData As System.Data.DataTable) As SysConst.Returns
        Dim reVal As Returns

        Dim strSP As String = String.Empty
        ' The duplicate and blend queries use the Ixvoria connection, while registration uses the
        ' default DataAccess connection.
        Using dc As New DataAccess(DataAccess.DBConnection.Ixvoria)
            Using dp As New DataParam_SQLServer

                strSP = "OKYM601S300Get規格情報重複データ"

                ' SP_GetData fills the caller's table directly through the ByRef parameter.
                reVal = dc.SP_GetData(strSP, dp, dttData)
                If reVal <> Returns.Fin Then
                    ' Warning is passed through as Warning; every other non-Fin result becomes
                    ' Err.
                    If reVal = Returns.Warning Then
                        Return Returns.Warning
                    End If
                    Return Returns.Err
                End If

            End Using
        End Using

        Return Returns.Fin
    End Function

    ''' <summary>
    ''' 分解情報データの抽出
    ''' </summary>
    ''' <param name="dttData">所得データ格納用DataTable</param>
    ''' <returns>Returns.Fin:正常終了,Returns.Warning:該当データなし,Returns.Err:異常終了</returns>
    ''' <remarks>分解情報データを取得する</remarks>
    Private Function Fnc_DB_分解情報ファイル(ByRef dttData As System.Data.DataTable, ByRef int件数 As Integer) As SysConst.Returns

        Dim strSP As String = String.Empty
        Using dc As New DataAccess(DataAccess.DBConnection.Ixvoria)
            Using dp As New DataParam_SQLServer
                ' Registers the output parameter with an initial value of 0 before the call; it is
                ' read back only after a Fin result.
                dp.Add_Out("@o件数", 0, SqlDbType.Int)

                strSP = "OKYM601S400Get配合データ"
                Select Case dc.SP_GetData(strSP, dp, dttData)
                    Case Returns.Fin
                        int件数 = SysValope.ObjToInt(dp.Item("@o件数").Value)
                        ' A zero count becomes Warning even when the call succeeded, so callers
                        ' treat it the same as having no data.
                        If int件数 = 0 Then Return Returns.Warning
                    Case Returns.Warning
                        Return Returns.Warning
                    Case Else
                        Return Returns.Err
                End Select

            End Using
        End Using

        Return Returns.Fin
    End Function

    ''' <summary>
    ''' Body部のクリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Body()
        ' Restores the configured default path and turns the 配合子 checkbox back on; this runs at
        ' load and on cancel.
        gctファイル名.Text = Pstrファイル名まで
        chk配合子食品コード.Checked = True
    End Sub

    ''' <summary>
    ''' ＣＳＶ出力
    ''' </summary>
    ''' <param name="strFileName">出力するCSVファイルパス</param>
    ''' <param name="dttCsvData">出力するデータ</param>
    ''' <returns>出力成功時cc.Returns.Fin</returns>
    Private Function Fnc_Export_Csv(ByVal strFileName As String, ByVal dttCsvData As System.Data.DataTable) As SysConst.Returns

        Using Csv As New ItsEditFile.Csv
            ' Writes comma-delimited text without quotation marks, with a header line of column
            ' names, overwriting any existing file; the library's own messages are turned off, so
            ' callers show any messages themselves.
            If Csv.ExportCsv(strFileName, dttCsvData, CstrDelimiter, ItsEditFile.Csv.DoubleQuotation.Off, ItsEditFile.Csv.FirstLine.ColumnName, ItsEditFile.Csv.MsgDsp.Off, ItsEditFile.Csv.SaveMode.OverWrite) <> Returns.Fin Then
                ' Any non-Fin result from the library is reduced to Err.
                Return Returns.Err
            End If
        End Using
        Return Returns.Fin

    End Function

#End Region

End Class
