' Lets the user pick a CSV file, reads it into a DataTable, pads it to seven columns and asks a
' stored procedure for its earliest and latest dates, which then fill the two date boxes. The file
' check in Fnc_CHK_Hファイル名 runs on load, on double-click, on Enter and again before each run, and
' it is the only place that sets PdttCsv情報, which the run step reads. The データチェック and 実行 buttons
' share Sub_ACT_取込 and differ only in the DB更新 flag sent to the check procedure, whose result
' table is shown as a report preview. Fnc_ControlPracticable wraps each run in a busy flag, so a
' second click during a run returns at once. Option Compare Text makes the string comparisons here
' ignore case, so a file ending in .CSV passes the extension check.
Option Compare Text
Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysValope
Imports ItsAppBase.SysMsg
Imports ItsCustom
Imports ItsAppBase.DataAccess
Imports ItsControls
Imports ItsCustom.AskMsg
Imports ItsEntity
Imports ItsEditFile.Csv
Imports ItsEditFile.FileCtl
Imports System.IO

Partial Public Class OKYS210F0

    ''' <summary>
    ''' Used as the title-control caption, as the second item of every message below, and as the
    ''' report title passed to PrintAction.
    ''' </summary>
    Private Const CstrTitleText As String = "単価連動"
    ''' <summary>
    ''' Field delimiter handed to ImportCsv, which is also told to read the first line of the file
    ''' as column names.
    ''' </summary>
    Private Const CstrDelimiter As String = ","

    ''' <summary>
    ''' Idle guidance, shown in gcf操作案内1 at startup and restored in the Finally of each run.
    ''' </summary>
    Private Const Cstrメッセージ1 As String = "[データチェック]ボタンか[実行]ボタンを押してください。"
    ''' <summary>
    ''' Guidance shown only while Sub_ACT_取込 is between its row count check and its Finally.
    ''' </summary>
    Private Const Cstrメッセージ2 As String = "実行中です。しばらくお待ちください。"

    ' Ini ファイルキー項目
    Private Const CstrKey_Csv As String = "FileInpName"

    ' Ini 情報
    Private PstrCsvパス As String
    ''' <summary>
    ''' File name only, with no folder, from the INI key FileInpName, or empty if the setting cannot
    ''' be read; it seeds both the text box and the file dialog.
    ''' </summary>
    Private Pstrファイル名 As String
    ''' <summary>
    ''' Validated CSV rows. Fnc_CHK_Hファイル名 clears it to Nothing first, so it holds a table only
    ''' after the latest check succeeded.
    ''' </summary>
    Private PdttCsv情報 As DataTable
    '----------------------------------------
    ' 終了確認メッセージを抑制するか？
    '----------------------------------------
    Private FLG_終了確認不要 As Boolean = False
    '-------------------------------------
    ' 単価連動画面選択プロパティ変数
    '-------------------------------------
    Public Property コマンドライン引数() As String()
    '-------------------------------------
    ' 印刷共通設定プロパティ変数
    '-------------------------------------
    Public Property W印刷設定() As W印刷設定

    ''' <summary>
    ''' Argument to Fnc_ControlPracticable: Begin enters the busy state and End leaves it.
    ''' </summary>
    Private Enum ProcessMode
        [End] = 0
        Begin = 1
    End Enum
    ''' <summary>
    ''' Result of Fnc_ControlPracticable: On means a run was already in progress and the caller must
    ''' not start another.
    ''' </summary>
    Private Enum ProcessState
        Off = 0
        [On] = 1
    End Enum
    ' 処理状態
    Private _ProcessState As ProcessState
    ' F10を押した感覚を記録する
    Private isF10_Processed As Boolean = False
    '----------------------------------------
    ' Ini ファイルを読み込む
    '----------------------------------------
    Private Function Fnc_INI_Program() As Returns

        ' 引数（パス・ファイル名）
        PstrCsvパス = ItsAppBase.Common.FileInpPath

        ' Ini ファイルから情報を取得
        Dim strファイル名 As String = String.Empty
        ' A failed read is not treated as an error: the name is blanked and the function still
        ' returns Complete, so the form opens with only the folder in the file box.
        If ItsAppBase.Common.GetSystemSetting(CstrKey_Csv, strファイル名) <> Returns.Complete Then
            Pstrファイル名 = String.Empty
        Else
            Pstrファイル名 = ObjToStr(strファイル名)
        End If
        Return Returns.Complete
    End Function
    '----------------------------------------
    ' ショートカットキー設定
    '----------------------------------------
    Private Sub Sub_INI_Shortcut()
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F6)
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F9)
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F10) '終了
    End Sub
    ''' <summary>
    ''' Maps shortcut keys to button clicks, so keyboard use goes through the same busy guard and
    ''' error handling as the mouse.
    ''' </summary>
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' このフォームがアクティブでない場合は処理を抜ける。
        If Me IsNot Form.ActiveForm Then
            ' Ignores the key while another form, such as a message box, is in front.
            Return
        End If
        Select Case e.KeyCode
            Case Keys.F6   '実行
                gcb実行.PerformClick()
            Case Keys.F10    'F10 （終了）
                gcb終了.PerformClick()
        End Select
        ' Marks every registered key as handled, including keys that have no case above.
        e.Handled = True
    End Sub
    '----------------------------------------
    ' フォームボタンクリック処理
    '----------------------------------------
    Private Sub gcbデータチェック_Click(sender As Object, e As EventArgs) Handles gcbデータチェック.Click
        Try
            ' Returns without doing anything if a run is already active; otherwise the form stays
            ' busy until the inner Finally.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Return
            End If
            ' The inner Try clears the busy state even if the import throws; the exception then
            ' reaches the outer Catch and is shown.
            Try
                ' Check-only run: the procedure receives DB更新.なし.
                Sub_ACT_取込(DB更新.なし)
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch Exc As Exception
            ErrMsgDsp(Exc)
        End Try
    End Sub

    Private Sub gcb実行_Click(sender As Object, e As EventArgs) Handles gcb実行.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Return
            End If
            Try
                ' Same flow as データチェック but with DB更新.あり, which is the only difference between the
                ' two buttons.
                Sub_ACT_取込(DB更新.あり)
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch Exc As Exception
            ErrMsgDsp(Exc)
        End Try
    End Sub

    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        Try
            ' Closing goes through Form_FormClosing, which asks for confirmation unless FLG_終了確認不要
            ' is set.
            Sub_ACT_終了()
        Catch Exc As Exception
            ErrMsgDsp(Exc)
        End Try
    End Sub
    '----------------------------------------
    ' F10時に閉じる処理
    '----------------------------------------
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' m.WParam.ToInt32 Keys.F10 ＋ m.Msg = 260 は F10がKEYDOWNされた事を意味する
        If m.WParam = CType(Keys.F10, IntPtr) AndAlso
            Not isF10_Processed AndAlso
            m.Msg = 260 Then
            ' F10処理をする
            Sub_ACT_終了()
        End If
        ' Message 260 is WM_SYSKEYDOWN, which Windows sends for F10 because it is a system key;
        ' the check above closes the form on it. The flag is reset on every message before the
        ' base handling runs.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function
    '----------------------------------------
    ' フォームLOAD時処理
    '----------------------------------------
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Order matters: the settings must be read before Sub_CLR_Body builds the default path
        ' from them, and the form must be shown before focus can be put on the file box.
        Try
            ' 環境情報取得 ＆ ファイル関連情報取得処理
            If Fnc_INI_Program() <> Returns.Complete Then
                ' Suppresses the exit confirmation so the form closes without asking when the
                ' settings step fails.
                FLG_終了確認不要 = True
                Sub_ACT_終了()
                Return
            End If

            ' フォームの初期化と表示
            ControlSettings.SetIniForm(Me, GcStylePlus1)
            Sub_INI_Shortcut()     ' Ini Shortcut 設定

            '画面タイトル
            Me.Text = FormTitle
            TitleContainerCtrl1.TitleText = CstrTitleText

            ' 画面クリア
            Sub_CLR_Body()

            ' フォーカスを設定
            Me.Show()
            Me.Focus()
            ' 取込対象ファイルの初期フォーカス設定
            gctファイル名.Focus()
            'カーソルAllSelect
            ControlSettings.SelectText(Me)
        Catch Exc As Exception
            ErrMsgDsp(Exc)
        End Try
    End Sub
    '----------------------------------------
    ' フォームKeyDown時処理
    '----------------------------------------
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Every key that reaches the form's own KeyDown is marked handled here.
        Try
            ' KeyPreview プロパティを TRUEに設定
            e.Handled = True
        Catch Exc As Exception
            ErrMsgDsp(Exc)
        End Try
    End Sub
    '----------------------------------------
    ' フォームClosing時処理
    '----------------------------------------
    Private Sub Form_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Keeps a cancel already set by another handler. Otherwise it closes directly when the
            ' flag is set, asks for confirmation when it is not, and cancels the close if the user
            ' declines.
            If Not e.Cancel Then
                If FLG_終了確認不要 Then
                    Sub_Dispose()
                ElseIf AskMsg.MessageDsp(種別.終了, ProgramName) = Windows.Forms.DialogResult.OK Then
                    Sub_Dispose()
                Else
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
    '----------------------------------------
    ' フォームResize時処理
    '----------------------------------------
    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    End Sub

    '----------------------------------------
    ' ボタンクリック時処理 (ファイル選択DialogBox呼び出し)
    '----------------------------------------
    Private Sub Body_Controls_DoubleClick(sender As Object, e As EventArgs) Handles _
        gctファイル名.DoubleClick
        Try
            If sender Is gctファイル名 Then
                'ファイル選択DialogBoxを呼ぶ場合
                Dim int選択 As Integer = ファイル選択.なし
                ' A chosen file immediately runs the full check with its prompt, which refills the
                ' date boxes; a cancelled dialog leaves everything as it was.
                Sub_ACT_OpenDialog(int選択)
                If int選択 = ファイル選択.あり Then
                    ' データファイルが選択された場合
                    Fnc_CHK_Hファイル名(True)
                End If
            End If
        Catch Exc As Exception
            ErrMsgDsp(Exc)
        End Try
    End Sub
    '----------------------------------------
    ' キー入力時処理
    '----------------------------------------
    Private Sub Body_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles _
        gctファイル名.KeyDown
        Try
            If sender Is gctファイル名 Then
                ' Returnキー押下時はフォーカスを実行ボタンに移動(Enterキー推奨)
                If (e.KeyCode = Keys.Enter) AndAlso
                   (Fnc_CHK_Hファイル名(True) = Returns.Complete) Then
                    ' Focus moves to 実行 only when Enter was pressed and the check, including its
                    ' prompt, succeeded; AndAlso skips the check for every other key.
                    gcb実行.Focus()
                End If
            End If
        Catch Exc As Exception
            ErrMsgDsp(Exc)
        End Try
    End Sub
    '----------------------------------------
    ' 終了処理
    '----------------------------------------
    Private Sub Sub_Dispose()
        ' 変数開放などの処理。
    End Sub
    '--------------------------------------------------------------------------------
    '   処理      : フォーム配下のコントロールの挙動を制御する
    '   関数名    : Fnc_Control_Practicable
    '   引数      : enmMode =Begin時 処理中にして、KeyPreView有効化
    '               enmMode =End時 処理中を解除して、KeyPreView解除
    '   戻り値    : On=既に処理中だった / Off=それ以外
    '   備考      : マウスカーソル制御 System.Windows.Forms.Cursors
    '               WaitCursor:ビジー状態
    '               Default:普通
    '-------------------------------------------------------------------------------
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        ' Begin on an idle form sets the flag, enables KeyPreview, shows the wait cursor and
        ' repaints so the cursor appears before the long call. End undoes all of this
        ' unconditionally. Only a Begin while busy returns On; every other path returns Off.
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then
                Return ProcessState.On
            Else

                _ProcessState = ProcessState.On
                Me.KeyPreview = True
                Cursor = System.Windows.Forms.Cursors.WaitCursor
                Refresh()
            End If
        ElseIf enmMode = ProcessMode.End Then
            Cursor = System.Windows.Forms.Cursors.Default
            ' The flag is still On here, so any click queued during the run is dispatched now and
            ' returns at the guard instead of starting a second run.
            System.Windows.Forms.Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If
        Return ProcessState.Off
    End Function
    ''' <summary>
    ''' Re-validates the file, asking first only if the date boxes are empty, then numbers the rows,
    ''' sends them to the check procedure and previews its result. Nothing runs if the file has no
    ''' rows.
    ''' </summary>
    Private Sub Sub_ACT_取込(ByVal intDB更新 As DB更新)
        Dim ret As Returns
        Dim int件数 As Integer
        Dim dttMain As DataTable

        'ヘッダー項目チェック処理
        If Fnc_CHK_Head() <> Returns.Complete Then
            Return
        End If

        'CSVに明細があるか確認
        int件数 = PdttCsv情報.Rows.Count

        If int件数 < 1 Then
            Return
        End If
        Try
            gcf操作案内1.Text = Cstrメッセージ2
            ' PdttCsv情報 is a fresh copy from the header check on every call, so 行番号 is added to a
            ' table that does not yet have it. Rows are numbered from 1, so the third CSV row gets
            ' "3".
            PdttCsv情報.Columns.Add(GridDT列名.行番号)
            For i = 0 To PdttCsv情報.Rows.Count - 1
                PdttCsv情報.Rows(i).Item(GridDT列名.行番号) = (i + 1).ToString
            Next

            dttMain = New DataTable

            ' The returned table, not the CSV table, is what the report receives.
            ret = Fnc_DB_明細チェック(intDB更新, dttMain)
            If ret = Returns.Complete Then
                ' Fnc_Print shows its own message on each failure path, so this only returns.
                If Fnc_Print(ItsPrint_AR.PrintOpen.PrintMode.Preview, dttMain) <> Returns.Complete Then
                    Return
                End If
            Else
                MessageID = ID.M1006
                MessageItem1 = "単価連動CSVデータの取得に失敗しました"
                MessageItem2 = CstrTitleText
                MessageDsp()
                Return
            End If

        Finally
            ' Runs on every exit from the Try, including the early returns, and restores the idle
            ' guidance.
            gcf操作案内1.Text = Cstrメッセージ1
            'カーソルAllSelect
            ControlSettings.SelectText(Me)
        End Try
    End Sub
    Private Sub Sub_ACT_終了()
        Me.Close()     ' フォームを閉じる
    End Sub
    ''' <summary>
    ''' int選択 changes only when the user confirms with OK; cancelling leaves the caller's value
    ''' untouched.
    ''' </summary>
    Private Sub Sub_ACT_OpenDialog(ByRef int選択 As Integer)
        Dim objOpenDlg As New OpenFileDialog
        ' Pre-fills only the INI file name; the dialog's folder is not set from PstrCsvパス here.
        objOpenDlg.FileName = Pstrファイル名    ' ファイル名の初期値を設定

        ' ファイルの種類を選択欄にセットする
        ' (ex)"テキスト|*.txt|すべてのファイル|*.*"として複数セットすることも可能
        objOpenDlg.Filter = "CSVファイル(*.csv)|*.csv"

        ' ダイアログを表示する
        If objOpenDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            gctファイル名.Text = objOpenDlg.FileName
            int選択 = ファイル選択.あり
        End If
        objOpenDlg = Nothing
    End Sub
    ''' <summary>
    ''' Header check for a run: calls the file check without forcing the prompt and maps any failure
    ''' to Hantei.
    ''' </summary>
    Private Function Fnc_CHK_Head() As Returns
        '入力バリテーション処理
        If Fnc_CHK_Hファイル名(False) <> Returns.Complete Then Return Returns.Hantei
        Return Returns.Complete
    End Function
    ''' <summary>
    ''' Validates and loads the file named in the text box. With blnDspMsg True it always asks
    ''' before reading; with False it asks only when both date boxes are empty. Any failure returns
    ''' Hantei with PdttCsv情報 still Nothing. Success fills the date boxes with the file's date range
    ''' and stores a copy of the data.
    ''' </summary>
    Private Function Fnc_CHK_Hファイル名(ByVal blnDspMsg As Boolean) As Returns
        ' Cleared first so a failed check never leaves an earlier file's data for Sub_ACT_取込 to
        ' use.
        PdttCsv情報 = Nothing
        Dim strファイル名 As String = gctファイル名.Text
        Dim strMin日付 As String = String.Empty
        Dim strMax日付 As String = String.Empty
        Dim dtm開始日 As DateTime
        Dim dtmX終了日 As DateTime
        Dim ret As Returns

        '①存在チェック
        If Not File.Exists(strファイル名) Then
            gcd変更日FR.Value = Nothing
            gcd変更日TO.Value = Nothing
            gctファイル名.Focus()
            MessageID = ID.M1006
            MessageItem1 = "指定場所にファイルが存在しません" & SysConst.Chars.CrLf & "再入力してください"
            MessageItem2 = CstrTitleText
            MessageDsp()
            Return Returns.Hantei
        End If

        '②拡張子チェック
        If Path.GetExtension(strファイル名) <> ".csv" Then
            gcd変更日FR.Value = Nothing
            gcd変更日TO.Value = Nothing
            gctファイル名.Focus()
            MessageID = ID.M1006
            MessageItem1 = "拡張子csvのファイルのみ指定可能です"
            MessageItem2 = CstrTitleText
            MessageDsp()
            Return Returns.Hantei
        End If

        '③単価連動確認ダイアログ表示呼び出し
        If blnDspMsg = True Then
            'OKならCSV取得
            MessageID = ID.M2904
            MessageItem1 = "選択した単価連動ファイルを読み込みます。" & SysConst.Chars.CrLf
            MessageItem2 = CstrTitleText
            ' The Then branch is empty: OK just falls through to reading the file.
            If MessageDsp() = Windows.Forms.DialogResult.OK Then
            Else
                gcd変更日FR.Value = Nothing
                gcd変更日TO.Value = Nothing
                Return Returns.Hantei
            End If
        Else
            ' Both boxes are filled only by a previous successful check, so a filled pair means
            ' the user already agreed to read this file and the prompt is skipped. Both operands
            ' of And are evaluated.
            If Not gcd変更日FR.Value.HasValue And Not gcd変更日TO.Value.HasValue Then
                MessageID = ID.M2904
                MessageItem1 = "選択した単価連動ファイルを読み込みます。" & SysConst.Chars.CrLf
                MessageItem2 = CstrTitleText
                If MessageDsp() <> Windows.Forms.DialogResult.OK Then
                    gcd変更日FR.Value = Nothing
                    gcd変更日TO.Value = Nothing
                    Return Returns.Hantei
                End If
            End If
        End If
        'CSVデータを取得して変更日を取得できるか
        gcd変更日FR.Value = Nothing
        ' Cleared before reading so a failure below cannot leave the previous file's dates on
        ' screen.
        gcd変更日TO.Value = Nothing

        Dim dttData As New DataTable
        ' DataTable is a reference type, so whatever ImportCsv adds to this table is visible here
        ' after the call.
        ret = Fnc_Import_Csv(strファイル名, dttData)

        If ret = Returns.Complete Then
            If dttData.Rows.Count < 1 Then
                gcd変更日FR.Value = Nothing
                gcd変更日TO.Value = Nothing
                gctファイル名.Focus()
                MessageID = ID.M1006
                MessageItem1 = "単価連動データがありません"
                MessageItem2 = CstrTitleText
                MessageDsp()
                Return Returns.Hantei
            End If

            '項目数が少ない場合、項目を追加
            Select Case dttData.Columns.Count
                ' Pads the table to seven columns by appending the missing trailing names. For
                ' example, a four-column file gets 新単価, 旧単価 and 終売区分. Tables with zero columns, or
                ' seven or more, are left as they are.
                Case 1
                    dttData.Columns.Add(GridDT列名.商品名)
                    dttData.Columns.Add(GridDT列名.規格名)
                    dttData.Columns.Add(GridDT列名.変更日)
                    dttData.Columns.Add(GridDT列名.新単価)
                    dttData.Columns.Add(GridDT列名.旧単価)
                    dttData.Columns.Add(GridDT列名.終売区分)
                Case 2
                    dttData.Columns.Add(GridDT列名.規格名)
                    dttData.Columns.Add(GridDT列名.変更日)
                    dttData.Columns.Add(GridDT列名.新単価)
                    dttData.Columns.Add(GridDT列名.旧単価)
                    dttData.Columns.Add(GridDT列名.終売区分)
                Case 3
                    dttData.Columns.Add(GridDT列名.変更日)
                    dttData.Columns.Add(GridDT列名.新単価)
                    dttData.Columns.Add(GridDT列名.旧単価)
                    dttData.Columns.Add(GridDT列名.終売区分)
                Case 4
                    dttData.Columns.Add(GridDT列名.新単価)
                    dttData.Columns.Add(GridDT列名.旧単価)
                    dttData.Columns.Add(GridDT列名.終売区分)
                Case 5
                    dttData.Columns.Add(GridDT列名.旧単価)
                    dttData.Columns.Add(GridDT列名.終売区分)
                Case 6
                    dttData.Columns.Add(GridDT列名.終売区分)
            End Select

            ' The stored procedure returns the latest and earliest dates as strings through output
            ' parameters.
            ret = Fnc_DB_日付取得(dttData, strMin日付, strMax日付)
            If ret = Returns.Complete Then
                ' The maximum goes to TO and the minimum to FR, so FR shows the earliest date and
                ' TO the latest. Both conversions run because And does not short-circuit.
                If Fnc_CHK_日付変換(strMax日付, dtm開始日) = Returns.Complete And
                    Fnc_CHK_日付変換(strMin日付, dtmX終了日) = Returns.Complete Then
                    gcd変更日FR.Value = dtmX終了日
                    gcd変更日TO.Value = dtm開始日
                Else
                    gctファイル名.Focus()
                    MessageID = ID.M1006
                    MessageItem1 = "単価変更期間の取得に失敗しました"
                    MessageItem2 = CstrTitleText
                    MessageDsp()
                    Return Returns.Hantei
                End If
            Else
                gctファイル名.Focus()
                MessageID = ID.M1006
                MessageItem1 = "単価変更期間の取得に失敗しました"
                MessageItem2 = CstrTitleText
                MessageDsp()
                Return Returns.Hantei
            End If
        ElseIf ret = Returns.Hantei Then
            gctファイル名.Focus()
            MessageID = ID.M1006
            MessageItem1 = "単価連動CSVデータの取得に失敗しました"
            MessageItem2 = CstrTitleText
            MessageDsp()
            Return Returns.Hantei
        End If

        ' A copy is stored, so later changes such as adding 行番号 do not touch dttData.
        PdttCsv情報 = dttData.Copy
        Return Returns.Complete
    End Function

    ''' <summary>
    ''' Accepts any object whose text parses as a date in the current culture and falls between the
    ''' year 1900 and the end of year 9999. Nothing, DBNull or text that does not parse gives
    ''' Hantei.
    ''' </summary>
    Private Function Fnc_CHK_日付変換(ByVal objArg As Object, ByRef dtmDate As System.DateTime) As Returns
        If objArg Is Nothing OrElse objArg Is DBNull.Value Then Return Returns.Hantei
        If Not DateTime.TryParse(objArg.ToString, dtmDate) Then Return Returns.Hantei
        If dtmDate < #1/1/1900# OrElse dtmDate > #12/31/9999# Then Return Returns.Hantei
        Return Returns.Complete
    End Function
    ''' <summary>
    ''' Column names used both to pad the CSV table and to number its rows.
    ''' </summary>
    Private Class GridDT列名
        Public Const 商品名 As String = "商品名"
        Public Const 規格名 As String = "規格名"
        Public Const 変更日 As String = "変更日"
        Public Const 新単価 As String = "新単価"
        Public Const 旧単価 As String = "旧単価"
        Public Const 終売区分 As String = "終売区分"
        Public Const 行番号 As String = "行番号"
    End Class
    '----------------------------------------
    ' DBデータ取得処理
    '----------------------------------------

    Private Enum ファイル選択
        なし = 0
        あり = 1
    End Enum

    'DB更新
    Private Enum DB更新
        なし = 0
        あり = 1
    End Enum
    ''' <summary>
    ''' Sends the update flag and the numbered CSV table to OKYS210S000CheckCsvデータ, passes
    ''' dttGetData on for the result, and returns the call's status. The DataAccess object is
    ''' disposed in Finally even when the call throws.
    ''' </summary>
    Private Function Fnc_DB_明細チェック(ByVal intDB更新 As DB更新, ByRef dttGetData As DataTable) As Returns
        Dim db As DataAccess
        Dim strSQL_ID As String = String.Empty

        db = New DataAccess
        Try

            Using param As New DataParam_SQLServer
                With param
                    .Add_In("@iDB更新", intDB更新)
                    .Add_In("@iDATA", PdttCsv情報)
                End With

                strSQL_ID = "OKYS210S000CheckCsvデータ"
                Return db.SP_GetData(strSQL_ID, param, dttGetData)
            End Using
        Finally
            If db IsNot Nothing Then
                db.Dispose()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Uses the PrmKick connection, unlike the check call, which uses the default constructor. The
    ''' output parameters are read only after a Complete status; otherwise the ByRef strings keep
    ''' the caller's values.
    ''' </summary>
    Private Function Fnc_DB_日付取得(ByVal dttData As DataTable, ByRef strMin日付 As String, ByRef strMax日付 As String) As Returns
        Dim db As DataAccess
        Dim param As DataParam_SQLServer

        db = New DataAccess(DataAccess.DBConnection.PrmKick)
        Try

            param = New DataParam_SQLServer
            Try

                With param
                    .Add_In("@iDATA", dttData)
                    .Add_Out("@oMax日付", String.Empty, SqlDbType.NChar)
                    .Add_Out("@oMin日付", String.Empty, SqlDbType.NChar)
                End With

                Dim Ret As Returns
                ' The input table is also passed as the result argument of SP_GetData.
                Ret = db.SP_GetData("OKYS210S100Get日付", param, dttData)
                If Ret = Returns.Complete Then
                    strMin日付 = ObjToStr(param.Item("@oMin日付").Value)
                    strMax日付 = ObjToStr(param.Item("@oMax日付").Value)
                    Return Returns.Complete
                Else
                    Return Returns.Hantei
                End If
            Finally
                If param IsNot Nothing Then
                    param.Dispose()
                End If
            End Try
        Finally
            If db IsNot Nothing Then
                db.Dispose()
            End If
        End Try

    End Function

    '----------------------------------------
    ' 画面クリア処理
    '----------------------------------------
    Private Sub Sub_CLR_Body()
        '取込ファイル名前に初期値を設定
        gctファイル名.Text = Path.Combine(PstrCsvパス, Pstrファイル名)

        'その他クリア
        gcd変更日FR.Value = Nothing
        ' The default path above joins the INI folder and file name. When the name is empty only
        ' the folder remains, and the check below then reports the file as missing.
        gcd変更日TO.Value = Nothing
        gcf操作案内1.Text = Cstrメッセージ1
        ' Runs the full check with its prompt at startup, so opening the form can show the read
        ' prompt or a missing-file message before the user does anything.
        Fnc_CHK_Hファイル名(True)
    End Sub

    '----------------------------------------
    '   CSVファイルからデータをDataTableへ格納する
    '----------------------------------------
    Private Function Fnc_Import_Csv(ByVal strFileName As String, ByVal dttCsvData As DataTable) As Returns
        ' Returns Hantei for any import failure; the caller tells this apart from an empty file by
        ' checking the row count afterwards.
        Using Csv As New ItsEditFile.Csv

            If Csv.ImportCsv(strFileName, dttCsvData, CstrDelimiter,
                                      ItsEditFile.Csv.FirstLine.ColumnName) <> Returns.Complete Then
                Return Returns.Hantei
            End If
        End Using
        Return Returns.Complete
    End Function

    '-------------------------------------------------------------------------------
    '   帳票印刷処理
    '-------------------------------------------------------------------------------
    Private Function Fnc_Print(ByVal enm印刷区分 As ItsPrint_AR.PrintOpen.PrintMode, ByVal objDT As DataTable) As Returns
        ' Looks up the report file name for ProgramID in the report master, builds its path under
        ' ReportFilePath, loads the layout and hands it with the data to PrintAction in the given
        ' mode; Sub_ACT_取込 always asks for Preview. A missing master entry or a missing file shows
        ' a message and returns Hantei.
        Dim strReportPath As String = String.Empty
        Dim str帳票名 As String

        Using clsMaster As New ItsCustom.Master
            Using objEntity As New AppC帳票管理
                If clsMaster.getC帳票管理(ProgramID, 0, objEntity) = Returns.Complete Then
                    str帳票名 = objEntity.レポートファイル
                Else
                    MessageID = ID.M2014
                    MessageItem1 = "帳票管理マスタが登録されていません。[" & ProgramID & "]"
                    MessageItem2 = "システム環境エラー"
                    MessageDsp()
                    Return Returns.Hantei
                End If
            End Using
        End Using

        '帳票パス設定
        strReportPath = ReportFilePath & "\" & str帳票名

        'レポートファイル存在チェック
        If Not File.Exists(strReportPath) Then
            MessageID = ID.M2014
            MessageItem1 = "レポートファイル[" & str帳票名 & "]が存在しません。" & SysConst.Chars.CrLf & "指定フォルダ[" & ReportFilePath & "]"
            MessageItem2 = "エラー"
            MessageDsp()
            Return Returns.Hantei
        End If

        Using rpt As New GrapeCity.ActiveReports.SectionReport
            Using reader As New System.Xml.XmlTextReader(strReportPath)
                ' A Nothing resolver stops the XML reader from fetching external entities or DTDs
                ' while the layout loads.
                reader.XmlResolver = Nothing
                rpt.LoadLayout(reader)
                ' LoadLayout has already read the whole layout, so the reader can be closed before
                ' printing.
                reader.Close()
                ItsPrint_AR.PrintOpen.PrintAction(enm印刷区分, CstrTitleText, rpt, Me.W印刷設定, objDT, Me, False, True)
            End Using
        End Using

        Return Returns.Complete
    End Function
End Class
