' Drives a form that exports data of four list kinds (献立スケジュール, 献立, 料理, 食品) as CSV files packed
' into one zip file. A radio button picks the kind, a year/month combo narrows the schedule list,
' and Fnc_DB_Read一覧情報 binds a stored-procedure result to gmrGrid. In that grid's DataTable, column
' 追加 holds 0 or 1 in step with each row's checkbox. Start (button or F6) checks for a ticked row
' and a file name and asks for confirmation. It then runs twelve extraction procedures with the
' ticked rows as a table parameter, writes each result as a CSV into a folder named after the zip,
' and zips that folder. Button actions are bracketed by Fnc_ControlPracticable, whose shared
' _ProcessState refuses re-entry, and Option Compare Text makes string = comparisons here, such as
' cell names, ignore case.
Option Compare Text

Imports GrapeCity.Win.MultiRow

Partial Public Class SKYD079F0

#Region "定数定義"
    ''' <summary>
    ''' Used as the window text, as the title bar text and as MessageItem2 of most dialogs this form
    ''' shows.
    ''' </summary>
    Private Const CstrTitleText As String = "献立スケジュールデータ交換"
    ''' <summary>
    ''' Combined with SysFile.FD and CstrExtension in Fnc_INI_Program to form the default zip path;
    ''' Sub_ACT_SaveDialog writes its own literal default name, so changing these two constants does
    ''' not change the dialog's default.
    ''' </summary>
    Private Const CstrTempFileName As String = "CSdl"
    Private Const CstrExtension As String = ".zip"      '拡張子
    ''' <summary>
    ''' SelectedIndex value meaning "no row selected"; Sub_GET_Cmb選択Value and the combo's change
    ''' handler treat it as nothing to read.
    ''' </summary>
    Private Const CintErrCmbIndex As Integer = -1

    'OpefileDialog
    Private Const Csrtファイルの種類 As String = "zip(*.zip)|*.zip"

    '分割文字列
    Const CstrDelimiter As String = ","

    '列名
    Private Class 列名
        ''' <summary>
        ''' Column names of the DataTable bound to gmrGrid; 追加 is the column that Fnc_DB_Get抽出データ
        ''' filters on with the literal "追加 = 1", so a rename must change that filter string too.
        ''' </summary>
        Public Const コード As String = "コード"
        Public Const 名称 As String = "名称"
        Public Const 追加 As String = "追加"
    End Class

    'Grid明細名定数
    Private Class GridCell名
        ''' <summary>
        ''' Cell names inside the SKYD079T0 template; the 追加 checkbox cell is kept equal to the
        ''' DataRow's 追加 column by every handler that changes it.
        ''' </summary>
        Public Const コード As String = "gctコード"
        Public Const 名称 As String = "gct名称"
        Public Const 追加 As String = "chk追加"
    End Class

    '操作案内
    Private Class OpeGuide
        ''' <summary>
        ''' MSG1, MSG3, MSG4 and MSG5 are chosen by the radio button handler, one per list kind;
        ''' MSG12 is shown while the file name box has focus and MSG6 with MSG7 when it loses focus.
        ''' </summary>
        Public Const CST_MSG1 As String = "選択した献立ｽｹｼﾞｭｰﾙとそのｽｹｼﾞｭｰﾙで使用している献立、料理、食品のデータもコピーします。"
        Public Const CST_MSG2 As String = ""
        Public Const CST_MSG3 As String = "選択した献立とその献立で使用している料理、食品のデータもコピーします。"
        Public Const CST_MSG4 As String = "選択した料理とその料理で使用している食品のデータもコピーします。"
        Public Const CST_MSG5 As String = "選択した食品のデータをコピーします。"
        Public Const CST_MSG6 As String = "選択した献立ｽｹｼﾞｭｰﾙ、献立、料理、食品のデータを取り込めます。複数の処理を実行する"
        Public Const CST_MSG7 As String = "場合は順番に処理できます。ファイル名をダブルクリックすると、ファイルを変更できます。"

        Public Const CST_MSG8 As String = "取り込むファイルを選択してください。ダブルクリックで一覧が表示されます"
        Public Const CST_MSG9 As String = "順番に処理できます。"
        Public Const CST_MSG10 As String = "選択した献立ｽｹｼﾞｭｰﾙ、献立、料理、食品のデータを取り込めます。処理内容で処理対象を選択"
        Public Const CST_MSG11 As String = "してから、取り込むデータを選択してください。複数の処理を実行する場合は順番に処理できます。"

        Public Const CST_MSG12 As String = "抽出するファイル名を指定してください。ダブルクリックで一覧が表示されます"
    End Class

    '抽出データ名称設定
    Private Class テーブルファイル名
        ''' <summary>
        ''' File names written into PstrCsv抽出先, one per extraction procedure; an existing file of
        ''' the same name is overwritten by Fnc_Export_Csv.
        ''' </summary>
        Public Const 食品情報 As String = "FDFODMST.csv"
        Public Const 規格情報 As String = "FDKIKKFL.csv"
        Public Const 食品分解 As String = "FDBUNKAI.csv"
        Public Const 学年別供給 As String = "FDNENKYO.csv"
        Public Const 料理情報HD As String = "FDRYOMSTHD.csv"
        Public Const 料理情報MS As String = "FDRYOMSTMS.csv"
        Public Const 工程情報 As String = "FDKOUTEI.csv"
        Public Const 献立情報HD As String = "FDKONFLHD.csv"
        Public Const 献立情報MS As String = "FDKONFLMS.csv"
        Public Const 献立試案HD As String = "FDSIANF.csv"
        Public Const 献立試案MS As String = "FDSIANTR.csv"
        Public Const 献立試案名 As String = "FDSIANMEI.csv"
    End Class

    ''' <summary>
    ''' Layout of the combo's DataSet: ColName01 is the only column shown, while ColName02 and
    ''' ColName03 carry year and month for Sub_GET_Cmb選択Value to read back by row index.
    ''' </summary>
    Private Class CmbBox設定
        Public Const TableName As String = "CmbTable"
        Public Const ColName01 As String = "選択肢"
        Public Const ColName02 As String = "SIAYYYY"
        Public Const ColName03 As String = "SIAMM"
    End Class

#End Region
    Private Enum Enm表示区分
        全件 = 0
        条件 = 1
    End Enum

    Private Enum Enm一覧区分
        献立スケジュール = 0
        献立 = 1
        料理 = 2
        食品 = 3
    End Enum

    ''' <summary>
    ''' Argument of Fnc_ControlPracticable: Begin before an action, End in its Finally block.
    ''' </summary>
    Private Enum ProcessMode
        [End] = 0
        Begin = 1
    End Enum

    ''' <summary>
    ''' Busy state held in _ProcessState; On means an action is running and a new one must not
    ''' start.
    ''' </summary>
    Private Enum ProcessState
        Off
        [On]
    End Enum

    ''' <summary>
    ''' Values written into the integer column 追加 by Sub_ACT_複数行指定選択解除; 0 and 1 match the plain
    ''' numbers the other grid handlers write.
    ''' </summary>
    Private Enum チェック
        OFF = 0
        [ON] = 1
    End Enum

#Region "変数定義"
    Private PobjTopControl As System.Windows.Forms.Control
    ''' <summary>
    ''' Default zip path built at start-up; only Sub_CLR_Body(True) puts it back into the file name
    ''' box, so Cancel keeps whatever the user typed.
    ''' </summary>
    Private Pstrファイル名初期値 As String
    ''' <summary>
    ''' Folder that receives the CSV files; Sub_ACT_抽出 sets it before calling Fnc_DB_Get抽出データ, which
    ''' reads it, and the same folder is the source passed to CreateZip.
    ''' </summary>
    Private PstrCsv抽出先 As String
    Private PstrZip解凍先 As String
    Private Pobj解凍一覧 As New List(Of String)
    ''' <summary>
    ''' Grid row indexes of a multi-row selection, captured in CellValidating and sorted ascending,
    ''' so element 0 is the topmost selected row.
    ''' </summary>
    Private Pobj選択行 As New List(Of Integer)
    Private PdttCsvリスト As DataTable = New DataTable
    ''' <summary>
    ''' Text colour given to the date combo when it is disabled for the 献立, 料理 and 食品 lists.
    ''' </summary>
    Private Color_DisableForeColor As System.Drawing.Color = ItsAppBase.SysColor.DisableForeColor
    ''' <summary>
    ''' One-shot flag: Sub_ACT_終了 sets it so the CellValidating raised while closing skips
    ''' CommitEdit and the selection capture, and CellValidating clears it again.
    ''' </summary>
    Private FLG_Gridチェック済 As Boolean
    ''' <summary>
    ''' Toggle for the 追加 header click: False means the next click ticks every row, True means it
    ''' clears them; every successful reload resets it to False.
    ''' </summary>
    Private FLG_全選択 As Boolean = False
    ''' <summary>
    ''' Set when start-up fails, so FormClosing deletes the work table without asking the user for
    ''' confirmation.
    ''' </summary>
    Private FLG_起動エラー As Boolean = False
    ''' <summary>
    ''' True while Fnc_Set_ComboBox fills the combo, so SelectedIndexChanged raised by binding and
    ''' by selecting row 0 does not reload the grid; it starts True, so events before the fill are
    ''' ignored as well.
    ''' </summary>
    Private FLG_ComboBox初期化 As Boolean = True

    ''' <summary>
    ''' Set by the F10 shortcut just before it closes the form, so ProcessKeyPreview does not call
    ''' Sub_ACT_終了 a second time for the same key.
    ''' </summary>
    Private isF10_Processed As Boolean = False

    Private _ProcessState As ProcessState

#Region "コマンドラインの値を使う場合はコメントを外してください"
    ''' <summary>
    ''' コマンドライン引数のプロパティ
    ''' </summary>
    Public Property コマンドライン引数() As String()
#End Region

#End Region

#Region "初期処理"
    '初期処理
    Private Function Fnc_INI_Program() As ItsAppBase.SysConst.Returns

        ' The combo must be filled before the first list read in Form_Load, because
        ' Fnc_DB_Read一覧情報 takes year and month from its selected row.
        Fnc_Set_ComboBox()

        Dim strFD As String = ItsAppBase.SysFile.FD
        ' Plain string concatenation, so a separator only appears between folder and file name if
        ' SysFile.FD already ends with one.
        Pstrファイル名初期値 = strFD & CstrTempFileName & CstrExtension
        PstrZip解凍先 = ItsAppBase.Common.FilePath

        Return ItsAppBase.SysConst.Returns.OK
    End Function

    ''' <summary>
    ''' Registers F6, F9 and F10 with GcShortcut1 so that GcShortcut1_ShortcutKeyDown is raised for
    ''' them.
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        With GcShortcut1.ShortcutKeys
            .Add(Keys.F6)
            .Add(Keys.F9)
            .Add(Keys.F10)
        End With
    End Sub

    ''' <summary>
    ''' Builds the row template and applies it to gmrGrid. Code and name cells stay selectable so
    ''' rows can be focused and range-selected, but they are read-only, so the 追加 checkbox is the
    ''' only cell the user edits.
    ''' </summary>
    Private Sub Sub_INI_Grid()

        '-------------------------------------------
        'GridのTemplate作成
        Dim mt As New SKYD079T0

        With mt.Row
            .Cells(GridCell名.コード).Enabled = True
            .Cells(GridCell名.名称).Enabled = True

            .Cells(GridCell名.コード).Selectable = True
            .Cells(GridCell名.名称).Selectable = True

            .Cells(GridCell名.コード).ReadOnly = True
            .Cells(GridCell名.名称).ReadOnly = True

        End With


        ' The template is applied first, because the grid settings below are set on gmrGrid itself
        ' after the template is in place.
        ItsControls.ControlSettings.SetIniGrid_Entry(mt, Me.gmrGrid)


        With gmrGrid
            ' Multi-select with shift selection is what lets CellValidating collect several rows
            ' into Pobj選択行.
            .MultiSelect = True
            .AllowUserToShiftSelect = True
            .ViewMode = GrapeCity.Win.MultiRow.ViewMode.Row

            ' Removes the grid's default bindings for Ctrl+A and the listed Shift+Space
            ' combinations, so these keys no longer run the grid's built-in actions.
            .ShortcutKeyManager.Unregister(Keys.A Or Keys.Control)
            .ShortcutKeyManager.Unregister(Keys.Space Or Keys.Shift Or Keys.MButton)
            .ShortcutKeyManager.Unregister(Keys.Space Or Keys.Shift Or Keys.Control Or Keys.RButton Or Keys.MButton)
            .ShortcutKeyManager.Unregister(Keys.Space Or Keys.Shift Or Keys.LButton Or Keys.RButton)
            .ShortcutKeyManager.Unregister(Keys.Space Or Keys.Shift Or Keys.Control Or Keys.Back)
            .ShortcutKeyManager.Unregister(Keys.Space Or Keys.Shift Or Keys.RButton)
            .ShortcutKeyManager.Unregister(Keys.Space Or Keys.Shift Or Keys.LButton)
        End With


        '-------------------------------------------


    End Sub

#End Region

#Region "ShortCutKey"
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Keys are ignored when another form, such as a message dialog, is the active form.
        If Not Me Is System.Windows.Forms.Form.ActiveForm Then Exit Sub


        Select Case e.KeyCode
            Case Keys.F6
                ' Going through PerformClick gives the keys the same busy guard and error display
                ' as mouse clicks on the buttons.
                gcb開始.PerformClick()
            Case Keys.F9
                gcb取消.PerformClick()
            Case Keys.F10
                ' Must be set before PerformClick, because closing may run through
                ' ProcessKeyPreview before this handler returns.
                isF10_Processed = True
                gcb終了.PerformClick()
        End Select

        ' Every registered key is marked handled, so it does not also reach the focused control.
        e.Handled = True
    End Sub
#End Region

#Region "コントロールイベント"

#Region "ボタン"
    Private Sub gcb開始_Click(sender As Object, e As EventArgs) Handles gcb開始.Click
        Try
            ' Begin returns On only when another action is still running, in which case the click
            ' is ignored; otherwise the state is now On and must be switched off by the Finally
            ' block below.
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_抽出()
            Finally
                ' Runs even when Sub_ACT_抽出 throws, so the cursor and busy state are restored
                ' before the outer Catch shows the error.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click
        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                Sub_ACT_取消()
            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        Try
            ' Closing does no busy check here; the confirmation dialog in FormClosing decides
            ' whether the form really closes.
            Sub_ACT_終了()
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "フォーム"

    ''' <summary>
    ''' プロセスキーをPointする。
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' F10 reaches the form as a system key, and &H104 is the Win32 WM_SYSKEYDOWN message; the
        ' close runs only when the shortcut handler has not already handled this press.
        If m.WParam = CType(Keys.F10, IntPtr) Then
            If Not isF10_Processed AndAlso m.Msg = &H104 Then
                Sub_ACT_終了()
            End If
        End If
        ' Cleared for every previewed message, so the suppression covers only the message right
        ' after the shortcut.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' On failure the form is closed and the flag makes FormClosing skip the confirmation
            ' dialog.
            If Fnc_INI_Program() <> ItsAppBase.SysConst.Returns.OK Then
                FLG_起動エラー = True
                Me.Close()
            End If

            ItsControls.ControlSettings.SetIniForm(Me, Me.GcStylePlus1)
            Call Sub_INI_Shortcut()
            Me.Text = CstrTitleText
            Me.TitleContainerCtrl1.TitleText = CstrTitleText
            Call Sub_INI_Grid()
            ' True also puts the default zip path into the file name box; this is the only call
            ' that does so.
            Sub_CLR_Body(True)
            ' Showing the form before the first read lets it appear while the list is being
            ' loaded.
            Me.Show()
            ' The first load asks for all schedules; the combo was set to row 0 in
            ' Fnc_Set_ComboBox, which forces 全件 anyway.
            Sub_ACT_読込(Enm一覧区分.献立スケジュール, Enm表示区分.全件)

            Me.Focus()
            Me.rdo献立スケジュール.Focus()
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Marks every key the form's KeyDown sees as handled; Fnc_ControlPracticable turns
            ' KeyPreview on while an action runs, so key input is swallowed during that time.
            e.Handled = True
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Form_FormClosing(ByVal sender As System.Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A cancel already set by another handler is respected without asking again.
            If e.Cancel = True Then Exit Sub
            If FLG_起動エラー Then
                Fnc_DB_Deleteワークテーブル()
                Sub_Dispose()
            Else
                ' Only OK lets the close go on; any other answer cancels it and keeps the work
                ' table.
                If ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.終了確認, Me.Text) = Windows.Forms.DialogResult.OK Then
                    Fnc_DB_Deleteワークテーブル()
                    Sub_Dispose()
                Else
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    End Sub

#End Region

#Region "Bodyコントロール"

    ''' <summary>
    ''' The schedule list is loaded with 条件 and the date combo stays enabled. The other three kinds
    ''' load with 全件 and disable the combo, so the combo can only change while the schedule list is
    ''' shown.
    ''' </summary>
    Private Sub Body_RadioButtom_Click(sender As Object, e As EventArgs) Handles rdo献立スケジュール.Click, rdo献立.Click, rdo料理.Click, rdo食品.Click
        Try
            If sender Is rdo献立スケジュール Then
                Sub_ACT_読込(Enm一覧区分.献立スケジュール, Enm表示区分.条件)
                gcf操作案内1.Text = OpeGuide.CST_MSG1
                gcf操作案内2.Text = OpeGuide.CST_MSG2
                cmb日付群.Enabled = True
                ' Color.Empty returns the disabled text colour to the control's default.
                cmb日付群.DisabledForeColor = Color.Empty

            ElseIf sender Is rdo献立 Then
                Sub_ACT_読込(Enm一覧区分.献立, Enm表示区分.全件)
                gcf操作案内1.Text = OpeGuide.CST_MSG3
                gcf操作案内2.Text = OpeGuide.CST_MSG2
                cmb日付群.Enabled = False
                cmb日付群.DisabledForeColor = Me.Color_DisableForeColor

            ElseIf sender Is rdo料理 Then
                Sub_ACT_読込(Enm一覧区分.料理, Enm表示区分.全件)
                gcf操作案内1.Text = OpeGuide.CST_MSG4
                gcf操作案内2.Text = OpeGuide.CST_MSG2
                cmb日付群.Enabled = False
                cmb日付群.DisabledForeColor = Me.Color_DisableForeColor

            ElseIf sender Is rdo食品 Then
                Sub_ACT_読込(Enm一覧区分.食品, Enm表示区分.全件)
                gcf操作案内1.Text = OpeGuide.CST_MSG5
                gcf操作案内2.Text = OpeGuide.CST_MSG2
                cmb日付群.Enabled = False
                cmb日付群.DisabledForeColor = Me.Color_DisableForeColor
            End If
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub


    Private Sub Body_CombControls_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb日付群.SelectedIndexChanged
        Try
            ' Skips changes raised while Fnc_Set_ComboBox is still binding and selecting.
            If Me.FLG_ComboBox初期化 = True Then Exit Sub

            ' The combo is enabled only while the schedule radio button is selected, so the
            ' schedule list is the one to reload.
            If Me.cmb日付群.SelectedIndex <> CintErrCmbIndex Then
                Sub_ACT_読込(Enm一覧区分.献立スケジュール, Enm表示区分.条件)
            End If

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Body_Controls_Enter(sender As Object, e As EventArgs) Handles gctファイル名.Enter
        Try
            If sender Is gctファイル名 Then
                ' Guide text shown while the file name box has focus; it is replaced on Leave.
                gcf操作案内1.Text = OpeGuide.CST_MSG12
                gcf操作案内2.Text = String.Empty
            End If

            Try
                ' Only GrapeCity editors whose IME is not disabled get hiragana sentence mode; the
                ' inner Catch drops IME errors so that the guide text change above still stands.
                If ActiveControl IsNot Nothing AndAlso _
                   GetType(GrapeCity.Win.Editors.EditBase).IsAssignableFrom(ActiveControl.GetType()) AndAlso _
                   ActiveControl.ImeMode <> ImeMode.Disable Then
                    GcIme1.SetImeSentenceMode(ActiveControl, GrapeCity.Win.Editors.ImeSentenceMode.Hiragana)
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Body_Controls_Leave(sender As Object, e As EventArgs) Handles gctファイル名.Leave
        Try
            If sender Is gctファイル名 Then
                ' Restores the general guide that was shown before the box got focus.
                gcf操作案内1.Text = OpeGuide.CST_MSG6
                gcf操作案内2.Text = OpeGuide.CST_MSG7
            End If
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Body_Controls_DoubleClick(sender As Object, e As EventArgs) Handles gctファイル名.DoubleClick
        Try
            If sender Is gctファイル名 Then
                Call Sub_ACT_SaveDialog()
            End If
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Body_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles gctファイル名.KeyDown
        Try
            If sender Is gctファイル名 Then
                If e.KeyCode = Keys.Enter Then
                    ' Enter only moves focus to the Start button; the export still needs a click
                    ' or F6.
                    Me.gcb開始.Focus()
                End If
            End If
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "Grid"
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ' チェックボックスの値が変わったら◎セット
    Private Sub gmrGrid_CellEditedFormattedValueChanged(sender As Object, e As CellEventArgs) Handles gmrGrid.CellEditedFormattedValueChanged

        ' チェックボックスのセルの時
        If TypeOf (Me.gmrGrid.CurrentCell) Is CheckBoxCell Then

            Dim row As Integer = Me.gmrGrid.CurrentRow.Index

            If e.CellName = GridCell名.追加 Then
                If Me.gmrGrid.Rows.Count > 0 Then
                    ' EditedFormattedValue is the value being edited before it is committed, so
                    ' the DataRow follows each click at once instead of waiting for the cell to
                    ' lose focus.
                    Dim blnチェック As Boolean = CType(Me.gmrGrid.CurrentCell.EditedFormattedValue, Boolean)

                    ' The cell value and the DataRow's 追加 are written together, so the DataView
                    ' filter in Fnc_DB_Get抽出データ and Fnc_CHK_B抽出対象有無, which reads the cells, see
                    ' the same rows as ticked.
                    Using dttResult As DataTable = CType(Me.gmrGrid.DataSource, DataTable)
                        Dim dr As DataRow = dttResult.Rows(row)

                        Try
                            Me.gmrGrid.SuspendLayout()
                            Try
                                dr.BeginEdit()
                                If blnチェック = False Then
                                    Me.gmrGrid.Rows(row).Cells(GridCell名.追加).Value = False
                                    dr.Item(列名.追加) = 0

                                Else
                                    Me.gmrGrid.Rows(row).Cells(GridCell名.追加).Value = True
                                    dr.Item(列名.追加) = 1
                                End If

                                blnチェック = CType(Me.gmrGrid.Rows(row).Cells(GridCell名.追加).Value, Boolean)

                            Finally
                                dr.EndEdit()
                            End Try
                        Finally
                            Me.gmrGrid.ResumeLayout()
                        End Try
                    End Using

                End If
            End If
        End If

    End Sub

    Private Sub gmrGrid_CellClick(sender As Object, e As CellEventArgs) Handles gmrGrid.CellClick
        Try

            ' The 追加 column header acts as a toggle: the first click ticks every row and the next
            ' click clears them all.
            If e.Scope = CellScope.ColumnHeader AndAlso e.CellName = "chc追加_S12" Then

                If Me.FLG_全選択 = False Then
                    Sub_ACT_全選択()
                    Me.FLG_全選択 = True
                Else
                    Sub_ACT_全解除()
                    Me.FLG_全選択 = False
                End If

            End If


        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gmrGrid_CellValidating(sender As Object, e As CellValidatingEventArgs) Handles gmrGrid.CellValidating
        Try

            ' After Sub_ACT_終了 this validation runs only to clear the flag.
            If Me.FLG_Gridチェック済 Then
                Me.FLG_Gridチェック済 = False
                Exit Sub
            End If

            ' Commits a pending checkbox edit before the selection is recorded.
            Me.gmrGrid.CommitEdit()

            ' A single selected row leaves the list empty, which makes Sub_ACT_複数行指定選択解除 do
            ' nothing. Selecting rows 5, 2 and 3 stores 2, 3, 5, so element 0 is row 2.
            Me.Pobj選択行.Clear()
            If Me.gmrGrid.SelectedRows.Count > 1 Then

                For Each r As Row In Me.gmrGrid.SelectedRows
                    Me.Pobj選択行.Add(r.Index)
                Next
                Me.Pobj選択行.Sort()
            End If

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' When a checkbox edit starts, the cell gets selection colours and the other selected rows are
    ''' set to match it.
    ''' </summary>
    Private Sub gmrGrid_CellBeginEdit(sender As Object, e As CellBeginEditEventArgs) Handles gmrGrid.CellBeginEdit

        If TypeOf (Me.gmrGrid.CurrentCell) Is CheckBoxCell Then
            Me.gmrGrid.CurrentCell.Style.BackColor = ItsAppBase.SysColor.GridSelectionBackColor
            Me.gmrGrid.CurrentCell.Style.ForeColor = ItsAppBase.SysColor.GridSelectionForeColor
            Call Sub_ACT_複数行指定選択解除()
        End If

    End Sub

    Private Sub gmrGrid_CellEndEdit(sender As Object, e As CellEndEditEventArgs) Handles gmrGrid.CellEndEdit

        If TypeOf (Me.gmrGrid.CurrentCell) Is CheckBoxCell Then
            ' Empty colours hand the cell back to the template style.
            Me.gmrGrid.CurrentCell.Style.BackColor = System.Drawing.Color.Empty
            Me.gmrGrid.CurrentCell.Style.ForeColor = System.Drawing.Color.Empty
        End If

    End Sub

#End Region

#End Region

#Region "Subプロシージャ"
    Private Sub Sub_Dispose()


    End Sub

    ''' <summary>
    ''' Begin returns On when an action is already running and otherwise switches the state On,
    ''' turns on KeyPreview, shows the wait cursor and repaints so the cursor is visible before the
    ''' long work. End switches the state Off. Any call other than a Begin that found On returns
    ''' Off.
    ''' </summary>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then
                Return ProcessState.On
            Else
                _ProcessState = (ProcessState.On)
                Me.KeyPreview = True
                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
            End If
        ElseIf enmMode = ProcessMode.End Then
            Me.Cursor = Cursors.Default
            ' DoEvents runs before the state goes Off, so clicks queued during the work are
            ' dispatched while the state is still On and are turned away by the guard.
            System.Windows.Forms.Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If

        Return ProcessState.Off
    End Function

#Region "読込処理"
    '//************************************************************
    '//処理名　：Sub_ACT_読込
    '//機能　　：読込アクション
    '//************************************************************
    Private Sub Sub_ACT_読込(ByVal int一覧区分 As Enm一覧区分, ByVal int表示区分 As Enm表示区分)

        Dim returns As ItsAppBase.SysConst.Returns

        '**********************************************************************
        '読込処理
        '**********************************************************************
        returns = Fnc_DB_Read一覧情報(int一覧区分, int表示区分)

        Select Case returns
            Case ItsAppBase.SysConst.Returns.OK
            ' On no data the previous grid contents and the select-all toggle are left unchanged,
            ' because Fnc_DB_Read一覧情報 returns before rebinding.
            Case ItsAppBase.SysConst.Returns.NG_NOTFOUND
                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.E5901
                ItsAppBase.SysMsg.MessageItem1 = "該当データがありません。"
                ItsAppBase.SysMsg.MessageItem2 = Me.CstrTitleText
                ItsAppBase.SysMsg.MessageDsp()
                Exit Sub
            Case Else
                '===== 読込処理時に発生しえる、特定のエラーを処理する Case 節を以下に定義 =====
                '===== 上記以外のエラー処理があれば以下に記述すること =====
                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.F2013
                ItsAppBase.SysMsg.MessageItem1 = "読込"
                ItsAppBase.SysMsg.MessageDsp()
                Exit Sub
        End Select

        Me.FLG_全選択 = False
        Me.gmrGrid.Enabled = True

    End Sub

#End Region

#Region " 抽出処理"
    ''' <summary>
    ''' Runs the export. It checks for a ticked row, a usable file name, the user's confirmation and
    ''' an existing parent folder, then writes the CSV files and zips their folder. Each failed step
    ''' shows a message and stops.
    ''' </summary>
    Private Sub Sub_ACT_抽出()
        Dim int抽出区分 As Enm一覧区分

        ' Fnc_CHK_Body shows its own message when nothing is ticked.
        If Not Fnc_CHK_Body() = ItsAppBase.SysConst.Returns.OK Then
            Exit Sub
        End If

        ' Trailing spaces are cut off. A name such as ".zip" gives an empty name without extension
        ' and is rejected below just like an empty box.
        Dim strファイル名 As String = gctファイル名.Text.TrimEnd()
        Dim strファイル名ex As String = System.IO.Path.GetFileNameWithoutExtension(strファイル名)

        If strファイル名 = String.Empty OrElse strファイル名ex = String.Empty Then
            gctファイル名.Focus()
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.I1002
            ItsAppBase.SysMsg.MessageItem1 = "ファイル名を入力してください。"
            ItsAppBase.SysMsg.MessageItem2 = Me.CstrTitleText
            ItsAppBase.SysMsg.MessageDsp()
            gctファイル名.Focus()
            Exit Sub

        Else
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.W2903
            ItsAppBase.SysMsg.MessageItem1 = "選択されたデータを一括抽出します。" & ItsAppBase.SysConst.Chars.CrLf
            ItsAppBase.SysMsg.MessageItem2 = Me.CstrTitleText
            ' Only OK continues; any other answer ends the export with nothing written.
            If ItsAppBase.SysMsg.MessageDsp() = Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If

        End If

        'ディレクトリの存在チェック
        Dim strPath_Dir As String = System.IO.Path.GetDirectoryName(strファイル名)

        ' For a file name like "C:\out\CSdl.zip" the CSV folder becomes "C:\out\CSdl", the zip
        ' path without its extension.
        PstrCsv抽出先 = System.IO.Path.Combine(strPath_Dir, strファイル名ex)

        Using zip As New ItsV8Zip.Zip
            '実行処理
            If zip.Check_Directory(ItsV8Zip.Zip.ConditionFlg.Exist, strPath_Dir) <> ItsAppBase.SysConst.Returns.OK Then
                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.I1002
                ItsAppBase.SysMsg.MessageItem1 = "指定されたファイルへのパスが見つかりません。"
                ItsAppBase.SysMsg.MessageItem2 = Me.CstrTitleText
                ItsAppBase.SysMsg.MessageDsp()
                gctファイル名.Focus()
                Exit Sub
            End If
        End Using

        ' When the schedule radio button is selected, none of these branches runs and int抽出区分
        ' keeps its default 0, which is Enm一覧区分.献立スケジュール.
        If rdo献立.Checked = True Then
            int抽出区分 = Enm一覧区分.献立

        ElseIf rdo料理.Checked = True Then
            int抽出区分 = Enm一覧区分.料理

        ElseIf rdo食品.Checked = True Then
            int抽出区分 = Enm一覧区分.食品
        End If

        Dim eResult As ItsAppBase.SysConst.Returns

        ' All CSV files are written before zipping starts; if any procedure or write fails, no zip
        ' is made.
        eResult = Fnc_DB_Get抽出データ(int抽出区分)
        If eResult <> ItsAppBase.SysConst.Returns.OK Then
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.F2013
            ItsAppBase.SysMsg.MessageItem1 = "データ取得"
            ItsAppBase.SysMsg.MessageDsp()
            Exit Sub
        End If

        Using Zip As New ItsV8Zip.Zip
            '実行処理
            Dim Res As ItsAppBase.SysConst.Returns
            ' The CSV folder is the zip source and strファイル名 is the target. CNL and every other
            ' non-OK result end without a message and without the refocus below.
            Res = Zip.CreateZip(PstrCsv抽出先, strファイル名, True)

            Select Case Res

                Case ItsAppBase.SysConst.Returns.OK
                    ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.E5901
                    ItsAppBase.SysMsg.MessageItem1 = "正常に終了しました。"
                    ItsAppBase.SysMsg.MessageItem2 = Me.CstrTitleText
                    ItsAppBase.SysMsg.MessageDsp()

                Case ItsAppBase.SysConst.Returns.CNL
                    Exit Sub

                Case Else
                    Exit Sub
            End Select
        End Using


        ' After success, focus returns to the file name with its text selected, ready for the next
        ' export.
        gctファイル名.Focus()
        ItsControls.ControlSettings.SelectText(Me)

    End Sub
#End Region

#Region "取消処理"
    ''' <summary>
    ''' False keeps the file name the user entered. The combo is not reset, so the reload with 条件
    ''' applies whatever year and month are still selected.
    ''' </summary>
    Private Sub Sub_ACT_取消()
        Sub_CLR_Body(False)
        Sub_ACT_読込(Enm一覧区分.献立スケジュール, Enm表示区分.条件)
        Call Me.rdo献立スケジュール.Focus()
    End Sub
#End Region

#Region "終了処理"
    '//************************************************************
    '//処理名　：Sub_ACT_終了
    '//機能　　：終了アクション
    '//備考　　：
    '//************************************************************
    Private Sub Sub_ACT_終了()
        ' Set before Close so the CellValidating raised by the closing focus change skips its
        ' commit and selection capture.
        Me.FLG_Gridチェック済 = True
        Me.Close()
    End Sub
#End Region

#Region "全解除、全選択処理"
    '全解除処理
    Private Sub Sub_ACT_全解除()
        Dim org_row As Integer = Me.gmrGrid.CurrentRow.Index

        Try
            Me.gmrGrid.SuspendLayout()
            Using dttResult As DataTable = CType(Me.gmrGrid.DataSource, DataTable)
                ' Grid row index intCnt is also used as the DataTable row index, so this relies on
                ' the grid showing the table's rows in the same order and number.
                For intCnt As Integer = 0 To Me.gmrGrid.RowCount - 1
                    Dim dr As DataRow = dttResult.Rows(intCnt)
                    Try
                        dr.BeginEdit()
                        Me.gmrGrid.Rows(intCnt).Cells(GridCell名.追加).Value = False
                        dr.Item(列名.追加) = 0
                    Finally
                        dr.EndEdit()
                    End Try
                Next
            End Using

        Finally
            Me.gmrGrid.ResumeLayout()
        End Try


    End Sub
    '全選択処理
    Private Sub Sub_ACT_全選択()
        Dim org_row As Integer = Me.gmrGrid.CurrentRow.Index

        Try
            Me.gmrGrid.SuspendLayout()
            ' Same loop as Sub_ACT_全解除 but writes True and 1, with the same reliance on grid and
            ' DataTable rows lining up by index.
            Using dttResult As DataTable = CType(Me.gmrGrid.DataSource, DataTable)
                For intCnt As Integer = 0 To Me.gmrGrid.RowCount - 1
                    Dim dr As DataRow = dttResult.Rows(intCnt)
                    Try
                        dr.BeginEdit()
                        Me.gmrGrid.Rows(intCnt).Cells(GridCell名.追加).Value = True
                        dr.Item(列名.追加) = 1
                    Finally
                        dr.EndEdit()
                    End Try
                Next
            End Using

        Finally
            Me.gmrGrid.ResumeLayout()
        End Try


    End Sub
    ''' <summary>
    ''' Acts only when at least two rows were selected and the checkbox edited is in the topmost of
    ''' them. Every other selected row is set to the opposite of the current row's 追加 before the
    ''' edit, so they follow the state the clicked box is changing to.
    ''' </summary>
    Private Sub Sub_ACT_複数行指定選択解除()
        If Me.Pobj選択行.Count > 1 Then
            If Me.gmrGrid.CurrentRow.Index = Me.Pobj選択行(0) Then
                Dim intCurRow As Integer = Me.gmrGrid.CurrentRow.Index

                Try
                    Me.gmrGrid.SuspendLayout()
                    Using dttResult As DataTable = CType(Me.gmrGrid.DataSource, DataTable)
                        ' Read before the click is committed: with rows 2, 3 and 5 selected and
                        ' row 2 at 0, ichk is 0, so rows 3 and 5 are ticked, and row 2 itself is
                        ' changed by the normal checkbox handler.
                        Dim ichk As Integer = ItsAppBase.SysValope.ObjToInt(dttResult.Rows(intCurRow).Item(列名.追加))

                        For Each intRow As Integer In Me.Pobj選択行
                            If intRow <> Me.Pobj選択行(0) Then
                                Dim dr As DataRow = dttResult.Rows(intRow)
                                Try
                                    dr.BeginEdit()

                                    If ichk = 1 Then
                                        Me.gmrGrid.Rows(intRow).Cells(GridCell名.追加).Value = False
                                        dr.Item(列名.追加) = チェック.OFF
                                    Else
                                        Me.gmrGrid.Rows(intRow).Cells(GridCell名.追加).Value = True
                                        dr.Item(列名.追加) = チェック.ON
                                    End If
                                Finally
                                    dr.EndEdit()
                                End Try
                            End If
                        Next
                    End Using

                Finally
                    Me.gmrGrid.ResumeLayout()
                End Try

            End If
        End If

    End Sub

#End Region

#Region "拡張"

    ''' <summary>
    ''' フォルダ選択ボタン押されたら
    ''' </summary>
    Private Sub Sub_ACT_SaveDialog()

        ' The dialog starts at "CSdl.zip" with a zip-only filter, and OverwritePrompt is off, so
        ' choosing an existing zip gives no warning here.
        Dim sv As New SaveFileDialog

        sv.FileName = "CSdl.zip"
        sv.Filter = Csrtファイルの種類
        sv.OverwritePrompt = False

        If sv.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Only OK replaces the text; cancelling leaves the file name box unchanged.
            Me.gctファイル名.Text = sv.FileName
        End If


        sv = Nothing

    End Sub
#End Region

#End Region

#Region "Functionプロシージャ"
    ''' <summary>
    ''' The single check is whether a row is ticked; the result is NG if any check fails.
    ''' </summary>
    Private Function Fnc_CHK_Body() As ItsAppBase.SysConst.Returns

        If Not Fnc_CHK_B抽出対象有無() = ItsAppBase.SysConst.Returns.OK Then
            Return ItsAppBase.SysConst.Returns.NG
        End If

        Return ItsAppBase.SysConst.Returns.OK

    End Function

    '抽出対象有無チェック
    Private Function Fnc_CHK_B抽出対象有無() As ItsAppBase.SysConst.Returns

        ' Reads the grid cells rather than the DataTable and returns OK at the first ticked row.
        ' CBool turns an empty cell into False, so an empty grid or one with nothing ticked gets
        ' message C1903 and NG.
        For intCnt As Integer = 0 To Me.gmrGrid.Rows.Count - 1
            If CBool(Me.gmrGrid.Rows(intCnt).Cells(GridCell名.追加).Value) Then
                Return ItsAppBase.SysConst.Returns.OK
            End If
        Next

        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.C1903
        ItsAppBase.SysMsg.MessageItem2 = Me.CstrTitleText
        ItsAppBase.SysMsg.MessageDsp()

        Return ItsAppBase.SysConst.Returns.NG
    End Function


#Region "DB処理"

    '//************************************************************
    '//処理名　：Fnc_DB_スケジュール日付群読込処理
    '//機能　　：表示データの読込処理
    '//************************************************************
    Private Function Fnc_DB_Readスケジュール日付(ByRef dttData As System.Data.DataTable) As ItsAppBase.SysConst.Returns

        Using da As New ItsAppBase.DataAccess
            Using dp As New ItsAppBase.DataParam_SQLServer

                Select Case da.SP_GetData("SKYD079S000Getスケジュール日付", dp, dttData)
                    Case ItsAppBase.SysConst.Returns.OK
                        Return ItsAppBase.SysConst.Returns.OK
                    Case ItsAppBase.SysConst.Returns.NG_NOTFOUND
                        Return ItsAppBase.SysConst.Returns.NG_NOTFOUND
                    Case Else
                        Return ItsAppBase.SysConst.Returns.NG
                End Select

            End Using
        End Using

    End Function

    '//************************************************************
    '//処理名　：Fnc_DB_Read一覧情報
    '//機能　　：読込アクション
    '//************************************************************
    Private Function Fnc_DB_Read一覧情報(ByVal int一覧区分 As Enm一覧区分, ByVal int表示区分 As Enm表示区分) As ItsAppBase.SysConst.Returns

        ' The combo is read on every call, whatever the list kind, and year and month are always
        ' sent as parameters.
        Using da As New ItsAppBase.DataAccess
            Using dp As New ItsAppBase.DataParam_SQLServer

                Dim int年 As Integer = 0
                Dim int月 As Integer = 0
                ' bln全件 stays True when the combo has no selection or sits on row 0, and then any
                ' 条件 from the caller becomes 全件.
                Dim bln全件 As Boolean = True
                Sub_GET_Cmb選択Value(int年, int月, bln全件)

                If bln全件 = True Then int表示区分 = Enm表示区分.全件

                dp.Add_In("@i一覧区分", int一覧区分)
                dp.Add_In("@i表示区分", int表示区分)
                dp.Add_In("@i年", int年)
                dp.Add_In("@i月", int月)

                Using dttResult As New DataTable
                    Dim eResult As ItsAppBase.SysConst.Returns
                    ' All four kinds call the same procedure and are told apart by @i一覧区分; only
                    ' the grid's title header text differs between the cases.
                    Select Case int一覧区分
                        Case Enm一覧区分.献立スケジュール
                            eResult = da.SP_GetData("SKYD079S100Get一覧情報", dp, dttResult)
                            CType(gmrGrid.ColumnHeaders(0)("chcタイトル_S12"), GrapeCity.Win.MultiRow.HeaderCell).Value = "献立スケジュール取込データ一覧"

                        Case Enm一覧区分.献立
                            eResult = da.SP_GetData("SKYD079S100Get一覧情報", dp, dttResult)
                            CType(gmrGrid.ColumnHeaders(0)("chcタイトル_S12"), GrapeCity.Win.MultiRow.HeaderCell).Value = "献立取込データ一覧"

                        Case Enm一覧区分.料理
                            eResult = da.SP_GetData("SKYD079S100Get一覧情報", dp, dttResult)
                            CType(gmrGrid.ColumnHeaders(0)("chcタイトル_S12"), GrapeCity.Win.MultiRow.HeaderCell).Value = "料理取込データ一覧"

                        Case Enm一覧区分.食品
                            eResult = da.SP_GetData("SKYD079S100Get一覧情報", dp, dttResult)
                            CType(gmrGrid.ColumnHeaders(0)("chcタイトル_S12"), GrapeCity.Win.MultiRow.HeaderCell).Value = "食品取込データ一覧"

                    End Select

                    Select Case eResult
                        Case ItsAppBase.SysConst.Returns.OK
                            ' Only an OK result rebinds the grid; NG_NOTFOUND and errors return
                            ' before that, leaving the previous data on screen.
                            Sub_SET_Display(dttResult)
                        Case ItsAppBase.SysConst.Returns.NG_NOTFOUND
                            Return eResult
                        Case Else 'SysConst.Returns.NG
                            Return ItsAppBase.SysConst.Returns.NG
                    End Select

                End Using
            End Using
            Return ItsAppBase.SysConst.Returns.OK
        End Using
    End Function

    '//************************************************************
    '//処理名　：Fnc_DB_Get抽出データ
    '//機能　　：読込アクション
    '//************************************************************
    Private Function Fnc_DB_Get抽出データ(ByVal int抽出区分 As Enm一覧区分) As ItsAppBase.SysConst.Returns

        ' Ticked rows are those whose 追加 is 1. They go to every procedure as the table parameter
        ' @iDATA, together with @iKBN, and the same parameter set is reused for all twelve calls.
        Dim dutData As DataTable = CType(gmrGrid.DataSource, DataTable)
        Dim dvView As DataView = New DataView(dutData)

        dvView.RowFilter = "追加 = 1"


        Dim dttChecked As DataTable = dvView.ToTable
        Dim csvfile As String
        Dim retルーチン As ItsAppBase.SysConst.Returns

        ' Uses the YF connection, unlike the other DataAccess objects in this form, which use the
        ' default constructor.
        Using da As New ItsAppBase.DataAccess(ItsAppBase.DataAccess.DBConnection.YF)
            Using dp As New ItsAppBase.DataParam_SQLServer

                dp.Add_In("@iKBN", int抽出区分)
                dp.Add_In("@iDATA", dvView.ToTable)

                Using dttResult As New DataTable
                    '食品情報 / 規格情報 / 食品分解 / 学年別供給
                    retルーチン = da.SP_GetData("SKYD079S200Get抽出_食品情報", dp, dttResult)
                    If retルーチン = ItsAppBase.SysConst.Returns.OK OrElse retルーチン = ItsAppBase.SysConst.Returns.NG_NOTFOUND Then
                        csvfile = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.食品情報)
                        If Fnc_Export_Csv(csvfile, dttResult) <> ItsAppBase.SysConst.Returns.OK Then
                            Return ItsAppBase.SysConst.Returns.NG
                        End If
                    Else
                        Return ItsAppBase.SysConst.Returns.NG
                    End If
                End Using

                Using dttResult As New DataTable
                    retルーチン = da.SP_GetData("SKYD079S300Get抽出_規格情報", dp, dttResult)
                    If retルーチン = ItsAppBase.SysConst.Returns.OK OrElse retルーチン = ItsAppBase.SysConst.Returns.NG_NOTFOUND Then
                        csvfile = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.規格情報)
                        If Fnc_Export_Csv(csvfile, dttResult) <> ItsAppBase.SysConst.Returns.OK Then
                            Return ItsAppBase.SysConst.Returns.NG
                        End If
                    Else
                        Return ItsAppBase.SysConst.Returns.NG
                    End If
                End Using

                Using dttResult As New DataTable
                    retルーチン = da.SP_GetData("SKYD079S400Get抽出_食品分解", dp, dttResult)
                    If retルーチン = ItsAppBase.SysConst.Returns.OK OrElse retルーチン = ItsAppBase.SysConst.Returns.NG_NOTFOUND Then
                        csvfile = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.食品分解)
                        If Fnc_Export_Csv(csvfile, dttResult) <> ItsAppBase.SysConst.Returns.OK Then
                            Return ItsAppBase.SysConst.Returns.NG
                        End If
                    Else
                        Return ItsAppBase.SysConst.Returns.NG
                    End If
                End Using

                Using dttResult As New DataTable
                    retルーチン = da.SP_GetData("SKYD079S500Get抽出_学年別供給", dp, dttResult)
                    If retルーチン = ItsAppBase.SysConst.Returns.OK OrElse retルーチン = ItsAppBase.SysConst.Returns.NG_NOTFOUND Then
                        csvfile = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.学年別供給)
                        If Fnc_Export_Csv(csvfile, dttResult) <> ItsAppBase.SysConst.Returns.OK Then
                            Return ItsAppBase.SysConst.Returns.NG
                        End If
                    Else
                        Return ItsAppBase.SysConst.Returns.NG
                    End If
                End Using


                '献立情報　料理情報　工程情報
                ' / 献立情報 / 献立試案HD / 献立試案MS / 献立試案名 
                Using dttResult As New DataTable
                    retルーチン = da.SP_GetData("SKYD079S600Get抽出_料理情報HD", dp, dttResult)
                    If retルーチン = ItsAppBase.SysConst.Returns.OK OrElse retルーチン = ItsAppBase.SysConst.Returns.NG_NOTFOUND Then
                        csvfile = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.料理情報HD)
                        If Fnc_Export_Csv(csvfile, dttResult) <> ItsAppBase.SysConst.Returns.OK Then
                            Return ItsAppBase.SysConst.Returns.NG
                        End If
                    Else
                        Return ItsAppBase.SysConst.Returns.NG
                    End If
                End Using

                Using dttResult As New DataTable
                    retルーチン = da.SP_GetData("SKYD079S700Get抽出_料理情報MS", dp, dttResult)
                    If retルーチン = ItsAppBase.SysConst.Returns.OK OrElse retルーチン = ItsAppBase.SysConst.Returns.NG_NOTFOUND Then
                        csvfile = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.料理情報MS)
                        If Fnc_Export_Csv(csvfile, dttResult) <> ItsAppBase.SysConst.Returns.OK Then
                            Return ItsAppBase.SysConst.Returns.NG
                        End If
                    Else
                        Return ItsAppBase.SysConst.Returns.NG
                    End If
                End Using

                Using dttResult As New DataTable
                    retルーチン = da.SP_GetData("SKYD079S800Get抽出_工程情報", dp, dttResult)
                    If retルーチン = ItsAppBase.SysConst.Returns.OK OrElse retルーチン = ItsAppBase.SysConst.Returns.NG_NOTFOUND Then
                        csvfile = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.工程情報)
                        If Fnc_Export_Csv(csvfile, dttResult) <> ItsAppBase.SysConst.Returns.OK Then
                            Return ItsAppBase.SysConst.Returns.NG
                        End If
                    Else
                        Return ItsAppBase.SysConst.Returns.NG
                    End If
                End Using

                Using dttResult As New DataTable
                    retルーチン = da.SP_GetData("SKYD079S900Get抽出_献立情報HD", dp, dttResult)
                    If retルーチン = ItsAppBase.SysConst.Returns.OK OrElse retルーチン = ItsAppBase.SysConst.Returns.NG_NOTFOUND Then
                        csvfile = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.献立情報HD)
                        If Fnc_Export_Csv(csvfile, dttResult) <> ItsAppBase.SysConst.Returns.OK Then
                            Return ItsAppBase.SysConst.Returns.NG
                        End If
                    Else
                        Return ItsAppBase.SysConst.Returns.NG
                    End If
                End Using

                Using dttResult As New DataTable
                    retルーチン = da.SP_GetData("SKYD079SA00Get抽出_献立情報MS", dp, dttResult)
                    If retルーチン = ItsAppBase.SysConst.Returns.OK OrElse retルーチン = ItsAppBase.SysConst.Returns.NG_NOTFOUND Then
                        csvfile = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.献立情報MS)
                        If Fnc_Export_Csv(csvfile, dttResult) <> ItsAppBase.SysConst.Returns.OK Then
                            Return ItsAppBase.SysConst.Returns.NG
                        End If
                    Else
                        Return ItsAppBase.SysConst.Returns.NG
                    End If
                End Using

                Using dttResult As New DataTable
                    retルーチン = da.SP_GetData("SKYD079SB00Get抽出_献立試案HD", dp, dttResult)
                    If retルーチン = ItsAppBase.SysConst.Returns.OK OrElse retルーチン = ItsAppBase.SysConst.Returns.NG_NOTFOUND Then
                        csvfile = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.献立試案HD)
                        If Fnc_Export_Csv(csvfile, dttResult) <> ItsAppBase.SysConst.Returns.OK Then
                            Return ItsAppBase.SysConst.Returns.NG
                        End If
                    Else
                        Return ItsAppBase.SysConst.Returns.NG
                    End If
                End Using

                Using dttResult As New DataTable
                    retルーチン = da.SP_GetData("SKYD079SC00Get抽出_献立試案MS", dp, dttResult)
                    If retルーチン = ItsAppBase.SysConst.Returns.OK OrElse retルーチン = ItsAppBase.SysConst.Returns.NG_NOTFOUND Then
                        csvfile = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.献立試案MS)
                        If Fnc_Export_Csv(csvfile, dttResult) <> ItsAppBase.SysConst.Returns.OK Then
                            Return ItsAppBase.SysConst.Returns.NG
                        End If
                    Else
                        Return ItsAppBase.SysConst.Returns.NG
                    End If
                End Using

                Using dttResult As New DataTable
                    retルーチン = da.SP_GetData("SKYD079SD00Get抽出_献立試案名", dp, dttResult)
                    If retルーチン = ItsAppBase.SysConst.Returns.OK OrElse retルーチン = ItsAppBase.SysConst.Returns.NG_NOTFOUND Then
                        csvfile = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.献立試案名)
                        If Fnc_Export_Csv(csvfile, dttResult) <> ItsAppBase.SysConst.Returns.OK Then
                            Return ItsAppBase.SysConst.Returns.NG
                        End If
                    Else
                        Return ItsAppBase.SysConst.Returns.NG
                    End If
                End Using

            End Using
        End Using

        ' Reached only after all twelve procedures ran and every CSV was written.
        Return ItsAppBase.SysConst.Returns.OK
    End Function

    '//************************************************************
    '//処理名　：Fnc_DB_Deleteワークテーブル
    '//機能　　：エラー発生時に削除するためのロジック
    '//************************************************************
    Private Function Fnc_DB_Deleteワークテーブル() As ItsAppBase.SysConst.Returns

        ' Called from FormClosing on each path that lets the form close; its result is not checked
        ' there.
        Using da As New ItsAppBase.DataAccess
            If da.SP_Execute("SKYD079ST00Deleteワークテーブル") <> ItsAppBase.SysConst.Returns.OK Then
                Return ItsAppBase.SysConst.Returns.NG
            End If
        End Using

        Return ItsAppBase.SysConst.Returns.OK
    End Function

#End Region

#End Region

#Region "ゆーざーさぶりーてぃーん"

    ''' <summary>
    ''' Resets the screen to the schedule list with the combo enabled and the matching guide text.
    ''' Any rows of the bound table are cleared, and blnFST true also restores the default file
    ''' name. The list itself is reloaded by the caller.
    ''' </summary>
    Private Sub Sub_CLR_Body(ByVal blnFST As Boolean)

        If gmrGrid.RowCount > 0 Then
            Using dttResult As DataTable = CType(gmrGrid.DataSource, DataTable)
                dttResult.Rows.Clear()
            End Using
        End If

        rdo献立スケジュール.Checked = True
        rdo献立.Checked = False
        rdo料理.Checked = False
        rdo食品.Checked = False
        cmb日付群.Enabled = True
        cmb日付群.DisabledForeColor = Color.Empty

        If blnFST Then
            gctファイル名.Text = Pstrファイル名初期値
        End If

        gcf操作案内1.Text = OpeGuide.CST_MSG1
        gcf操作案内2.Text = OpeGuide.CST_MSG2

    End Sub

    '//************************************************************
    '//処理名　：Sub_SET_Display
    '//機能　　：データ表示処理
    '//************************************************************
    Private Sub Sub_SET_Display(ByVal dttData As DataTable)
        ' Replaces the grid's DataSource with the table just read; the select-all toggle is reset
        ' by Sub_ACT_読込 afterwards.
        gmrGrid.DataSource = dttData
    End Sub

    Private Sub Sub_GET_List()

    End Sub

    ''' <summary>
    ''' Writes a comma-separated file with no quotation marks and a first line of column names.
    ''' Messages are on and any existing file is overwritten, so a repeated export into the same
    ''' folder replaces the earlier CSVs.
    ''' </summary>
    Private Function Fnc_Export_Csv(ByVal strFileName As String, ByVal dttCsvData As DataTable) As ItsAppBase.SysConst.Returns

        Using olbj_csv As New ItsEditFile.Csv
            '実行処理
            If olbj_csv.ExportCsv(strFileName, dttCsvData,
                                      CstrDelimiter,
                                      ItsEditFile.Csv.DoubleQuotation.Off,
                                      ItsEditFile.Csv.FirstLine.ColumnName,
                                      ItsEditFile.Csv.MsgDsp.On,
                                      ItsEditFile.Csv.SaveMode.OverWrite) <> ItsAppBase.SysConst.Returns.OK Then
                Return ItsAppBase.SysConst.Returns.NG
            End If

        End Using
        Return ItsAppBase.SysConst.Returns.OK

    End Function

#Region "ComboBox"
    Private Function Fnc_Set_ComboBox() As ItsAppBase.SysConst.Returns
        Try
            ' The Finally block sets the flag back to False on every path, including the early
            ' NG_NOTFOUND return and an exception.
            Me.FLG_ComboBox初期化 = True

            Dim dsCmb As DataSet = Fnc_Cmb_CreateDataSet()

            ' With no schedule dates the table has no rows at all, not even 全表示, and the combo is
            ' left unbound.
            If dsCmb.Tables(CmbBox設定.TableName).Rows.Count = 0 Then
                Return ItsAppBase.SysConst.Returns.NG_NOTFOUND 'データが存在しない場合
            End If

            Me.cmb日付群.AutoGenerateColumns = False
            Me.cmb日付群.DataSource = dsCmb
            Me.cmb日付群.DataMember = "CmbTable"

            '表示するテーブルの列を設定
            Dim colName As New GrapeCity.Win.Editors.ListColumn(CmbBox設定.ColName01)
            colName.DataPropertyName = CmbBox設定.ColName01
            colName.AutoWidth = True
            Me.cmb日付群.ListColumns.Add(colName)
            Me.cmb日付群.TextFormat = ("[0]")  '画面上の表示用列数（[0]のみ記入でも全表示可能）
            ' Selects the 全表示 row; the flag is still True, so this does not reload the grid.
            Me.cmb日付群.SelectedIndex = 0

            Me.cmb日付群.DropDown.Direction = GrapeCity.Win.Editors.DropDownDirection.BottomCenter

        Catch ex As Exception
            Return ItsAppBase.SysConst.Returns.NG
        Finally
            Me.FLG_ComboBox初期化 = False
        End Try

        Return ItsAppBase.SysConst.Returns.OK
    End Function

    ''' <summary>
    ''' Builds the combo table: row 0 is 全表示 with year and month 0, followed by one row per schedule
    ''' date in the order the procedure returns them. When the read is not OK the table stays empty.
    ''' </summary>
    Private Function Fnc_Cmb_CreateDataSet() As DataSet
        Dim ds As DataSet = New DataSet

        Dim dt As DataTable = New DataTable(CmbBox設定.TableName)
        ds.Tables.Add(dt)   '★ここで宣言

        dt.Columns.Add(CmbBox設定.ColName01, GetType(String))
        dt.Columns.Add(CmbBox設定.ColName02, GetType(Integer))
        dt.Columns.Add(CmbBox設定.ColName03, GetType(Integer))

        Dim int対象年 As Integer = 0
        Dim int対象月 As Integer = 0
        Using dttスケジュール日付 As DataTable = New DataTable
            If Fnc_DB_Readスケジュール日付(dttスケジュール日付) = ItsAppBase.SysConst.Returns.OK Then
                'まずは全件
                Dim dr As DataRow = dt.NewRow
                dr.Item(CmbBox設定.ColName01) = "全表示"
                dr.Item(CmbBox設定.ColName02) = 00
                dr.Item(CmbBox設定.ColName03) = 00
                dt.Rows.Add(dr)

                For intCnt As Integer = 0 To dttスケジュール日付.Rows.Count - 1
                    Dim dr2 As DataRow = dttスケジュール日付.Rows(intCnt)
                    int対象年 = ItsAppBase.SysValope.ObjToInt(dr2("SIAYYYY"))
                    int対象月 = ItsAppBase.SysValope.ObjToInt(dr2("SIAMM"))

                    dr = dt.NewRow
                    ' Integer ToString adds no zero padding, so month 4 shows as "4月", and a
                    ' single space separates the year and month parts.
                    dr.Item(CmbBox設定.ColName01) = int対象年.ToString().Trim & "年" & " " & int対象月.ToString().Trim & "月"
                    dr.Item(CmbBox設定.ColName02) = int対象年
                    dr.Item(CmbBox設定.ColName03) = int対象月

                    dt.Rows.Add(dr)

                Next

            End If
        End Using
        Return ds
    End Function
#End Region

    ''' <summary>
    ''' A negative index returns without touching the ByRef values, so the caller's defaults stay.
    ''' Index 0 leaves bln全件 True and gives year 0 and month 0. Any higher index sets bln全件 False
    ''' and reads year and month from the table row at the same index, which assumes the combo lists
    ''' the table's rows in order.
    ''' </summary>
    Private Sub Sub_GET_Cmb選択Value(ByRef int年 As Integer, ByRef int月 As Integer, ByRef bln全件 As Boolean)
        Dim int選択 As Integer = Me.cmb日付群.SelectedIndex
        If int選択 <= CintErrCmbIndex Then
            Exit Sub
        End If

        If int選択 > 0 Then bln全件 = False

        Dim ds As DataTable = DirectCast(Me.cmb日付群.DataSource, DataSet).Tables(CmbBox設定.TableName)
        int年 = ItsAppBase.SysValope.ObjToInt(ds.Rows(int選択).Item(CmbBox設定.ColName02))
        int月 = ItsAppBase.SysValope.ObjToInt(ds.Rows(int選択).Item(CmbBox設定.ColName03))

    End Sub


    ''' <summary>
    ''' Builds an empty table with the grid's three columns, 追加 typed as Int32. It returns a Copy,
    ''' so the table handed back is a separate object from dtResult, which Using disposes.
    ''' </summary>
    Private Function Fnc_Create_GridDataTable() As DataTable

        Dim dttWork As DataTable

        Using dtResult As New DataTable

            dtResult.Columns.Add(列名.コード, GetType(System.String))
            dtResult.Columns.Add(列名.名称, GetType(System.String))
            dtResult.Columns.Add(列名.追加, GetType(System.Int32))

            dttWork = dtResult.Copy()

        End Using

        Return dttWork
    End Function

#End Region

End Class
