' Shows, as read-only checkboxes, which of 27 allergen items appear in the foods the caller puts
' in 食品一覧データ. On load, the form fetches the allergen names and writes them onto gcfアレルギー1 to
' gcfアレルギー27 by ROWNUM. It then unchecks and disables every checkbox in gbfアレルギー, and for each
' food code fetches that food's allergen flags and ticks the matching boxes, so the result is the
' union over all foods. If the names cannot be fetched the form closes; a failure on one food
' stops reading with a message. The back button and F10 both just close the form, and FormClosing
' asks for confirmation only when FLG_終了確認不要 is False.
Option Compare Text

Imports ItsAppBase
Imports ItsControls
Imports ItsCustom

''' <summary>
''' アレルギー食品（食材検索）
''' </summary>
''' <remarks></remarks>
Public Class SKYD010_MainF1
#Region "定数定義"
    ''' <summary>
    ''' FormID
    ''' </summary>
    ''' <remarks></remarks>
    Private Const CstrTitleText As String = "アレルギー食品"

    ''' <summary>
    ''' 処理モード
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ProcessMode
        ''' <summary>
        ''' End restores the controls that Begin locked in Fnc_ControlPracticable.
        ''' </summary>
        [End] = 0
        Begin = 1
    End Enum

    ''' <summary>
    ''' 処理状態
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ProcessState
        ''' <summary>
        ''' Off means idle; On means Fnc_ControlPracticable has already begun processing and not yet
        ''' ended it.
        ''' </summary>
        [Off] = 0
        [On] = 1
    End Enum

#End Region

#Region "変数定義"
    ''' <summary>
    ''' Set to the back button in Form_Load; FormClosing gives it focus again when the user declines
    ''' to close.
    ''' </summary>
    Private PobjTopControl As Control

    ''' <summary>
    ''' While True, FormClosing runs Sub_Dispose without asking; when False, it shows the Q00009
    ''' question first.
    ''' </summary>
    Private FLG_終了確認不要 As Boolean = True

    ''' <summary>
    ''' Set by the shortcut handler for F10 and read by ProcessKeyPreview, which skips its own close
    ''' call while this is True.
    ''' </summary>
    Private isF10_Processed As Boolean = False

    ''' <summary>
    ''' Food list supplied by the caller; each row's RYOSCODE is one food code looked up in
    ''' Sub_ACT_読込.
    ''' </summary>
    Private _食品一覧データ As DataTable
    ''' <summary>
    ''' Busy flag used only by Fnc_ControlPracticable to refuse a second Begin before End.
    ''' </summary>
    Private _ProcessState As ProcessState

#End Region

#Region "プロパティ"
    ''' <summary>
    ''' 食品データプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 食品一覧データ() As DataTable
        Get
            ' Must be set before the form loads; if it is Nothing, Sub_ACT_読込 throws on .Rows, and
            ' Form_Load's Catch shows the error.
            Return (Me._食品一覧データ)
        End Get
        Set(value As DataTable)
            Me._食品一覧データ = value
        End Set
    End Property
#End Region

#Region "プログラムの初期化"
    ''' <summary>
    ''' ロード時の初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Fnc_INI_Program() As SysConst.Returns

        'アレルギー名称を取得
        If Fnc_DB_Getアレルギー名称() <> SysConst.Returns.OK Then
            ' Any result other than OK counts as failure, including ZeroCount when no names exist.
            ' Me.Text here is still the text from before Form_Load assigns CstrTitleText.
            SysMsg.MessageID = SysMsg.ID.E1004
            SysMsg.MessageItem1 = "アレルギー名称の取得。"
            SysMsg.MessageItem2 = Me.Text
            SysMsg.MessageDsp()

            ' Returning NG makes Form_Load close the form at once.
            Return SysConst.Returns.NG
        End If


        Return SysConst.Returns.OK

    End Function

    ''' <summary>
    ''' ショートカットキーの効く範囲を設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_Shortcut()
        ' Registers F10 so that GcShortcut1 raises ShortcutKeyDown for it.
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F10)
    End Sub
#End Region

#Region "画面操作"

    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Acts only while this form is the active form; otherwise the key is left unhandled for
        ' whatever window has focus.
        If Me Is ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F10
                    ' Set before the click so that ProcessKeyPreview sees True for this key, skips
                    ' its own close, and resets the flag.
                    Me.isF10_Processed = True
                    Me.gcb戻る.PerformClick()
            End Select

            ' Marks every key that reaches this handler as handled, not only F10.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' 「料理に戻る(F10)」
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gcb戻る_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb戻る.Click
        Try

            ' Closing goes through Form_FormClosing, which decides on confirmation and calls
            ' Sub_Dispose.
            Call Sub_ACT_終了()

        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean

        ' Windows treats F10 as a system key, so its key-down arrives as WM_SYSKEYDOWN (&H104).
        ' This closes the form when F10 reaches the preview without the shortcut handler having
        ' set the flag.
        If (m.WParam = Keys.F10 AndAlso Me.isF10_Processed = False AndAlso m.Msg = &H104) Then
            Call Sub_ACT_終了()
        End If
        ' Cleared on every previewed message, so one shortcut press suppresses at most one close
        ' here.
        Me.isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)

    End Function


#End Region

#Region "終了通知および確認メッセージ表示判定"
    ''' <summary>
    ''' FormLoad時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The order matters: names first, then the clear that disables the boxes, then the
        ' per-food read that ticks them. The clear leaves Text alone, so the names survive it.
        Try
            '初期処理
            If Fnc_INI_Program() <> SysConst.Returns.OK Then
                ' Ensures that the close after a failed start disposes without asking the user
                ' anything.
                FLG_終了確認不要 = True
                Me.Close()
                Exit Sub
            End If

            ControlSettings.SetIniForm(Me, GcStylePlus1)

            Call Sub_INI_Shortcut()
            Me.Text = CstrTitleText

            '初期クリア
            Call Sub_CLR_Ctrl()
            ' Unchecks and disables every checkbox before any food is read, so only the ticks from
            ' this load remain.
            Call Sub_CLR_Body()

            '入力クリア

            Me.gbfアレルギー.Enabled = True

            '前処理
            Me.Show()
            Me.Focus()

            '初期フォーカス設定
            PobjTopControl = Me.gcb戻る
            ' The back button gets the initial focus and is kept as the target to refocus if a
            ' close is cancelled.
            PobjTopControl.Focus()

            '読込処理
            Call Sub_ACT_読込()

            Call ControlSettings.SelectText(Me)

        Catch ex As Exception

            Call Common.ErrMsgDsp(ex)

        End Try
    End Sub

    ''' <summary>
    ''' キー押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Every key raised on the form itself is marked handled; the form gets KeyDown only
            ' when KeyPreview is on or it has focus.
            e.Handled = True

        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' FormClose時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A close already cancelled by another handler is left alone.
            If e.Cancel = False Then
                If FLG_終了確認不要 Then
                    Call Sub_Dispose()
                Else
                    ' Only OK lets the close go ahead; any other answer cancels it.
                    If AskMsg.MessageDsp(AskMsg.種別.Q00009, Me.Text) = DialogResult.OK Then
                        Call Sub_Dispose()
                    Else
                        e.Cancel = True
                        ' Uses the control stored in Form_Load; this branch needs FLG_終了確認不要 to be
                        ' False.
                        PobjTopControl.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "本画面で使用するコントロール検索"
    ''' <summary>
    ''' FormResize時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub
#End Region

#Region "破棄処理"
    ''' <summary>
    ''' メモリ破棄処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_Dispose()
    End Sub
#End Region

#Region "処理の規制"

    ''' <summary>
    ''' コントロール使用規制
    ''' </summary>
    ''' <param name="enmMode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_ControlPracticable(enmMode As ProcessMode) As ProcessState

        ' Begin locks the buttons and shows a wait cursor; End undoes this. Each Begin must be
        ' paired with an End, or cntButtons stays disabled.
        If enmMode = ProcessMode.Begin Then

            ' Re-entry guard: returns On without changing anything, telling the caller another run
            ' is in progress.
            If _ProcessState = ProcessState.On Then
                Return ProcessState.On
            End If

            _ProcessState = ProcessState.On
            cntButtons.Enabled = False
            Me.KeyPreview = True
            Me.Cursor = Cursors.WaitCursor
            ' Refresh repaints now, so the disabled buttons and wait cursor show before the long
            ' work starts.
            Me.Refresh()

        ElseIf enmMode = ProcessMode.End Then
            Me.Cursor = Cursors.Default
            cntButtons.Enabled = True
            ' Pending messages are processed while KeyPreview is still True and the state is still
            ' On; only then is the form marked idle.
            Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If

        ' Returns Off both after a successful Begin and after End; only the re-entry case returns
        ' On.
        Return ProcessState.Off

    End Function
#End Region

#Region "Action"
    ''' <summary>
    ''' 読込
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_読込()

        Dim Str食品コード As String
        Dim ReturnInt As SysConst.Returns

        ' Ticks from every food add up and none are ever cleared. For example, food A with item 3
        ' and food B with item 7 leave boxes 3 and 7 both checked.
        For Each dttRow As DataRow In 食品一覧データ.Rows
            Str食品コード = SysValope.ObjToStr(dttRow.Item("RYOSCODE"))
            ' Rows whose food code converts to an empty string are skipped without a lookup.
            If Str食品コード <> String.Empty Then
                ReturnInt = Fnc_DB_Getアレルギー食品(Str食品コード)
                ' ZeroCount means the food has no allergen rows and is not an error. With three
                ' foods, if the second returns NG, the first food's ticks stay and the third is
                ' never read.
                If ReturnInt <> SysConst.Returns.OK AndAlso ReturnInt <> SysConst.Returns.ZeroCount Then
                    SysMsg.MessageID = SysMsg.ID.E2013
                    SysMsg.MessageItem1 = "読込"
                    SysMsg.MessageDsp()
                    Exit Sub
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' 終了
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_終了()

        '終了（何も処理をせずに終了）
        Me.Close()

    End Sub
#End Region

#Region "ＤＢ操作(Get)"

    ''' <summary>
    ''' アレルギー食品名称取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Getアレルギー名称() As SysConst.Returns

        ' A new DataAccess and DataParam are made on each call and disposed in Finally, whatever
        ' the outcome.
        Dim DataAccess As New DataAccess
        Dim DataParam As New DataParam_SQLServer

        Try

            Dim dttData As New DataTable
            ' The procedure takes no parameters; the empty DataParam is passed only because
            ' SP_GetData requires one.
            Select Case DataAccess.SP_GetData("SKYD010S600Getアレルギー名称", DataParam, dttData)
                Case SysConst.Returns.OK

                    ' Names are written onto the checkboxes only on OK; ZeroCount leaves their
                    ' texts unchanged.
                    Call Sub_SET_Body名称(dttData)

                    Return SysConst.Returns.OK

                Case SysConst.Returns.ZeroCount

                    Return SysConst.Returns.ZeroCount

                Case Else

                    Return SysConst.Returns.NG

            End Select

        Catch ex As Exception
            ' Exceptions are reported through Common.ExceptionHandler and turned into NG, so
            ' Fnc_INI_Program shows its own message as well.
            Call Common.ExceptionHandler(ex)
            Return SysConst.Returns.NG

        Finally
            If (Not DataParam Is Nothing) Then
                Call DataParam.Dispose()
            End If
            If Not DataAccess Is Nothing Then
                DataAccess.Dispose()
            End If

        End Try

    End Function

    ''' <summary>
    ''' アレルギー食品引継ぎ
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Getアレルギー食品(ByVal str食品コード As String) As SysConst.Returns

        Dim DataAccess As New DataAccess
        Dim DataParam As New DataParam_SQLServer

        Try

            ' The food code is passed as-is as @iFODKEY; a code without rows comes back as
            ' ZeroCount.
            DataParam.Add_In("@iFODKEY", str食品コード)
            Dim dttData As New DataTable
            Select Case DataAccess.SP_GetData("SKYD010S700Getアレルギー食品", DataParam, dttData)
                Case SysConst.Returns.OK

                    ' Only this path ticks boxes; ZeroCount and NG leave the checkboxes as they
                    ' were.
                    Call Sub_SET_Body(dttData)

                    Return SysConst.Returns.OK

                Case SysConst.Returns.ZeroCount

                    Return SysConst.Returns.ZeroCount

                Case Else

                    Return SysConst.Returns.NG

            End Select

        Catch ex As Exception
            ' Turned into NG, so Sub_ACT_読込 shows E2013 and stops reading further foods.
            Call Common.ExceptionHandler(ex)
            Return SysConst.Returns.NG

        Finally
            If (Not DataParam Is Nothing) Then
                Call DataParam.Dispose()
            End If
            If Not DataAccess Is Nothing Then
                DataAccess.Dispose()
            End If

        End Try

    End Function

#End Region

#Region "クリア"

    ''' <summary>
    ''' コントロールクリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Ctrl()

    End Sub

    ''' <summary>
    ''' 本体クリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Body()
        '特定原材料
        For Each Ctr As Control In Me.gbfアレルギー.Controls
            ' Only direct children of gbfアレルギー that are GcCheckBox are reset; other controls and
            ' nested containers are not touched.
            If TypeOf Ctr Is GrapeCity.Win.Buttons.GcCheckBox Then
                With CType(Ctr, GrapeCity.Win.Buttons.GcCheckBox)
                    .Checked = False
                    ' Disabled so that the user cannot change the ticks; the boxes only display
                    ' results.
                    .Enabled = False
                    ' Keeps the disabled text black, so the allergen names stay readable.
                    .DisabledForeColor = Color.Black
                End With
            End If
        Next

    End Sub
#End Region

#Region "セット"
    ''' <summary>
    ''' 本体へのセット
    ''' </summary>
    ''' <param name="dttDT"></param>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Body(ByVal dttDT As DataTable)
        Dim intArele As Int32
        Dim intArele名称番号 As Int32

        ' One row per allergen item; ROWNUM says which checkbox the row belongs to.
        For Each dtrRow As DataRow In dttDT.Rows
            intArele = SysValope.ObjToInt(dtrRow.Item("FODARERUGI"))
            intArele名称番号 = SysValope.ObjToInt(dtrRow.Item("ROWNUM"))
            ' ROWNUM 1 to 27 selects gcfアレルギー1 to gcfアレルギー27; any other number is ignored. This
            ' numbering must match the ROWNUM from the names procedure, or a flag lands on a box
            ' with another item's name.
            Select Case intArele名称番号
                Case 1
                    ' Only a flag of exactly 1 ticks the box, and nothing here unticks one. Rows
                    ' (ROWNUM 4, FODARERUGI 1) and (ROWNUM 5, FODARERUGI 0) tick only box 4, and
                    ' box 5 keeps any tick from an earlier food.
                    If intArele = 1 Then
                        Me.gcfアレルギー1.Checked = True

                    End If
                Case 2
                    If intArele = 1 Then
                        Me.gcfアレルギー2.Checked = True

                    End If
                Case 3
                    If intArele = 1 Then
                        Me.gcfアレルギー3.Checked = True

                    End If
                Case 4
                    If intArele = 1 Then
                        Me.gcfアレルギー4.Checked = True

                    End If
                Case 5
                    If intArele = 1 Then
                        Me.gcfアレルギー5.Checked = True

                    End If
                Case 6
                    If intArele = 1 Then
                        Me.gcfアレルギー6.Checked = True

                    End If
                Case 7
                    If intArele = 1 Then
                        Me.gcfアレルギー7.Checked = True

                    End If
                Case 8
                    If intArele = 1 Then
                        Me.gcfアレルギー8.Checked = True

                    End If
                Case 9
                    If intArele = 1 Then
                        Me.gcfアレルギー9.Checked = True

                    End If
                Case 10
                    If intArele = 1 Then
                        Me.gcfアレルギー10.Checked = True

                    End If
                Case 11
                    If intArele = 1 Then
                        Me.gcfアレルギー11.Checked = True

                    End If
                Case 12
                    If intArele = 1 Then
                        Me.gcfアレルギー12.Checked = True

                    End If
                Case 13
                    If intArele = 1 Then
                        Me.gcfアレルギー13.Checked = True

                    End If
                Case 14
                    If intArele = 1 Then
                        Me.gcfアレルギー14.Checked = True

                    End If
                Case 15
                    If intArele = 1 Then
                        Me.gcfアレルギー15.Checked = True

                    End If
                Case 16
                    If intArele = 1 Then
                        Me.gcfアレルギー16.Checked = True

                    End If
                Case 17
                    If intArele = 1 Then
                        Me.gcfアレルギー17.Checked = True

                    End If
                Case 18
                    If intArele = 1 Then
                        Me.gcfアレルギー18.Checked = True

                    End If
                Case 19
                    If intArele = 1 Then
                        Me.gcfアレルギー19.Checked = True

                    End If
                Case 20
                    If intArele = 1 Then
                        Me.gcfアレルギー20.Checked = True

                    End If
                Case 21
                    If intArele = 1 Then
                        Me.gcfアレルギー21.Checked = True

                    End If
                Case 22
                    If intArele = 1 Then
                        Me.gcfアレルギー22.Checked = True

                    End If
                Case 23
                    If intArele = 1 Then
                        Me.gcfアレルギー23.Checked = True

                    End If
                Case 24
                    If intArele = 1 Then
                        Me.gcfアレルギー24.Checked = True

                    End If
                Case 25
                    If intArele = 1 Then
                        Me.gcfアレルギー25.Checked = True

                    End If
                Case 26
                    If intArele = 1 Then
                        Me.gcfアレルギー26.Checked = True

                    End If
                Case 27
                    If intArele = 1 Then
                        Me.gcfアレルギー27.Checked = True

                    End If
            End Select

        Next
    End Sub

    ''' <summary>
    ''' 本体へのセット
    ''' </summary>
    ''' <param name="dttDT"></param>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Body名称(ByVal dttDT As DataTable)
        Dim strArele名称 As String
        Dim intArele名称番号 As Int32

        ' Each row gives one item's display name under HOUNAME and its position under ROWNUM.
        For Each dtrRow As DataRow In dttDT.Rows
            strArele名称 = SysValope.ObjToStr(dtrRow.Item("HOUNAME"))
            intArele名称番号 = SysValope.ObjToInt(dtrRow.Item("ROWNUM"))
            ' Same ROWNUM-to-checkbox mapping as Sub_SET_Body; numbers outside 1 to 27 leave every
            ' label unchanged.
            Select Case intArele名称番号
                Case 1
                    Me.gcfアレルギー1.Text = strArele名称
                Case 2
                    Me.gcfアレルギー2.Text = strArele名称
                Case 3
                    Me.gcfアレルギー3.Text = strArele名称
                Case 4
                    Me.gcfアレルギー4.Text = strArele名称
                Case 5
                    Me.gcfアレルギー5.Text = strArele名称
                Case 6
                    Me.gcfアレルギー6.Text = strArele名称
                Case 7
                    Me.gcfアレルギー7.Text = strArele名称
                Case 8
                    Me.gcfアレルギー8.Text = strArele名称
                Case 9
                    Me.gcfアレルギー9.Text = strArele名称
                Case 10
                    Me.gcfアレルギー10.Text = strArele名称
                Case 11
                    Me.gcfアレルギー11.Text = strArele名称
                Case 12
                    Me.gcfアレルギー12.Text = strArele名称
                Case 13
                    Me.gcfアレルギー13.Text = strArele名称
                Case 14
                    Me.gcfアレルギー14.Text = strArele名称
                Case 15
                    Me.gcfアレルギー15.Text = strArele名称
                Case 16
                    Me.gcfアレルギー16.Text = strArele名称
                Case 17
                    Me.gcfアレルギー17.Text = strArele名称
                Case 18
                    Me.gcfアレルギー18.Text = strArele名称
                Case 19
                    Me.gcfアレルギー19.Text = strArele名称
                Case 20
                    Me.gcfアレルギー20.Text = strArele名称
                Case 21
                    Me.gcfアレルギー21.Text = strArele名称
                Case 22
                    Me.gcfアレルギー22.Text = strArele名称
                Case 23
                    Me.gcfアレルギー23.Text = strArele名称
                Case 24
                    Me.gcfアレルギー24.Text = strArele名称
                Case 25
                    Me.gcfアレルギー25.Text = strArele名称
                Case 26
                    Me.gcfアレルギー26.Text = strArele名称
                Case 27
                    Me.gcfアレルギー27.Text = strArele名称
            End Select

        Next
    End Sub

#End Region


End Class
