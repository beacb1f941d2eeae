' Sets up and drives a food-item maintenance form: it reads startup settings and allergy names,
' relabels and locks nutrient fields, colours disabled editors, registers function keys, and
' routes buttons, function keys, Enter and double-clicks to action and check routines elsewhere in
' the class. Form_Load must run Fnc_INI_Program before the styling, clearing and enabling steps. A
' failed start sets FLG_起動エラー, which FormClosing reads to skip the exit prompt. Pstr区分3 picks the
' nutrient layout in both Sub_INI_栄養素 and Sub_INI_DisabledColor. isF10_Processed links the
' shortcut handler to ProcessKeyPreview, and every guarded action is bracketed by
' Fnc_ControlPracticable Begin and End.
Option Compare Text
Option Strict ON
Option Explicit ON
Option Infer OFF

Imports ItsAppBase
Imports ItsControls
Imports ItsCustom
Imports ItsEntity
Imports ItsPrintBase

Partial Public Class SKYS040_MainF0
    Inherits System.Windows.Forms.Form

#Region "Program and Screen data"
    ''' <summary>起動時引数</summary>
    Public Property コマンドライン引数 As String()
    ''' <summary>起動時検索テキスト</summary>
    Public Property IN_食品コード As String
#End Region

#Region "Private Data"

#End Region

#Region "Initialize Functions"
    ''' <summary>
    ''' プログラムの初期処理
    ''' </summary>
    ''' <returns>True - OK / False - NG</returns>
    Private Function Fnc_INI_Program() As SysConst.Returns
        ' Copies the startup settings into the form's fields. Each Pivot value goes through
        ' ObjToInt and back to a string, so later Select Case tests compare digit strings such as
        ' "1" or "2" rather than the raw setting text.
        PstrシリアルNO = SysFile.SerialNo
        Pstr区分2 = SysValope.ObjToInt(SysFile.Pivot2).ToString()
        Pstr区分3 = SysValope.ObjToInt(SysFile.Pivot3).ToString()
        Pstr区分4 = SysValope.ObjToInt(SysFile.Pivot4).ToString()

        '2電子入札運用パターン取得　　　　　　　　　　  '自動ロックに使用
        Using objFDPARAF As New FDPARAF, objMaster As New Master
            ' The bidding pattern is only assigned when the parameter read reports Processed. On
            ' any other result Pint入札運用パターン keeps whatever value it already had. Both objects are
            ' disposed when the Using block ends.
            If objMaster.GetFDPARAF(Master.パラメータ取得区分.全項目取得, objFDPARAF) = SysConst.Returns.Processed Then
                Pint入札運用パターン = objFDPARAF.PARMNT2DD
            End If
        End Using

        ' Allergy names are loaded first. On failure a detail message naming the step and the
        ' program is shown and Aborted is returned. The nutrient and combo-box setup below is then
        ' skipped, and Form_Load closes the form as a startup error.
        Dim err As SysConst.Returns = Fnc_DB_Getアレルギー名称()
        If err <> SysConst.Returns.Processed Then
            SysMsg.MessageID = SysMsg.ID.機能失敗_詳細メッセージ表示
            SysMsg.MessageItem1 = "アレルギー名称の取得"
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Return SysConst.Returns.Aborted
        End If


        '栄養素関連の初期化
        Sub_INI_栄養素()

        '画面項目コンボボックスの初期化
        Sub_Set_ComboBox_個数表示()
        ' The combo boxes are filled here, once, before Form_Load clears the head and body. The
        ' clear routines can therefore rely on the lists already existing.
        Sub_Set_ComboBox_基礎食品群()
        Sub_Set_ComboBox_産地区分()
        Sub_Set_ComboBox_見積区分()

        ' Processed is the only success value. Form_Load treats anything else as a startup
        ' failure.
        Return SysConst.Returns.Processed
    End Function

    ''' <summary>
    ''' 背景色の設定（すべてのコントロール）
    ''' </summary>
    Private Sub Sub_INI_DisabledColor()
        ' Walks the four layout containers. Overload resolution sends each one to the GcContainer
        ' version below.
        Sub_INI_DisabledColor(Me.cntHead)
        Sub_INI_DisabledColor(Me.cntBody1)
        Sub_INI_DisabledColor(Me.cntBody2)
        Sub_INI_DisabledColor(Me.cntBody3)

        ' gcnB他月報 gets the read-only background on every layout, independent of the nutrient
        ' pattern.
        gcnB他月報.BackColor = SysColor.ReadOnlyBackColor

        ' Repeats the read-only background chosen in Sub_INI_栄養素: pattern "1" greys component 18,
        ' and pattern "2" greys 18 and 24. Any other value, including "0" or empty, leaves both
        ' fields as they are.
        Select Case Pstr区分3
            Case "0", ""
            Case "1"
                gcnB成分18.BackColor = SysColor.ReadOnlyBackColor
            Case "2"
                gcnB成分18.BackColor = SysColor.ReadOnlyBackColor
                gcnB成分24.BackColor = SysColor.ReadOnlyBackColor
        End Select
    End Sub

    ''' <summary>
    ''' グループ化された項目背景色の設定（引数あり）
    ''' </summary>
    Private Sub Sub_INI_DisabledColor(ByVal objGcContainer As GrapeCity.Win.Containers.GcContainer)
        ' Only direct children are examined. GrapeCity editors, meaning any EditBase subclass, get
        ' the disabled colours. GroupBoxes are searched one more level, and all other control
        ' types are ignored.
        For Each objControl As Control In objGcContainer.Controls
            If GetType(GrapeCity.Win.Editors.EditBase).IsAssignableFrom(objControl.GetType) Then
                Sub_INI_DisabledColor(CType(objControl, GrapeCity.Win.Editors.EditBase))
            ElseIf TypeOf objControl Is GroupBox Then
                Sub_INI_DisabledColor(CType(objControl, GroupBox))
            End If
        Next
    End Sub

    ''' <summary>
    ''' グループ化された項目背景色の設定（編集できない項目）（GcEDIT)
    ''' </summary>
    Private Sub Sub_INI_DisabledColor(ByVal objGcEditor As GrapeCity.Win.Editors.EditBase)
        ' These colours only show while the editor is disabled. That is why the form can simply
        ' toggle Enabled later without re-colouring each field.
        objGcEditor.DisabledBackColor = SysColor.ReadOnlyBackColor
        objGcEditor.DisabledForeColor = SysColor.ReadOnlyForeColor
    End Sub

    ''' <summary>
    ''' GroupBoxコントロールの背景色設定
    ''' </summary>
    ''' <param name="objGroupBox">GroupBoxコントロール</param>
    Private Sub Sub_INI_DisabledColor(ByVal objGroupBox As GroupBox)
        ' Only EditBase controls sitting directly in the GroupBox are handled. A GroupBox nested
        ' inside another GroupBox is not descended into.
        For Each objControl As Control In objGroupBox.Controls
            If GetType(GrapeCity.Win.Editors.EditBase).IsAssignableFrom(objControl.GetType) Then
                Sub_INI_DisabledColor(CType(objControl, GrapeCity.Win.Editors.EditBase))
            End If
        Next
    End Sub

    ''' <summary>
    ''' ショートカットキーの初期化
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        ' The registered keys must match the cases in GcShortcut1_ShortcutKeyDown. F8 and F12 are
        ' not added, so the shortcut handler never receives them.
        GcShortcut1.ShortcutKeys.Add(Keys.F1)
        GcShortcut1.ShortcutKeys.Add(Keys.F2)
        GcShortcut1.ShortcutKeys.Add(Keys.F3)
        GcShortcut1.ShortcutKeys.Add(Keys.F4)
        GcShortcut1.ShortcutKeys.Add(Keys.F5)
        GcShortcut1.ShortcutKeys.Add(Keys.F6)
        GcShortcut1.ShortcutKeys.Add(Keys.F7)
        GcShortcut1.ShortcutKeys.Add(Keys.F9)
        GcShortcut1.ShortcutKeys.Add(Keys.F10)
        '20200720.1 START
        GcShortcut1.ShortcutKeys.Add(Keys.F11)
        '20200720.1 E N D
    End Sub

    ''' <summary>
    ''' Relabels and locks nutrient fields according to Pstr区分3. For "1", caption 19 becomes a
    ''' total, caption 20 is blanked to dashes, and component 18 is disabled. For "2", captions 26
    ''' and 27 also change and component 24 is disabled as well.
    ''' </summary>
    Private Sub Sub_INI_栄養素()

        Select Case Pstr区分3
            Case "0", ""
                Me.gccB成分名18.Text = "食塩相当量"
            Case "1"
                Me.gccB成分名18.Text = "食塩相当量"
                Me.gccB成分名19.Text = "総　量"
                Me.gccB成分名20.Text = "----"
                Me.gcnB成分18.Enabled = False
                ' Setting DisplayZero text to a single space makes a zero value show as blank
                ' instead of 0 in the disabled field.
                Me.gcnB成分18.AlternateText.DisplayZero.Text = " "
                gcnB成分18.BackColor = SysColor.ReadOnlyBackColor
            Case "2"
                Me.gccB成分名18.Text = "食塩相当量"
                Me.gccB成分名26.Text = "総蛋白"
                Me.gccB成分名27.Text = "----"
                Me.gccB成分名19.Text = "総　量"
                Me.gccB成分名20.Text = "----"
                Me.gcnB成分18.Enabled = False
                Me.gcnB成分18.AlternateText.DisplayZero.Text = " "
                Me.gcnB成分24.Enabled = False
                Me.gcnB成分24.AlternateText.DisplayZero.Text = " "
                gcnB成分18.BackColor = SysColor.ReadOnlyBackColor
                gcnB成分24.BackColor = SysColor.ReadOnlyBackColor
        End Select

        '共通
        Me.gcnB成分19.AlternateText.DisplayZero.Text = " "
        ' Component 22 is disabled and blank-on-zero on every pattern, so it can only be
        ' displayed, never typed into.
        Me.gcnB成分22.Enabled = False
        Me.gcnB成分22.AlternateText.DisplayZero.Text = " "
        gcnB成分22.BackColor = SysColor.ReadOnlyBackColor

        '20200720.1 START
        gcnB成分2.BackColor = SysColor.ReadOnlyBackColor
        ' These components get the read-only background on every layout. Component 19 still stays
        ' enabled and keeps its own Enter handling in Body_Controls_KeyDown.
        gcnB成分4.BackColor = SysColor.ReadOnlyBackColor
        gcnB成分5.BackColor = SysColor.ReadOnlyBackColor
        gcnB成分7.BackColor = SysColor.ReadOnlyBackColor
        gcnB成分9.BackColor = SysColor.ReadOnlyBackColor
        gcnB成分10.BackColor = SysColor.ReadOnlyBackColor
        gcnB成分11.BackColor = SysColor.ReadOnlyBackColor
        gcnB成分19.BackColor = SysColor.ReadOnlyBackColor
        gcnB成分22.BackColor = SysColor.ReadOnlyBackColor
        '20200720.1 E N D

    End Sub

#End Region

#Region "Form control event functions"

#Region "Form event functions"
    ''' <summary>
    ''' ファンクションキー処理（F1～F12）
    ''' </summary>
    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown

        ' Keys are only acted on while this form is the active form. A dialog or list window
        ' opened from here therefore does not fire this form's buttons.
        If Form.ActiveForm Is Me Then
            Select Case e.KeyCode
                Case Keys.F1 : gcb次表示.PerformClick()
                Case Keys.F2 : gcb前表示.PerformClick()
                Case Keys.F3 : gcb食品規格作成_S3.PerformClick()
                Case Keys.F4 : gcb食品配合作成_S3.PerformClick()
                Case Keys.F5 : gcb一覧表示_S3.PerformClick()
                Case Keys.F6 : gcb登録_S2.PerformClick()
                Case Keys.F7 : gcb削除.PerformClick()
                Case Keys.F9 : gcb取消.PerformClick()
                ' The flag is set before the click so that ProcessKeyPreview sees F10 as already
                ' handled and does not run the exit routine a second time.
                Case Keys.F10 : isF10_Processed = True : gcb終了.PerformClick()
                '20200720.1 START
                Case Keys.F11 : gcb学年別供給作成_S3.PerformClick()
                    '20200720.1 E N D
                Case Else
            End Select
            ' Every key that reaches here while the form is active is marked handled, including
            ' keys that fall into Case Else.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' 次表示
    ''' </summary>
    Private Sub gcb次表示_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb次表示.Click
        ' Fnc_ControlPracticable(Begin) returns On when another action is already running, and the
        ' click is then dropped. Exit Sub sits before the inner Try so that End is only called
        ' after a successful Begin. The Finally releases the state even if the action throws, and
        ' the outer Catch shows the error.
        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                Me.Sub_ACT_前後(Enm読込区分.次コード)
            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    '　前表示
    ''' </summary>
    Private Sub gcb前表示_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb前表示.Click
        ' Same Begin/End guard as the next button. Only the read direction passed to Sub_ACT_前後
        ' differs.
        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                Me.Sub_ACT_前後(Enm読込区分.前コード)
            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 食品規格作成
    ''' </summary>
    Private Sub gcb食品規格作成_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb食品規格作成_S3.Click
        ' Guarded like the other buttons, so a second click during the action is ignored rather
        ' than queued.
        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                Me.Sub_ACT_食品規格作成()
            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 食品配合作成
    ''' </summary>
    Private Sub gcb食品配合作成_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb食品配合作成_S3.Click
        ' Same Begin/End bracket around the mix-creation action.
        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                Me.Sub_ACT_食品配合作成()
            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 一覧表示
    ''' </summary>
    Private Sub gcb一覧表示_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb一覧表示_S3.Click
        ' The list action is also reached by double-clicking head and body code fields. All of
        ' those paths share this guard.
        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                Me.Sub_ACT_一覧表()
            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    '登録 
    ''' </summary>
    Private Sub gcb登録_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb登録_S2.Click
        ' Registration runs under the same busy guard as the other buttons. An exception inside it
        ' is reported by ErrMsgDsp after End has run.
        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                Me.Sub_ACT_登録()
            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 削除 
    ''' </summary>
    Private Sub gcb削除_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb削除.Click
        ' Deletion follows the same bracket: a refused Begin exits without calling End.
        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Me.Sub_ACT_削除()
            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 取消
    ''' </summary>
    Private Sub gcb取消_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb取消.Click
        ' Cancel is guarded too, so it cannot interrupt an action that is still running.
        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                Me.Sub_ACT_取消()
            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    Private Sub gcb終了_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb終了.Click
        ' Unlike the other buttons, exit is not guarded by Fnc_ControlPracticable, so it runs even
        ' while another action holds the busy state.
        Try
            Me.Sub_ACT_終了()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    '2020/04/13 バブル対応(START)
#Region "１．学年別供給 ----------------"

    ''' <summary>
    '''  学年別供給作成
    ''' </summary>
    Private Sub gcb学年別供給作成_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb学年別供給作成_S3.Click
        ' The grade-supply action is also bound to F11 through the shortcut handler.
        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                Me.Sub_ACT_学年別供給作成()
            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
    '2020/04/13 バブル対応(END)

    ''' <summary>
    '自動作成
    ''' </summary>
    Private Sub gcb自動作成_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb自動作成_S3.Click
        ' Auto-create has no function key and is only reachable by this button.
        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                Me.Sub_ACT_自動作成()
            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    '画面印刷
    ''' </summary>
    Private Sub gcb画面印刷_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb画面印刷.FormPrintButtom_Click
        ' The screen print runs under the busy guard so the form is not changed mid-capture.
        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                PrintForm.PrintFormPicture(Me)
            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "Genenal control event functions"
    ''' <summary>
    ''' &amp;H104 is the Windows WM_SYSKEYDOWN message, which is how F10 arrives. When the shortcut
    ''' handler has not already handled that F10, the exit routine runs from here. The flag is
    ''' cleared on every previewed message, so it suppresses only the one keystroke that set it.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        'F10キーが既に処理された場合、閉じるボタンからの終了処理を行わない
        If m.WParam = CType(Keys.F10, IntPtr) AndAlso isF10_Processed = False _
                AndAlso m.Msg = &H104 Then
            Sub_ACT_終了()
        End If
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function

    ''' <summary>
    ''' On a failed start, the flag tells FormClosing to dispose without asking for confirmation
    ''' before the form closes.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Me.Fnc_INI_Program() <> SysConst.Returns.Processed Then
                FLG_起動エラー = True
                Me.Close()
                Exit Sub
            End If

            ' The ordering matters: styling and shortcuts come first, then disabled colours, then
            ' clearing. The body is disabled last so the greyed editors pick up the disabled
            ' colours set just before.
            ControlSettings.SetIniForm(Me, GcStylePlus1)
            Call Sub_INI_Shortcut()
            Text = Common.ProgramName
            Sub_INI_DisabledColor()
            Me.Sub_CLR_Head(True)
            Me.Sub_CLR_Body()
            '初期状態は参照コードのみEnabled(True)で、他はEnabled(False) 
            cntHead.Enabled = True
            Me.Sub_Cntbody_Enabled(False)

            ' The form is shown before focusing because a control on a form that is not yet
            ' visible cannot take focus.
            Show()
            Me.Focus()
            PobjTopControl = Me.gctH食品コード
            PobjTopControl.Focus()
            '引数有りの場合は検索実行
            If Me.IN_食品コード <> String.Empty Then
                gctH食品コード.Text = Me.IN_食品コード
                Me.Sub_PressEnter_H食品コード()
            End If

            ControlSettings.SelectText(Me)

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Every key reaching the form's own KeyDown is marked handled, so the form does no
            ' default processing of its own.
            e.Handled = True
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when no earlier handler has already cancelled the close. After a startup error the
    ''' form is disposed without a prompt. Otherwise the exit confirmation decides: OK disposes, and
    ''' any other answer cancels the close. Exceptions here are caught without a message.
    ''' </summary>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            '閉じるボタンからの終了処理
            If e.Cancel = False Then
                If FLG_起動エラー = True Then
                    Sub_Dispose()
                Else
                    If AskMsg.MessageDsp(AskMsg.種別.プログラム終了, Common.ProgramName) = DialogResult.OK Then
                        Sub_Dispose()
                    Else
                        e.Cancel = True
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub

    ''' <summary>
    ''' Buttons are skipped. For other controls, only the Standard theme state is handled, and only
    ''' controls whose Name exactly matches a member name of Enmエラー表示Ctrl名 get the tag colours back.
    ''' Enum.IsDefined with a string compares case-sensitively.
    ''' </summary>
    Private Sub GcStylePlus1_StyleChanged(sender As Object, e As GrapeCity.Win.Components.StyleChangedEventArgs) Handles GcStylePlus1.StyleChanged
        Try
            If TypeOf e.Control Is GrapeCity.Win.Buttons.GcButton Then Exit Sub
            'GcStyleが変わった場合、新しいStyleのBackColorをセットする
            If e.ThemeState = GrapeCity.Win.Common.ThemeStates.Standard Then

                If Not [Enum].IsDefined(GetType(Enmエラー表示Ctrl名), e.Control.Name) Then
                    Exit Sub
                End If


                e.Control.BackColor = Color_Tag_BackColor
                e.Control.ForeColor = Color_Tag_ForeColor
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ｺﾝﾄﾛｰﾙが入力可能になった場合
    ''' </summary>
    Private Sub Panel_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntBody1.Enter, cntHead.Enter, cntBody2.Enter, cntBody3.Enter
        ' Entering any of the four panels recalculates which buttons are available.
        Try
            Call Sub_SET_Buttom()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ">Enter event"
    ''' </summary>
    Private Sub Head_Controls_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gctH参照コード.Enter, gctH食品コード.Enter
        ' The two head code boxes refresh button availability on entry as well, since focus can
        ' reach them without entering a panel.
        Try
            Call Sub_SET_Buttom()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ">DoubleClick event"
    ''' </summary>
    Private Sub Head_Controls_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gctH参照コード.DoubleClick, gctH食品コード.DoubleClick

        ' Double-clicking either head code box opens the list under the same busy guard as the
        ' list button.
        Try
            If sender Is gctH食品コード Or sender Is gctH参照コード Then

                If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                    Exit Sub
                End If
                Try
                    Me.Sub_ACT_一覧表()
                Finally
                    Me.Fnc_ControlPracticable(ProcessMode.End)
                End Try
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' ">KeyDown event"
    ''' </summary>
    Private Sub Head_Controls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gctH参照コード.KeyDown, gctH食品コード.KeyDown
        Try
            ' Only a plain Enter, with no Alt, Ctrl or Shift, is acted on. Handled is set before
            ' the busy check, so Enter is consumed even when the action is refused.
            If e.KeyCode = Keys.Enter And e.Alt = False And e.Control = False And e.Shift = False Then
                e.Handled = True
                If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                    Exit Sub
                End If
                Try
                    If sender Is gctH食品コード Then
                        Sub_PressEnter_H食品コード()
                    ElseIf sender Is gctH参照コード Then
                        Sub_PressEnter_H参照コード()
                    End If
                Finally
                    Me.Fnc_ControlPracticable(ProcessMode.End)
                End Try
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#End Region

#Region "Body Control event functions"
    ''' <summary>
    '一覧画面の表示
    ''' </summary>
    Private Sub Body_Controls_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcnB仕入先コード.DoubleClick, gcnB発注数指示.DoubleClick, gcnB月報.DoubleClick, gcnB他月報.DoubleClick, gcnB週報.DoubleClick, gcnB発注群.DoubleClick
        ' Double-clicking any of these code-like body fields opens the list under the busy guard.
        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                Me.Sub_ACT_一覧表()
            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    '画面上のEnterキー押下制御
    ''' </summary>
    Private Sub Body_Controls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles gctB食品名.KeyDown, gcnB仕入先コード.KeyDown, gcnB発注数指示.KeyDown, gcfB終売区分.KeyDown, gcfB調味料区分.KeyDown, gcfB在庫区分.KeyDown _
            , gccB発注サイクル_上下旬.KeyDown, gccB発注サイクル_月単位.KeyDown, gccB発注サイクル_週単位.KeyDown, gccB発注サイクル_日単位.KeyDown _
            , gccB容量単位_ml.KeyDown, gccB容量単位_g.KeyDown, gccB消費税_非課税.KeyDown, gccB消費税_内税.KeyDown, gccB消費税_外税.KeyDown, gcnB月報.KeyDown _
            , gcnB他月報.KeyDown, gcnB週報.KeyDown, gcfアレルギー27.KeyDown, gcfアレルギー26.KeyDown, gcfアレルギー25.KeyDown, gcfアレルギー24.KeyDown _
            , gcfアレルギー23.KeyDown, gcfアレルギー22.KeyDown, gcfアレルギー21.KeyDown, gcfアレルギー20.KeyDown, gcfアレルギー19.KeyDown, gcfアレルギー18.KeyDown _
            , gcfアレルギー17.KeyDown, gcfアレルギー16.KeyDown, gcfアレルギー15.KeyDown, gcfアレルギー14.KeyDown, gcfアレルギー13.KeyDown _
            , gcfアレルギー12.KeyDown, gcfアレルギー11.KeyDown, gcfアレルギー10.KeyDown, gcfアレルギー9.KeyDown, gcfアレルギー8.KeyDown, gcfアレルギー7.KeyDown _
            , gcfアレルギー6.KeyDown, gcfアレルギー5.KeyDown, gcfアレルギー4.KeyDown, gcfアレルギー3.KeyDown, gcfアレルギー2.KeyDown, gcfアレルギー1.KeyDown _
            , gcnB成分19.KeyDown, gcfB見本品添付.KeyDown, gcnB発注群.KeyDown

        Try
            ' Plain Enter runs the field's check with True and then moves focus forward in tab
            ' order, including nested containers and wrapping past the last control. The check
            ' results are not examined here, so focus moves on whatever they return.
            If e.KeyCode = Keys.Enter And e.Alt = False And e.Control = False And e.Shift = False Then
                e.Handled = True
                If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                    Exit Sub
                End If
                Try
                    '食品名　⇒　単価
                    If sender Is gctB食品名 Then
                        Fnc_CHK_B食品名()
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        '週報　⇒　月報
                    ElseIf sender Is gcnB週報 Then
                        Fnc_CHK_B報告区分_週報(True)
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        '月報　⇒　他月報
                    ElseIf sender Is gcnB月報 Then
                        Fnc_CHK_B報告区分_月報(True)
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        '他月報　⇒　仕入先コード
                    ElseIf sender Is gcnB他月報 Then
                        Fnc_CHK_B報告区分_他月報(True)
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        '仕入先コード　⇒　発注数指示
                    ElseIf sender Is gcnB仕入先コード Then
                        Fnc_CHK_B仕入先(True)
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        '発注数指示　⇒　仕入先群
                    ElseIf sender Is gcnB発注数指示 Then
                        Fnc_CHK_B発注数指示(True)
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    ElseIf sender Is gcnB発注群 Then
                        Fnc_CHK_B発注群(True)
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        '成分19　⇒　アレルギー27
                    ElseIf sender Is gcnB成分19 Then
                        ' Component 19 hands focus to the allergy helper rather than following tab
                        ' order, and no check is run for it.
                        Sub_Focus_アレルギー()
                        'アレルギー27 ⇒ 食品名
                    ElseIf sender Is gcfアレルギー27 Then
                        ' The last allergy flag sends focus straight back to the food name,
                        ' bypassing SelectNextControl.
                        gctB食品名.Focus()
                    Else
                        ' Any other listed control, such as the flags and cycle, unit and tax
                        ' options, just advances to the next tab stop.
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    End If
                Finally
                    Me.Fnc_ControlPracticable(ProcessMode.End)
                End Try
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region
End Class
