' Provides a modal dialog for registering a dish code and a dish name. The parent sets 新料理コード and
' 新料理名, Load copies them into the editors and checks them without messages to decide which guide
' labels to show. F6 or the update button runs Fnc_CHK_Body, copies the editor values back into
' the two properties, and closes with DialogResult OK. F10 or the end button closes with Cancel.
' Double-clicking the code editor searches for an existing dish, then probes upward from its code
' for the next free one.
Option Compare Text

Public Class SKYD020_MainF5

#Region " 定数定義 "

    Private Const CstrTitleText As String = "料理登録"

#End Region

#Region " 変数定義 "

    ' フォーカス制御
    Private PobjTopControl As System.Windows.Forms.Control

    ' 終了確認要不要フラグ
    Private FLG_終了確認不要 As Boolean = True

    ''' <summary>
    ''' Is read together with the F10 key test in ProcessKeyPreview and is set back to False after
    ''' every previewed message, so it only affects the message currently being processed.
    ''' </summary>
    Private isF10_Processed As Boolean = False

    ''' <summary>
    ''' 画面操作状態
    ''' </summary>
    Private Enum ProcessState
        Off ' 制御不能
        [On] ' 制御可能
    End Enum
    ''' <summary>
    ''' 操作制御モード
    ''' </summary>
    Private Enum ProcessMode
        [End] ' 終了 ⇒ ボタン有効
        Begin ' 開始 ⇒ ボタン無効
    End Enum

#End Region

#Region " 親Windowからの引継ぎプロパティ定義 "

    ''' <summary>
    ''' 新料理コード
    ''' </summary>
    Public Property 新料理コード As Integer
    ''' <summary>
    ''' 新料理名
    ''' </summary>
    Public Property 新料理名 As String

#End Region

#Region " 画面操作制御プロパティ "

    ''' <summary>
    ''' 画面操作状態
    ''' </summary>
    Private _ProcessState As ProcessState

#End Region

    Private Function Fnc_INI_Program() As ItsAppBase.SysConst.Returns
        Return ItsAppBase.SysConst.Returns.OK
    End Function


    ''' <summary>
    ''' Registers F6 and F10 with the GrapeCity shortcut component, so GcShortcut1_ShortcutKeyDown
    ''' receives these keys even when an editor has focus.
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F6)
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F10)
    End Sub


    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        '　各コントロール上でショートカットキーが押されてもイベントが発生しないため最上部の画面にしかイベントが飛ばない
        '　⇒　自画面をアクティブにした状態でに対して行った為、毎回最初に画面がアクティブかどうかをチェック
        If Me Is Me.ActiveForm Then
            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.F6
                    gcb更新.PerformClick()

                Case System.Windows.Forms.Keys.F10
                    gcb終了.PerformClick()
            End Select
            ' Marks the key as handled only when this form is active, so F6 and F10 do not also
            ' reach the focused control.
            e.Handled = True
        End If
    End Sub


    Private Sub gcb更新_Click(sender As Object, e As EventArgs) Handles gcb更新.Click
        Try
            Sub_ACT_登録()

        Catch ex As System.Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub


    Private Sub gcb戻る_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        Try
            Sub_ACT_終了()

        Catch ex As System.Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 0x104 is WM_SYSKEYDOWN; Windows sends F10 as a system key, so an ordinary KeyDown never sees
    ''' it. Catching it here sends F10 to Sub_ACT_終了 whichever control has focus.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        If m.WParam = New IntPtr(Keys.F10) AndAlso Not isF10_Processed AndAlso m.Msg = &H104 Then
            Sub_ACT_終了()
        End If

        isF10_Processed = False

        Return MyBase.ProcessKeyPreview(m)
    End Function

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' 初期処理
            If Me.Fnc_INI_Program() <> ItsAppBase.SysConst.Returns.OK Then
                ' 異常の場合、終了
                Me.FLG_終了確認不要 = True
                ' Close does not stop this handler, so the setup steps below still run after it.
                Me.Close()
            End If

            ' 画面コントロール設定
            ItsControls.ControlSettings.SetIniForm(Me, Me.GcStylePlus1)

            ' ショートカットキー設定
            Me.Sub_INI_Shortcut()


            ' タイトル設定
            Me.Text = CstrTitleText
            ' 初期データ設定
            Me.Sub_SET_Head()

            Me.cntBody.Enabled = True

            Me.Show()

            ' フォーカス制御
            Me.Focus()
            ' Remembers the first input control so FormClosing can put focus back on it when the
            ' user cancels closing.
            Me.PobjTopControl = Me.gcn新料理コード
            Me.PobjTopControl.Focus()
            ' Selects the contents of the focused editor, so the first typed key replaces the
            ' preset code.
            ItsControls.ControlSettings.SelectText(Me)

        Catch ex As System.Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Every key that reaches the form-level handler is marked handled, so the form itself
            ' does no default key processing; F6 and F10 are handled through the shortcut
            ' component and ProcessKeyPreview.
            e.Handled = True

        Catch ex As System.Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Skips the whole check when another FormClosing handler has already cancelled the
            ' close.
            If Not e.Cancel Then
                If Me.FLG_終了確認不要 Then
                    Me.Sub_Dispose()
                Else
                    If ItsCustom.AskMsg.MessageDsp(
                            ItsCustom.AskMsg.種別.確認メッセージ,
                            Me.Text) = System.Windows.Forms.DialogResult.OK Then
                        '   「終了処理」メソッドを呼ぶ
                        Me.Sub_Dispose()

                    Else
                        ' Cancelling keeps the dialog open with its DialogResult unchanged, and
                        ' focus returns to the code editor.
                        e.Cancel = True
                        Me.PobjTopControl.Focus()
                    End If
                End If
            End If

        Catch ex As System.Exception
            '===> エラーメッセージは出しません

        End Try
    End Sub

    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

    ''' <summary>
    ''' When focus enters the body container, turns on IME sentence mode for the active control if
    ''' it is a GrapeCity EditBase editor whose ImeMode is not Disable. Errors from the IME call are
    ''' swallowed by the inner Try, so they never show a message.
    ''' </summary>
    Private Sub Panel_Enter(sender As Object, e As EventArgs) Handles cntBody.Enter
        Try
            If sender Is Me.cntBody Then
                Try
                    If Me.ActiveControl IsNot Nothing AndAlso Me.ActiveControl.ImeMode <> ImeMode.Disable Then
                        If GetType(GrapeCity.Win.Editors.EditBase).IsAssignableFrom(Me.ActiveControl.GetType()) Then
                            Me.GcIme1.SetImeSentenceMode(Me.ActiveControl, GrapeCity.Win.Editors.ImeSentenceMode.[On])
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If

        Catch ex As System.Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same IME sentence mode rule as Panel_Enter each time the name editor gets focus.
    ''' </summary>
    Private Sub Body_Controls_Enter(sender As Object, e As EventArgs) Handles gct新料理名.Enter
        Try
            Try
                If Me.ActiveControl IsNot Nothing AndAlso Me.ActiveControl.ImeMode <> ImeMode.Disable Then
                    If GetType(GrapeCity.Win.Editors.EditBase).IsAssignableFrom(Me.ActiveControl.GetType()) Then
                        Me.GcIme1.SetImeSentenceMode(Me.ActiveControl, GrapeCity.Win.Editors.ImeSentenceMode.[On])
                    End If
                End If
            Catch ex As Exception
            End Try

        Catch ex As System.Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Body_Controls_DoubleClick(sender As Object, e As EventArgs) Handles gcn新料理コード.DoubleClick
        Try
            If sender Is Me.gcn新料理コード Then
                ' Runs only for the code editor; Sub_ACT_検索 also checks that this editor is the
                ' active control.
                Call Me.Sub_ACT_検索()
            End If

        Catch ex As System.Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Body_Controls_KeyExit(sender As Object, e As GrapeCity.Win.Editors.KeyExitEventArgs) Handles gcn新料理コード.KeyExit, gct新料理名.KeyExit
        Try
            ' And binds tighter than Or, so this reads as Enter Or (Down And Not Up). The result
            ' is True for Enter or Down; for example, Down gives False Or (True And True), which
            ' is True.
            If e.Key = GrapeCity.Win.Editors.ExitKeys.Enter Or e.Key = GrapeCity.Win.Editors.ExitKeys.Down _
                And Not e.Key = GrapeCity.Win.Editors.ExitKeys.Up Then
                Try
                    '----------------------------------------------------------------------------------
                    '   新料理コード
                    '----------------------------------------------------------------------------------
                    If sender Is Me.gcn新料理コード Then
                        ' On an invalid code, Exit Sub leaves early, but the Finally block still
                        ' reselects the editor text so the user can retype it.
                        If Me.Fnc_CHK_B新料理コード(True) <> ItsAppBase.SysConst.Returns.OK Then
                            Exit Sub
                        End If
                    End If

                Finally
                    ItsControls.ControlSettings.SelectText(Me)
                End Try
            End If

            'フォーカス移動処理はShortCut設定で行う

        Catch ex As System.Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    Private Sub Sub_Dispose()

    End Sub


    ''' <summary>
    ''' 操作制御メソッド
    ''' </summary>
    ''' <param name="enmMode">(in)制御モード</param>
    ''' <returns>ProcessState</returns>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState
        ' Begin returns On when the guard is already active, so a caller can tell it is
        ' re-entering and skip its work. Otherwise it sets On, disables the button panel, turns on
        ' KeyPreview and shows a wait cursor. Every other path returns Off.
        If enmMode = ProcessMode.Begin Then
            If Me._ProcessState = ProcessState.On Then
                Return ProcessState.[On]
            End If
            Me._ProcessState = ProcessState.[On]
            Me.cntButtons.Enabled = False
            Me.KeyPreview = True
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Me.Refresh()
        ElseIf enmMode = ProcessMode.[End] Then
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Me.cntButtons.Enabled = True
            ' DoEvents runs before KeyPreview is turned off, so key messages queued during the
            ' guarded work are still previewed while the buttons are enabled again.
            System.Windows.Forms.Application.DoEvents()
            Me.KeyPreview = False

            Me._ProcessState = ProcessState.Off
        End If
        Return ProcessState.Off
    End Function


    Private Sub Sub_ACT_検索()
        Dim enmReturns As ItsAppBase.SysConst.Returns_Search = ItsAppBase.SysConst.Returns_Search.NotExist

        ' The search runs only when the code editor is the active control. Its current value, as
        ' an integer string, is the search condition, and search料理一覧 fills t1 with the chosen
        ' dish.
        If Me.ActiveControl Is Me.gcn新料理コード Then
            ' 料理入力
            Using t1 As New ItsEntity.RYOMSTHD
                Using s1 As New ItsSearch.Search
                    Dim sFDKANACD As String = ItsAppBase.SysValope.ObjToInt(Me.gcn新料理コード.Value).ToString
                    enmReturns = s1.search料理一覧(sFDKANACD, t1)
                End Using
                If enmReturns = ItsAppBase.SysConst.Returns_Search.OK Then
                    Dim iRYOCODE As Integer = t1.RYORCODE

                    ' 自動採番
                    Dim sRYOCODE_FRONT = ItsAppBase.SysValope.StrLeftB(iRYOCODE.ToString("0000000"), 3)
                    Dim sCAD_BACK = ItsAppBase.SysValope.StrRightB(iRYOCODE.ToString("0000000"), 4)
                    Dim iCAD_BACK As Integer = ItsAppBase.SysValope.ObjToInt(sCAD_BACK)
                    iCAD_BACK += 1
                    ' Each candidate is checked against the dish master, and the first one that
                    ' returns NotExist goes into the editor. If it passes full validation, focus
                    ' moves to the next control. Existing codes move on to the next serial, up to
                    ' 9999 within the same prefix.
                    While iCAD_BACK <= 9999
                        Dim iCODE = ItsAppBase.SysValope.ObjToInt(sRYOCODE_FRONT & iCAD_BACK.ToString("0000"))
                        Using cls As New ItsCustom.Master, tRECORD As New ItsEntity.RYOMSTHD
                            If cls.GetRYOMSTHD(iCODE, True, tRECORD) = ItsAppBase.SysConst.Returns.NotExist Then
                                Me.gcn新料理コード.Value = iCODE
                                If Me.Fnc_CHK_B新料理コード(True) = ItsAppBase.SysConst.Returns.OK Then
                                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                                End If
                                Exit While
                            End If
                        End Using
                        iCAD_BACK += 1
                    End While
                    ' When the block is full, iCAD_BACK ends at 10000 and the editor keeps its old
                    ' value. If the search was cancelled or found nothing, focus stays on the code
                    ' editor.
                    If iCAD_BACK > 9999 Then
                        Me.gcn新料理コード.Focus()
                    End If
                Else
                    Me.gcn新料理コード.Focus()
                End If
            End Using
        End If
        ItsControls.ControlSettings.SelectText(Me)
    End Sub

    Private Sub Sub_ACT_登録()
        '----------------------------------------------------------------------------------
        '	入力項目チェック
        '----------------------------------------------------------------------------------
        If Me.Fnc_CHK_Body() = ItsAppBase.SysConst.Returns.OK Then
            ' The properties are updated only after both checks pass, so the parent never reads
            ' values that failed validation.
            Call Me.Sub_SET_Data()
            '' 成功の場合、入力条件退避
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close() ' フォーカスが抜けないので処理を続けずに落としてしまう
        End If
    End Sub

    Private Sub Sub_ACT_終了()
        ' Setting DialogResult to Cancel tells the parent to ignore 新料理コード and 新料理名. The
        ' properties still hold their original values, because only Sub_ACT_登録 writes to them.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' 入力項目チェック (メイン画面)
    ''' </summary>
    ''' <returns>0:OK、0以外:NG</returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_Body() As ItsAppBase.SysConst.Returns

        '----------------------------------------------------------------------------------
        '   新料理コード
        '----------------------------------------------------------------------------------
        If Me.Fnc_CHK_B新料理コード(True) <> ItsAppBase.SysConst.Returns.OK Then
            Return ItsAppBase.SysConst.Returns.NG
        End If

        '----------------------------------------------------------------------------------
        '   新料理名
        '----------------------------------------------------------------------------------
        If Me.Fnc_CHK_B新料理名(True) <> ItsAppBase.SysConst.Returns.OK Then
            Return ItsAppBase.SysConst.Returns.NG
        End If

        Return ItsAppBase.SysConst.Returns.OK

    End Function

    ''' <summary>
    ''' 入力項目チェック
    ''' </summary>
    ''' <param name="blnIsMessage">メッセージ出力有無</param>
    ''' <returns>0:OK、0以外:NG</returns>
    Private Function Fnc_CHK_B新料理コード(ByVal blnIsMessage As Boolean) As ItsAppBase.SysConst.Returns
        ' A value that cannot be converted gives 0 and is treated the same as an empty code. When
        ' blnIsMessage is False, every check below runs silently and only the result is returned.
        Dim iBR新料理コード As Integer = ItsAppBase.SysValope.ObjToInt(Me.gcn新料理コード.Value)

        If iBR新料理コード = 0 Then
            '----------------------------------------------------------------------------------
            '   入力エラー
            '----------------------------------------------------------------------------------
            If blnIsMessage Then
                Me.gcn新料理コード.Focus()
                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.システムエラー
                ItsAppBase.SysMsg.MessageItem1 = "新料理コードを入力して下さい。"
                ItsAppBase.SysMsg.MessageItem2 = Me.Text
                ItsAppBase.SysMsg.MessageDsp()
            End If
            Return ItsAppBase.SysConst.Returns.NG
        End If

        Using co As New ItsCustom.Master

            ' The first three characters of the editor text are the block prefix. For example,
            ' text "1230046" gives 123. Text shorter than three characters makes Substring throw,
            ' and the exception reaches the caller's catch.
            Dim iFDコード作成 = ItsAppBase.SysValope.ObjToInt(Me.gcn新料理コード.Text.Substring(0, 3))

            Using t1 As New ItsEntity.FDHOUKOK
                ' Looks up the prefix in FDHOUKOK with the fixed first argument 4. Only NotExist
                ' shows the code-creation message, but any non-OK result makes the code NG.
                Dim iHoukok As ItsAppBase.SysConst.Returns = co.GetFDHOUKOK(4, iFDコード作成, t1)
                If iHoukok <> ItsAppBase.SysConst.Returns.OK Then
                    If iHoukok = ItsAppBase.SysConst.Returns.NotExist Then
                        '----------------------------------------------------------------------------------
                        '   入力エラー
                        '----------------------------------------------------------------------------------
                        If blnIsMessage Then
                            Me.gcn新料理コード.Focus()
                            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.システムエラー
                            ItsAppBase.SysMsg.MessageItem1 = "コード作成に誤りがあります。"
                            ItsAppBase.SysMsg.MessageItem2 = Me.Text
                            ItsAppBase.SysMsg.MessageDsp()
                        End If
                    End If
                    Return ItsAppBase.SysConst.Returns.NG
                End If
            End Using

            Using tRYOMSTHD As New ItsEntity.RYOMSTHD
                Dim iRyori As ItsAppBase.SysConst.Returns = co.GetRYOMSTHD(iBR新料理コード, True, tRYOMSTHD)
                ' The OK branch is empty on purpose: only a code already in the dish master is an
                ' error. NotExist and any other lookup result let the code pass.
                If iRyori <> ItsAppBase.SysConst.Returns.OK Then
                Else
                    '----------------------------------------------------------------------------------
                    '   入力エラー
                    '----------------------------------------------------------------------------------
                    If blnIsMessage Then
                        Me.gcn新料理コード.Focus()
                        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.入力エラー
                        ItsAppBase.SysMsg.MessageItem1 = "指定された料理コードは既に使用されています。"
                        ItsAppBase.SysMsg.MessageItem2 = "使用されていないコードを指定して下さい。"
                        ItsAppBase.SysMsg.MessageItem3 = Me.Text
                        ItsAppBase.SysMsg.MessageDsp()
                    End If
                    Return ItsAppBase.SysConst.Returns.NG
                End If
            End Using

        End Using

        Return ItsAppBase.SysConst.Returns.OK
    End Function

    ''' <summary>
    ''' 入力項目チェック
    ''' </summary>
    ''' <param name="blnIsMessage">メッセージ出力有無</param>
    ''' <returns>0:OK、0以外:NG</returns>
    Private Function Fnc_CHK_B新料理名(ByVal blnIsMessage As Boolean) As ItsAppBase.SysConst.Returns
        ' Trailing spaces are trimmed only for this check. Sub_SET_Data stores the untrimmed text.
        Dim sR新料理名 As String = Me.gct新料理名.Text.TrimEnd

        If sR新料理名 = String.Empty Then
            '----------------------------------------------------------------------------------
            '   入力エラー
            '----------------------------------------------------------------------------------
            If blnIsMessage Then
                Me.gct新料理名.Focus()
                ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.システムエラー
                ItsAppBase.SysMsg.MessageItem1 = "新料理名を入力して下さい。"
                ItsAppBase.SysMsg.MessageItem2 = Me.Text
                ItsAppBase.SysMsg.MessageDsp()
            End If
            Return ItsAppBase.SysConst.Returns.NG

        Else

            ' A duplicate name is a warning, not a hard error. With messages on, OK in the prompt
            ' accepts the name and Cancel rejects it. In silent mode a duplicate always counts as
            ' NG. A lookup result of NotExist or NG lets the name pass.
            If Me.Fnc_DB_GetRYOMSTHDbyMEISYO(sR新料理名) = ItsAppBase.SysConst.Returns.OK Then
                '----------------------------------------------------------------------------------
                '   入力エラー
                '----------------------------------------------------------------------------------
                If blnIsMessage Then
                    Me.gct新料理名.Focus()
                    If MessageBox.Show(
                            "指定された料理名は既に使用されています。" & ItsAppBase.SysConst.Chars.CrLf &
                            "この料理名で登録してもよろしいですか？",
                            "料理名変更",
                            System.Windows.Forms.MessageBoxButtons.OKCancel,
                            System.Windows.Forms.MessageBoxIcon.Exclamation
                        ) = Windows.Forms.DialogResult.Cancel Then
                        Return ItsAppBase.SysConst.Returns.NG
                    End If
                Else
                    Return ItsAppBase.SysConst.Returns.NG
                End If

            End If

        End If

        Return ItsAppBase.SysConst.Returns.OK
    End Function

    ''' <summary>
    ''' Runs the stored procedure with the name as its only parameter. Only whether rows exist
    ''' matters; the returned table is thrown away when the Using ends. The result is OK for a
    ''' match, NotExist for none and NG for any other result.
    ''' </summary>
    Private Function Fnc_DB_GetRYOMSTHDbyMEISYO(ByVal strRYOMEISYO As String) As ItsAppBase.SysConst.Returns
        Using DA As New ItsAppBase.DataAccess(ItsAppBase.DataAccess.DBConnection.SQLServer),
              DP As New ItsAppBase.DataParam_SQLServer
            DP.Add_In("@iRYOMEISYO", strRYOMEISYO)
            Using DT As New System.Data.DataTable
                Select Case DA.SP_GetData(
                    "SKYD020S800GetRYOMSTHDbyMEISYO",
                    DP,
                    DT
                )
                    Case ItsAppBase.SysConst.Returns.OK
                        Return ItsAppBase.SysConst.Returns.OK
                    Case ItsAppBase.SysConst.Returns.NotExist
                        ' 該当なし
                        Return ItsAppBase.SysConst.Returns.NotExist
                    Case Else
                        '   処理エラー
                        Return ItsAppBase.SysConst.Returns.NG
                End Select
            End Using
        End Using
    End Function

    ''' <summary>
    ''' 初期データ設定
    ''' </summary>
    Private Sub Sub_SET_Head()

        ' Loads the values set by the parent before Load runs. A code of 0 fails the silent check
        ' and makes guide label 1 visible.
        Me.gcn新料理コード.Value = Me.新料理コード
        Me.gct新料理名.Text = Me.新料理名

        If Me.Fnc_CHK_B新料理コード(False) <> ItsAppBase.SysConst.Returns.OK Then
            Me.gcf操作案内1.Visible = True
        Else
            Me.gcf操作案内1.Visible = False
            ' When only one guide label stays visible, it moves to the midpoint of the two label
            ' positions. For example, with tops 100 and 140, label 2 moves to 120.
            Me.gcf操作案内2.Top = ItsAppBase.SysValope.ObjToInt((Me.gcf操作案内1.Top + Me.gcf操作案内2.Top) / 2)
        End If

        If Me.Fnc_CHK_B新料理名(False) <> ItsAppBase.SysConst.Returns.OK Then
            Me.gcf操作案内2.Visible = True
        Else
            Me.gcf操作案内2.Visible = False
            ' Uses label 2's top as already adjusted above. In the example, if both labels are
            ' hidden, label 1 goes to (100+120)/2 = 110. If only label 1 is visible, it goes to
            ' (100+140)/2 = 120.
            Me.gcf操作案内1.Top = ItsAppBase.SysValope.ObjToInt((Me.gcf操作案内1.Top + Me.gcf操作案内2.Top) / 2)
        End If
    End Sub

    ''' <summary>
    ''' Called only after Fnc_CHK_Body succeeds. The parent reads these two properties after the
    ''' dialog returns OK.
    ''' </summary>
    Private Sub Sub_SET_Data()
        Me.新料理コード = ItsAppBase.SysValope.ObjToInt(Me.gcn新料理コード.Value)
        Me.新料理名 = Me.gct新料理名.Text
    End Sub

End Class
