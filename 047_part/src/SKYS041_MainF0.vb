' Drives a form for creating, updating and deleting the specification (規格) rows of one food code.
' The user enters a food code in the header, or the caller passes one in IN_食品コード. Fnc_DB_Read食品情報
' then fills the header and binds the spec list to the grid, and enables the body. In the body,
' capacity (容量) and count (入数) give a per-unit capacity. That value keys a lookup in
' Fnc_DB_Read規格情報, which sets Penm処理区分 to Insert or Update. The mode decides which buttons
' Sub_SET_Buttom enables. Every button and Enter handler first claims the shared busy flag through
' Fnc_ControlPracticable. Option Compare Text makes the file's string comparisons, such as the
' food-code Tag check, case-insensitive.
Option Compare Text
Option Explicit On
Option Strict On

Imports ItsAppBase

Partial Public Class SKYS041_MainF0
    '   ************************************************************************
    '   * プログラムＩＤ　　：SKYS041.EXE                      SKYS041_MainF0.vb
    '   * プログラム名　　　：食品規格作成
    '   * 概要　　　　　　　：食品規格情報の作成
    '   *
    '   * 履歴　　　　　　　：2013.02.01
    '   *                   ：
    '   ************************************************************************

#Region "【定数宣言】"

    ''' <summary>
    ''' Passed as the second message item in nearly every SysMsg dialog, so message texts name this
    ''' screen.
    ''' </summary>
    Private Const CstrPGNAME As String = "食品規格作成"
    Private Const CstrTitleText As String = "食品規格作成"

    ' バリデートエラーメッセージ
    Private Const CSTERR01 As String = "規格名称が未入力です。"
    ''' <summary>
    ''' Fnc_CHK_B規格名称 joins this with CSTERR01 using CrLf, so the empty-name message shows on two
    ''' lines.
    ''' </summary>
    Private Const CSTERR02 As String = "規格名を入力して下さい。"
    ''' <summary>
    ''' Shown by Fnc_CHK_B容量 when the capacity value converts to exactly zero.
    ''' </summary>
    Private Const CSTERR03 As String = "容量に0以上の値を入力して下さい。"
    ''' <summary>
    ''' Item name in the SYS5904 message, raised for an empty food code, an unknown food code, or
    ''' one that has gone from the master.
    ''' </summary>
    Private Const CSTERR04 As String = "食品コード"
    ''' <summary>
    ''' Shown by Fnc_CHK_B入数 when capacity divided by count has more than one decimal place.
    ''' </summary>
    Private Const CSTERR05 As String = "１個あたりで割り切れません。"
    ''' <summary>
    ''' Shown by Fnc_CHK_B発注コード when a non-empty order code does not parse as a Decimal and
    ''' SysValope.StrLenB reports more than 7.
    ''' </summary>
    Private Const CSTERR06 As String = "アルファベットを含む場合は、7桁以内で入力してください。"

    ' タグ情報
    Private Const CstrTagErr_文字コード As String = "エラー"                    ' タグに格納される文字型のエラーコード
    Private Const CintTagErr_数値コード As Integer = -9                         ' タグに格納される数値型のエラーコード
    Private Const CdecTagErr_数量金額 As Decimal = -999999999.99D                ' タグに格納される数量金額型のエラーコード
    Private Const CdtmErr_日付 As Date = #1/1/1900#                             ' 日付型のエラー値

#End Region

#Region "【クラス宣言】"

    '   DataTableの列定義
    Private Class GridDT列名
        ''' <summary>
        ''' Column names of the spec rows returned by the list and single-spec stored procedures.
        ''' The grid click handler and Sub_SET_Body both read the three key values through these
        ''' constants.
        ''' </summary>
        Public Const 容量 As String = "KIKSURYO"
        Public Const 入数 As String = "KIKIRISU"
        Public Const 一個あたり容量 As String = "KIKIKOSURYO"
    End Class

    ''' <summary>
    ''' Names for the in-memory table behind the 個数表示 combo. ColName01 holds the displayed
    ''' "code：name" text, ColName02 the integer code and ColName03 the name. ColName02 and ColName03
    ''' are also the column names read from the FDHOUKOK data table.
    ''' </summary>
    Private Class CmbBox設定
        ' テーブル名
        Public Const TableName As String = "CmbTable"
        ' 列名
        Public Const ColName01 As String = "選択肢"
        Public Const ColName02 As String = "HOUCODE"
        ''' <summary>
        ''' The name column is matched against the header's 個数表示 text in Sub_CLR_Body to preselect
        ''' the combo row.
        ''' </summary>
        Public Const ColName03 As String = "HOUNAME"
    End Class

    Private Class 書式設定
        ' 文字列書式
        Public Const セル連番 As String = "00"
        Public Const 表示日付 As String = "yyyy年MM月"
        Public Const 成分 As String = "0.00"
    End Class

#End Region

#Region "【変数宣言】"

    '   マスター保存域
    Private PobjTopControl As Control
    Private Pstr区分3 As String = String.Empty
    ''' <summary>
    ''' Filled from the parameter table at startup, and left at 0 if that read fails. A supplier
    ''' code equal to it enables the order code and 分類 fields, and lets Sub_SET_Body show their
    ''' stored values.
    ''' </summary>
    Private PintPARKENKYUCD As Integer = 0

    '   表示色
    Private Color_Err_BackColor As Color = Color.Yellow
    Private Color_Err_ForeColor As Color = Color.Red
    Private Color_Def_BackColor As Color = Color.White
    Private Color_Def_ForeColor As Color = Color.Black

    '   フラグ
    Private FLG_起動エラー As Boolean = False
    ''' <summary>
    ''' Set while the Enter-key handler runs. The 入数 Validating handler then skips its own check,
    ''' which would otherwise run a second time when SelectNextControl moves focus away.
    ''' </summary>
    Private FLG_チェック中 As Boolean = False
    ''' <summary>
    ''' Insert when no stored spec matches the entered key, Update when one does, and Guidance after
    ''' a clear or a failed lookup. Sub_SET_Buttom reads it to enable the register and delete
    ''' buttons, and Sub_ACT_登録 reads it to choose a failure message.
    ''' </summary>
    Private Penm処理区分 As ItsAppBase.Program.ExecuteMode
#End Region

#Region "【プロパティ】"

    '   コマンドライン引数
    Public Property コマンドライン引数 As String()

    '   起動パラメータ（食品コード）
    Public Property IN_食品コード As String

#End Region

#Region "【列挙体】"

    '   報告書区分
    Private Enum Enm報告書区分
        個数表示 = 7
    End Enum

    ' 読込区分
    Private Enum Enm読込区分
        カレントコード
        前コード
        次コード
    End Enum

    ''' <summary>
    ''' Argument of Fnc_ControlPracticable. Begin claims the busy state and End releases it.
    ''' </summary>
    Private Enum ProcessMode
        [End] = 0
        Begin = 1
    End Enum
    Private Enum ProcessState
        Off = 0
        [On] = 1
    End Enum
    ''' <summary>
    ''' Shared busy flag for all guarded handlers. While it is On, a second Begin request is
    ''' refused, so one action cannot start inside another through queued clicks or keys.
    ''' </summary>
    Private _ProcessState As ProcessState

#End Region

#Region "【初期処理】"

    '------------------------------------------------------------------------------
    '   プログラム定義の取得                                                    ┃
    '------------------------------------------------------------------------------
    Private Function Fnc_INI_Program() As SysConst.Returns

        ' The parameter row is read with kind 0. PARKENKYUCD is copied only when the read returns
        ' Normal.
        Using lclsDBパラメータ As New ItsEntity.FDPARAF, lclsMST検索 As New ItsCustom.Master()
            If lclsMST検索.GetFDPARAF(CType(0, ItsCustom.Master.パラメータ取得区分), lclsDBパラメータ) = SysConst.Returns.Normal Then
                PintPARKENKYUCD = lclsDBパラメータ.PARKENKYUCD
            End If
        End Using

        '個数表示コンボボックスの設定
        Sub_Set_ComboBox_個数表示()

        ' Every path returns Normal, including a failed parameter read. The startup-error branch
        ' in Form_Load is therefore not taken because of this function. The combo must be filled
        ' here before Sub_CLR_Body runs, because that routine casts the combo DataSource to a
        ' DataSet.
        Return SysConst.Returns.Normal

    End Function

    '------------------------------------------------------------------------------
    '   色設定                                                                  ┃
    '------------------------------------------------------------------------------
    Private Sub Sub_INI_Color()

    End Sub

    '------------------------------------------------------------------------------
    '   ショートカットキーの設定                                                ┃
    '------------------------------------------------------------------------------
    Private Sub Sub_INI_Shortcut()

        ' Only keys registered here reach GcShortcut1_ShortcutKeyDown. A new shortcut needs an
        ' entry here and a Case there.
        GcShortcut1.ShortcutKeys.Add(Keys.F1)
        GcShortcut1.ShortcutKeys.Add(Keys.F2)
        GcShortcut1.ShortcutKeys.Add(Keys.F6)
        GcShortcut1.ShortcutKeys.Add(Keys.F7)
        GcShortcut1.ShortcutKeys.Add(Keys.F9)
        GcShortcut1.ShortcutKeys.Add(Keys.F10)

    End Sub

    '------------------------------------------------------------------------------
    '   一覧の初期設定                                                          ┃
    '------------------------------------------------------------------------------
    Private Sub Sub_INI_Grid()

        ' Takes the grid layout from the SKYS041_MainT0 template. Setting the selection colours
        ' equal to the normal colours keeps the clicked row from looking highlighted.
        ItsControls.ControlSettings.SetIniGrid_Read(New SKYS041_MainT0(), gmrGrid)
        gmrGrid.DefaultCellStyle.SelectionBackColor = gmrGrid.DefaultCellStyle.BackColor
        gmrGrid.DefaultCellStyle.SelectionForeColor = gmrGrid.DefaultCellStyle.ForeColor
        ' The grid stays unbound until a food code has been read.
        gmrGrid.DataSource = Nothing

    End Sub

    '------------------------------------------------------------------------------
    '   Disabled色設定                                                          ┃
    '------------------------------------------------------------------------------
    Private Sub Sub_INI_DisabledColor()

        ' Only editors that are direct children of the two containers are visited. Editors nested
        ' in an inner container keep their own disabled colours.
        Sub_INI_DisabledColor(cntHead)
        Sub_INI_DisabledColor(cntBody)

    End Sub

    Private Sub Sub_INI_DisabledColor(ByVal objGcContainer As GrapeCity.Win.Containers.GcContainer)

        For Each objControl As Control In objGcContainer.Controls
            ' IsAssignableFrom also accepts every subclass of EditBase, so all editor types share
            ' the read-only colours.
            If GetType(GrapeCity.Win.Editors.EditBase).IsAssignableFrom(objControl.GetType()) Then
                Dim objGcEditor As GrapeCity.Win.Editors.EditBase = DirectCast(objControl, GrapeCity.Win.Editors.EditBase)
                Sub_INI_DisabledColor(objGcEditor)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Editors take these colours while disabled, which happens to the header editors once a food
    ''' code has been loaded.
    ''' </summary>
    Private Sub Sub_INI_DisabledColor(ByVal objGcEditor As GrapeCity.Win.Editors.EditBase)

        objGcEditor.DisabledBackColor = SysColor.ReadOnlyBackColor
        objGcEditor.DisabledForeColor = SysColor.ReadOnlyForeColor

    End Sub

#End Region

#Region "【イベント処理】"

#Region "ショートカットキー"

    '------------------------------------------------------------------------------
    '   ショートカットキー押下時                                                ┃
    '------------------------------------------------------------------------------
    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown

        ' Keys are mapped only while this form is the active form. Shortcuts do nothing while a
        ' message box or another window is in front.
        If Me Is System.Windows.Forms.Form.ActiveForm Then

            Select Case e.KeyCode
                Case Keys.F1
                    ' Each function key is routed through PerformClick. The key therefore passes
                    ' through the same busy-state guard as a mouse click on the button.
                    gcb次表示.PerformClick()
                Case Keys.F2
                    gcb前表示.PerformClick()
                Case Keys.F6
                    gcb登録_S1.PerformClick()
                Case Keys.F7
                    gcb削除.PerformClick()
                Case Keys.F9
                    gcb取消.PerformClick()
                Case Keys.F10
                    ' The flag is raised before the click so that ProcessKeyPreview does not call
                    ' Sub_ACT_終了 a second time for this same F10 press.
                    isF10_Processed = True
                    gcb終了.PerformClick()
            End Select

            ' Marking the key handled stops the mapped function keys from being processed further
            ' once their button action has run.
            e.Handled = True

        End If

    End Sub

#End Region

#Region "ProcessKeyPreview:F10処理防止対策"

    '---------------------------------------------------------------------
    '   Subject         ：   F10処理防止対策用
    '---------------------------------------------------------------------

    Private isF10_Processed As Boolean = False


    ''' <summary>
    ''' Intercepts F10 arriving as a message with code &amp;H104 and closes the form through
    ''' Sub_ACT_終了. This happens only when the shortcut path has not already handled that press.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean

        ' WParam carries the key code of the previewed key message, so this compares it with the
        ' F10 key value.
        If (m.WParam = New IntPtr(Keys.F10)) Then

            If Not isF10_Processed Then

                If (m.Msg = &H104) Then

                    Sub_ACT_終了()
                End If
            End If
        End If

        ' The flag is cleared after every previewed message. It therefore suppresses at most the
        ' first F10 message that follows a shortcut-driven close.
        isF10_Processed = False

        Return MyBase.ProcessKeyPreview(m)

    End Function

#End Region

#Region "フォーム"

    '   起動時処理                                                              ┃
    '------------------------------------------------------------------------------
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Startup order matters. Fnc_INI_Program fills the combo before Sub_CLR_Body reads it. The
        ' grid is initialised before it is cleared. The controls are cleared before any startup
        ' food code is loaded.
        Try

            'プログラム定義の取得
            If Me.Fnc_INI_Program() <> SysConst.Returns.Normal Then
                ' FLG_起動エラー lets Form_FormClosing close without asking the user to confirm.
                FLG_起動エラー = True
                Me.Close()
            End If

            'フォームの初期設定
            ItsControls.ControlSettings.SetIniForm(Me, GcStylePlus1)

            'ショートカットキーの設定
            Sub_INI_Shortcut()

            'タイトル設定
            Me.Text = CstrTitleText

            '一覧の初期設定
            Sub_INI_Grid()

            '色設定
            Sub_INI_Color()

            'Disabled色設定
            Sub_INI_DisabledColor()

            'クリア
            Sub_CLR_Head(True)
            Sub_CLR_Grid()
            ' Passing True also resets capacity, count and per-unit capacity. Nothing has been
            ' entered yet at this point.
            Sub_CLR_Body(True)

            '使用不可項目の設定
            cntHead.Enabled = True
            ' Body and grid stay disabled until a food code has been read successfully, so only
            ' the header accepts input.
            cntBody.Enabled = False
            gmrGrid.Enabled = False

            '表示
            Me.Show()
            Me.Focus()

            ' Remembered as the control that Sub_ACT_取消 returns focus to after a cancel.
            Me.PobjTopControl = Me.gctH食品コード

            ' In VB, comparing a Nothing string with String.Empty using = is True. A caller that
            ' never sets IN_食品コード therefore takes the manual-entry branch.
            If Me.IN_食品コード <> String.Empty Then

                '開始パラメータ設定値
                Me.gctH食品コード.Text = Me.IN_食品コード

                ' Runs the same read as pressing Enter in the food-code field. Any result other
                ' than Normal closes the form without a confirmation prompt.
                If Me.Fnc_PressEnter_H食品コード() <> SysConst.Returns.Normal Then
                    FLG_起動エラー = True
                    Me.Close()
                Else
                    '規格情報一覧をGridViewにセット
                    '------------------------------------------------------------------------------
                    '起動時に規格情報がセットされる為、規格情報がある場合はGridViewを使用可にする。
                    '規格情報がない場合は発注のみのため使用不可。
                    If Me.gmrGrid.RowCount > 0 Then
                        ' The grid is enabled only when the spec list returned rows. A food with
                        ' no specs keeps the grid disabled.
                        Me.gmrGrid.Enabled = True
                    End If

                    ' After a successful read, body input starts at capacity and the header is
                    ' locked. The same three steps appear in Fnc_PressEnter_H食品コード and Sub_ACT_前後.
                    Me.cntBody.Enabled = True
                    Me.gcnB容量.Focus()
                    Me.cntHead.Enabled = False

                End If

            Else

                PobjTopControl.Focus()

            End If

            ItsControls.ControlSettings.SelectText(Me)

        Catch ex As Exception
            ' Exceptions during startup are shown to the user, and the form stays open in whatever
            ' state it reached.
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    '   focusつけない             
    '------------------------------------------------------------------------------
    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' The form raises KeyDown for keys typed into child controls only while KeyPreview is
            ' True. Fnc_ControlPracticable sets it True only during an action, so keys pressed
            ' while an action runs are marked handled here.
            e.Handled = True

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

    '   終了時処理                                                              ┃
    '------------------------------------------------------------------------------
    Private Sub Form_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try

            ' Skipped when another handler has already cancelled the close.
            If Not e.Cancel Then

                ' A startup failure closes at once. Otherwise the user must confirm with the 終了
                ' ask message, and any answer other than OK cancels the close.
                If FLG_起動エラー = True Then

                    Sub_Dispose()

                ElseIf ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.終了, ItsAppBase.Common.ProgramName) = DialogResult.OK Then

                    Sub_Dispose()

                Else

                    e.Cancel = True

                End If

            End If

        Catch ex As Exception
        End Try

    End Sub

    '   サイズ変更時処理                                                        ┃
    '------------------------------------------------------------------------------
    Private Sub Form_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub

    '   スタイルプラス                                                        ┃
    '------------------------------------------------------------------------------
    Private Sub GcStylePlus1_StyleChanged(ByVal sender As System.Object, ByVal e As GrapeCity.Win.Components.StyleChangedEventArgs) Handles GcStylePlus1.StyleChanged

        ' Returning early for buttons means the style change does no further work for them.
        Try

            ' ボタンはフォーカスを保つ
            If TypeOf e.Control Is GrapeCity.Win.Buttons.GcButton Then Return

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

#End Region

#Region "共通処理"

#Region "ボタンイベント(入力単位)"

    '------------------------------------------------------------------------------
    '   次表示ボタン                                                            ┃
    '------------------------------------------------------------------------------
    Private Sub gcb次表示_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gcb次表示.Click
        ' All guarded button handlers share one shape. If Begin reports that the form is already
        ' busy, the handler exits without calling End. Otherwise the inner Finally releases the
        ' busy state even when the action throws, and the outer Catch displays the exception.
        Try

            '処理済み確認 ＆ 開始モードに設定
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try

                ' Loads the food code after the one now in the header. The stored procedure
                ' chooses that code from @i読込区分.
                Sub_ACT_前後(Enm読込区分.次コード)

            Finally

                Me.Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    '------------------------------------------------------------------------------
    '   前表示ボタン                                                            ┃
    '------------------------------------------------------------------------------
    Private Sub gcb前表示_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gcb前表示.Click

        Try

            '処理済み確認 ＆ 開始モードに設定
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try

                ' Loads the food code before the one now in the header.
                Sub_ACT_前後(Enm読込区分.前コード)

            Finally

                Me.Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    '------------------------------------------------------------------------------
    '   登録ボタン                                                              ┃
    '------------------------------------------------------------------------------
    Private Sub gcb登録_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gcb登録_S1.Click

        Try

            '処理済み確認 ＆ 開始モードに設定
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try

                ' Validates every field, asks the user to confirm, writes the spec and reloads the
                ' list.
                Sub_ACT_登録()

            Finally

                '終了モードに設定
                Me.Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

    '------------------------------------------------------------------------------
    '   削除ボタン                                                              ┃
    '------------------------------------------------------------------------------
    Private Sub gcb削除_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gcb削除.Click

        Try

            '処理済み確認 ＆ 開始モードに設定
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try

                ' Asks the user to confirm, then deletes the spec identified by the current body
                ' key fields.
                Sub_ACT_削除()

            Finally

                Me.Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    '------------------------------------------------------------------------------
    '   取消ボタン                                                              ┃
    '------------------------------------------------------------------------------
    Private Sub gcb取消_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gcb取消.Click

        Try

            '処理済み確認 ＆ 開始モードに設定
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try

                ' Asks the user to confirm, then returns the form to the header-entry state.
                Sub_ACT_取消()

            Finally

                '終了モードに設定
                Me.Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

    '------------------------------------------------------------------------------
    '   終了ボタン                                                              ┃
    '------------------------------------------------------------------------------
    Private Sub gcb終了_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gcb終了.Click

        ' The exit button is not guarded by Fnc_ControlPracticable. Confirmation happens in
        ' Form_FormClosing instead.
        Try

            Sub_ACT_終了()

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

#End Region

#Region "Enter時"

    '   ボタン表示                                                              ┃
    '                                                                           ┃
    '------------------------------------------------------------------------------
    Private Sub Panel_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cntHead.Enter, cntBody.Enter

        Try

            ' Button states are recalculated each time focus enters either container.
            ' Sub_SET_Buttom uses which container holds ActiveControl.
            Sub_SET_Buttom()

            If sender Is cntHead Or sender Is cntBody Then

                Try

                    If Me.ActiveControl IsNot Nothing _
                        AndAlso GetType(GrapeCity.Win.Editors.EditBase).IsAssignableFrom(Me.ActiveControl.GetType()) _
                        AndAlso Me.ActiveControl.ImeMode <> ImeMode.Disable Then

                        ' The IME sentence mode is set only on editors whose ImeMode is not
                        ' Disable. Any exception from the IME call is ignored, so a focus change
                        ' never shows an error.
                        GcIme1.SetImeSentenceMode(Me.ActiveControl, CType(2, GrapeCity.Win.Editors.ImeSentenceMode))

                    End If

                Catch ex As Exception

                End Try
            End If

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region

#End Region

#Region "Key押下時"

#Region "ヘッダー部(入力単位)"

    '食品コード                                                              ┃
    '------------------------------------------------------------------------------
    Private Sub Head_Controls_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) _
        Handles gctH食品コード.DoubleClick

        Try

            ' Double-clicking the food code opens the search list. The action is guarded so it
            ' cannot start while another action is running.
            If sender Is gctH食品コード Then

                '処理済み確認 ＆ 開始モードに設定
                If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                    Exit Sub
                End If

                Try

                    ' Does nothing once the header is disabled. Control.Enabled reports False when
                    ' a parent container is disabled.
                    Sub_ACT_一覧表()

                Finally

                    '終了モードに設定
                    Me.Fnc_ControlPracticable(ProcessMode.End)

                End Try

            End If

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Head_Controls_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
        Handles gctH食品コード.KeyDown

        Try

            ' Only a plain Enter is handled. Enter with Alt, Ctrl or Shift, and every other key,
            ' passes on without being marked handled.
            If e.KeyCode <> Keys.Enter Or e.Alt Or e.Control Or e.Shift Then Exit Sub
            e.Handled = True

            '処理済み確認 ＆ 開始モードに設定
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try

                If sender Is gctH食品コード Then

                    ' The result is ignored here. Fnc_PressEnter_H食品コード already shows its own
                    ' message and sets focus on failure.
                    Fnc_PressEnter_H食品コード()

                End If

            Finally

                '終了モードに設定
                Me.Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

#End Region

#Region "ボディ部(入力単位)"

    Private Sub Body_Controls_Enter(ByVal sender As Object, ByVal e As EventArgs) _
        Handles gctB規格名称.Enter, gctB発注コード.Enter, gcnB容量.Enter

        ' Entering capacity disables register and delete. They come back only when Fnc_DB_Read規格情報
        ' runs again after the count or a grid row sets a new key.
        If sender Is gcnB容量 Then

            gcb登録_S1.Enabled = False
            gcb削除.Enabled = False

        End If

        ' IMEモードを「常にON」に設定
        Try
            If Me.ActiveControl IsNot Nothing _
                AndAlso GetType(GrapeCity.Win.Editors.EditBase).IsAssignableFrom(Me.ActiveControl.GetType()) _
                AndAlso Me.ActiveControl.ImeMode <> ImeMode.Disable Then

                ' Same IME handling as Panel_Enter, applied to individual body fields.
                GcIme1.SetImeSentenceMode(Me.ActiveControl, CType(2, GrapeCity.Win.Editors.ImeSentenceMode))

            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Body_Controls_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
                                    Handles gctB発注コード.KeyDown,
                                            gctB規格名称.KeyDown,
                                            gcnB容量.KeyDown,
                                            gcnB入数.KeyDown, gcfB発注主規格.KeyDown, gcfB終売区分.KeyDown

        Try

            ' Only a plain Enter triggers field checks. Other keys reach the controls unchanged.
            If e.KeyCode <> Keys.Enter Or e.Alt Or e.Control Or e.Shift Then Exit Sub
            e.Handled = True

            '処理済み確認 ＆ 開始モードに設定
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try

                ' Raised before any check so the 入数 Validating event, fired by the focus moves
                ' below, does not repeat the check.
                FLG_チェック中 = True

                If sender Is gcnB容量 Then

                    ' A failed capacity check has already shown its message and refocused
                    ' capacity, so focus advances only on success.
                    If Me.Fnc_CHK_B容量() = SysConst.Returns.Normal Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                    End If

                ElseIf sender Is gcnB入数 Then

                    ' True, False refocuses capacity on a divisibility error and then repeats the
                    ' spec lookup for the new per-unit capacity.
                    If Me.Fnc_CHK_B入数(True, False) = SysConst.Returns.Normal Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                    End If

                ElseIf sender Is gctB規格名称 Then

                    If Me.Fnc_CHK_B規格名称() = SysConst.Returns.Normal Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                    End If

                ElseIf sender Is gcfB発注主規格 Then

                    ' Enter on the main-spec checkbox refreshes its caption and then jumps
                    ' straight to the discontinued checkbox.
                    If Me.Fnc_CHK_B発注主規格() = SysConst.Returns.Normal Then
                        Me.gcfB終売区分.Focus()
                    End If

                ElseIf sender Is gctB発注コード Then

                    ' On success, focus is set to the order code field itself rather than advanced
                    ' to the next control.
                    If Me.Fnc_CHK_B発注コード() = SysConst.Returns.Normal Then
                        Me.gctB発注コード.Focus()

                    End If

                ElseIf sender Is gcfB終売区分 Then

                    ' Enter on the last field registers directly, but only when a lookup has
                    ' enabled the register button. It runs inside the busy state this handler
                    ' already holds, so Sub_ACT_登録 is called without a guard of its own.
                    If Me.gcb登録_S1.Enabled Then
                        Sub_ACT_登録()
                    End If

                End If

            Finally

                '終了モードに設定
                Me.Fnc_ControlPracticable(ProcessMode.End)
                ' The check flag is cleared after End. A Validating event raised during End's
                ' DoEvents still sees the flag and skips.
                ItsControls.ControlSettings.SelectText(Me)
                FLG_チェック中 = False

            End Try

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

    '------------------------------------------------------------------------------
    '   <<入数>>                                                                ┃
    '------------------------------------------------------------------------------
    Private Sub Body_Controls_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles gcnB入数.Validating

        '負荷軽減：ボタンへの移動時は不要
        If TypeOf Me.ActiveControl Is GrapeCity.Win.Buttons.GcButton Then Exit Sub

        '負荷軽減：Enter押下での移動時は不要
        If FLG_チェック中 Then Exit Sub

        ' Runs only when focus leaves 入数 by a means other than Enter or moving to a button. It
        ' recalculates per-unit capacity and repeats the lookup without moving focus. The event is
        ' never cancelled, so leaving the field is not blocked.
        Try
            If sender Is gcnB入数 Then
                Fnc_CHK_B入数(False, False)
            End If

            ItsControls.ControlSettings.SelectText(Me)
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

    '------------------------------------------------------------------------------
    '   <<発注主規格>>                                                          ┃
    '------------------------------------------------------------------------------
    Private Sub Body_Controls__Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles gcfB発注主規格.Click

        '処理済み確認 ＆ 開始モードに設定
        If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
            ' Clicking the checkbox only refreshes its caption, but the click still goes through
            ' the busy-state guard.
            Exit Sub
        End If

        Try

            If sender Is gcfB発注主規格 Then
                Fnc_CHK_B発注主規格()
            End If

        Finally

            '終了モードに設定
            Me.Fnc_ControlPracticable(ProcessMode.End)

        End Try

    End Sub


#End Region

#End Region

#End Region

#Region "【Gridイベント】"

    Private Sub gmrGrid_CellClick(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellEventArgs) Handles gmrGrid.CellClick

        ' The grid's current row index is applied straight to the bound DataTable's Rows. This
        ' relies on the grid showing rows in table order.
        Dim Pintローインデックス As Integer = gmrGrid.CurrentRow.Index
        Dim dttDT As DataTable = CType(Me.gmrGrid.DataSource, DataTable)
        Dim ltmpDR As DataRow = dttDT.Rows.Item(Pintローインデックス)

        ' The body is fully cleared first because Sub_SET_Body only sets the two checkboxes when
        ' their flags are 1. Fields left from a previous spec would otherwise remain.
        Sub_CLR_Body(True)

        ' Only the three key values are taken from the list row. The remaining spec fields come
        ' from the single-spec read below.
        gcnB容量.Value = SysValope.ObjToDec(ltmpDR.Item(GridDT列名.容量))
        gcnB入数.Value = SysValope.ObjToInt(ltmpDR.Item(GridDT列名.入数))
        gcrB一個あたり容量.Value = SysValope.ObjToDec(ltmpDR.Item(GridDT列名.一個あたり容量))

        '規格一覧が変わったので、再検索
        Fnc_DB_Read規格情報()

        ' Focus goes to count, so changing it recalculates the per-unit capacity and key for this
        ' row.
        gcnB入数.Focus()


    End Sub

#End Region

#Region "【プログラム固有関数】"

#Region "関数"

    '------------------------------------------------------------------------------
    '   終了処理________________________________________________________________│'
    '------------------------------------------------------------------------------
    Private Sub Sub_Dispose()

    End Sub


    '------------------------------------------------------------------------------
    '  処理モード設定
    '------------------------------------------------------------------------------
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        ' Begin returns On when the form is already busy, and the caller must then leave without
        ' calling End. Otherwise Begin sets the flag, turns on KeyPreview so Form_KeyDown swallows
        ' keys, shows the wait cursor and returns Off.
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then
                '二重起動はしない
                Return ProcessState.On
            End If
            _ProcessState = ProcessState.On
            Me.KeyPreview = True
            Me.Cursor = Cursors.WaitCursor
            ' Refresh repaints at once, so the wait cursor and current state show before a long
            ' database call blocks the UI thread.
            Me.Refresh()

        ElseIf enmMode = ProcessMode.End Then
            Me.Cursor = Cursors.Default
            ' DoEvents runs while KeyPreview is still True and the flag is still On. Keys and
            ' clicks queued during the work are dispatched now, and are swallowed or refused
            ' instead of starting a new action.
            Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If
        ' End also returns Off, and callers ignore the result of End.
        Return ProcessState.Off
    End Function

#Region "【ヘッダー】"

    '------------------------------------------------------------------------------
    '   食品コード                                                              ┃
    '------------------------------------------------------------------------------
    Private Function Fnc_PressEnter_H食品コード() As SysConst.Returns
        Try


            ' Tag holds the last code loaded successfully. If the trimmed text equals it,
            ' case-insensitively under Option Compare Text, the function leaves without reloading.
            ' For example, after "A001" loads, pressing Enter on "a001 " does nothing.
            Dim strコード As String = SysValope.ObjToStr(gctH食品コード.Text.TrimEnd)
            Dim strTag As String = SysValope.ObjToStr(gctH食品コード.Tag)

            If strコード = strTag Then Exit Function

            ' Tag is set to the error marker before reading. A failed read then leaves a Tag that
            ' matches no real code, so the next Enter always retries.
            gctH食品コード.Tag = CstrTagErr_文字コード
            ' False keeps the typed code in the header while the rest of the header, the grid and
            ' the body are cleared.
            Sub_CLR_Head(False)
            Sub_CLR_Grid()

            If strコード = String.Empty Then

                gctH食品コード.Focus()

                SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS5904
                SysMsg.MessageItem1 = CSTERR04
                SysMsg.MessageItem2 = CstrPGNAME
                SysMsg.MessageDsp()

                Return SysConst.Returns.Err

            Else

                ' Information from the read means the code was not found. Any other non-Normal
                ' result is treated as a read error.
                Select Case Me.Fnc_DB_Read食品情報(Enm読込区分.カレントコード, strコード)

                    ' Sub_CLR_Body runs again here, after Sub_SET_Head has set the header's 個数表示
                    ' text, so the combo preselection matches the loaded food.
                    Case SysConst.Returns.Normal
                        '表示
                        Sub_CLR_Body(True)

                        '規格情報一覧をGridViewにセット
                        '------------------------------------------------------------------------------
                        '起動時に規格情報がセットされる為、規格情報がある場合はGridViewを使用可にする。
                        '規格情報がない場合は発注のみのため使用不可。
                        If Me.gmrGrid.RowCount > 0 Then
                            Me.gmrGrid.Enabled = True
                        End If

                        Me.cntBody.Enabled = True
                        Me.gcnB容量.Focus()
                        Me.cntHead.Enabled = False

                    Case SysConst.Returns.Information
                        gctH食品コード.Focus()

                        SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS5904
                        SysMsg.MessageItem1 = CSTERR04
                        SysMsg.MessageItem2 = CstrPGNAME
                        SysMsg.MessageDsp()
                        Return SysConst.Returns.Err

                    ' A database failure shows the read-error message, and focus is not moved.
                    Case Else

                        SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS2013
                        SysMsg.MessageItem1 = "読込"
                        SysMsg.MessageDsp()
                        Return SysConst.Returns.Err

                End Select

                ' Recording the code in Tag makes a repeated Enter on the same code a no-op until
                ' something resets Tag.
                gctH食品コード.Tag = strコード

            End If

        Finally

            ItsControls.ControlSettings.SelectText(Me)

        End Try

        ' Reached only after a successful read. Failure paths return Err from inside the Try,
        ' after the Finally's SelectText has run.
        Fnc_PressEnter_H食品コード = SysConst.Returns.Normal

    End Function

    '------------------------------------------------------------------------------
    '   前後移動処理                                                            ┃
    '------------------------------------------------------------------------------
    Private Sub Sub_ACT_前後(ByVal int読込区分 As Enm読込区分)

        ' The current header text is the anchor code. The stored procedure returns the
        ' neighbouring food, and Sub_SET_Head then replaces the header text with that food's code.
        Dim strコード As String = SysValope.ObjToStr(gctH食品コード.Text.TrimEnd)
        Dim Pint読込区分 As Enm読込区分 = int読込区分
        Dim intRet As SysConst.Returns

        ' The header is cleared with False, keeping the anchor code that was already read into
        ' strコード.
        Sub_CLR_Head(False)
        Sub_CLR_Grid()
        Sub_CLR_Body(True)

        intRet = Me.Fnc_DB_Read食品情報(Pint読込区分, strコード)

        Select Case intRet

            Case SysConst.Returns.Normal

                '規格情報一覧をGridViewにセット
                '------------------------------------------------------------------------------
                '起動時に規格情報がセットされる為、規格情報がある場合はGridViewを使用可にする。
                '規格情報がない場合は発注のみのため使用不可。
                If Me.gmrGrid.RowCount > 0 Then
                    Me.gmrGrid.Enabled = True
                End If

                Me.cntBody.Enabled = True
                Me.gcnB容量.Focus()
                Me.cntHead.Enabled = False

            ' Information means there is no neighbour in that direction, or the code is not found.
            ' Each case gets its own message ID.
            Case SysConst.Returns.Information

                Select Case Pint読込区分

                    Case Enm読込区分.前コード
                        SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS5902

                    Case Enm読込区分.次コード
                        SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS5903

                    Case Else
                        SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS5904

                End Select

                SysMsg.MessageItem1 = "食品情報"
                SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                SysMsg.MessageDsp()

                ' The clears above never change cntBody.Enabled. Focus therefore goes back to
                ' capacity if the body was already open, and otherwise to the food code.
                If Me.cntBody.Enabled Then
                    Me.gcnB容量.Focus()
                Else
                    Me.gctH食品コード.Focus()
                End If

            ' Covers database failures of the neighbour read. The read-error message is shown, and
            ' the header, grid and body stay cleared.
            Case Else

                SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS2013
                SysMsg.MessageItem1 = "読込"
                SysMsg.MessageDsp()

        End Select

        ItsControls.ControlSettings.SelectText(Me)

    End Sub

#End Region

#Region "【ボタン】"

    '------------------------------------------------------------------------------
    '   一覧表ボタン押下処理                                                    ┃
    '------------------------------------------------------------------------------
    Private Sub Sub_ACT_一覧表()
        ' Starts as Err, so the list branch runs only when the search explicitly returns Normal.
        Dim Int一覧表 As SysConst.Returns_Search = SysConst.Returns_Search.Err

        ' False once the header container is disabled, because Enabled reflects the parent's
        ' state. The search is then available only before a food is loaded.
        If Me.gctH食品コード.Enabled Then

            Using lcls食品マスタ As New ItsEntity.FDFODMST()
                Using lclsSearch As New ItsSearch.Search()
                    ' The trimmed header text is passed as the search start, and the chosen food
                    ' comes back in lcls食品マスタ.
                    Int一覧表 = lclsSearch.search食品一覧(Me.gctH食品コード.Text.TrimEnd, lcls食品マスタ)
                End Using

                If Int一覧表 = SysConst.Returns_Search.Normal Then

                    ' The selected key is written into the field and loaded as if Enter were
                    ' pressed. The focus call below then follows whatever focus that load set.
                    Me.gctH食品コード.Text = lcls食品マスタ.FODKEY
                    '------------------------------------------------------------------------------
                    Me.Fnc_PressEnter_H食品コード()
                    '------------------------------------------------------------------------------

                    Me.gctH食品コード.Focus()

                Else
                    Me.gctH食品コード.Focus()

                End If
            End Using
        End If

        ItsControls.ControlSettings.SelectText(Me)

    End Sub

    '------------------------------------------------------------------------------
    '   登録ボタン押下処理                                                       ┃
    '------------------------------------------------------------------------------
    Private Sub Sub_ACT_登録()

        Try

            ' Fnc_CHK_Total stops at the first failing field, and that check has already moved
            ' focus and shown its message.
            If Me.Fnc_CHK_Total() <> SysConst.Returns.Normal Then

                '項目にエラーがあればそっちを先にフォーカス
                Exit Sub

            End If

            ' Confirmation is asked only after every field check passes. Cancelling sends focus to
            ' the spec name.
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS3902
            SysMsg.MessageItem1 = "食品規格情報を登録"
            SysMsg.MessageItem2 = CstrPGNAME

            If SysMsg.MessageDsp() <> System.Windows.Forms.DialogResult.OK Then

                Me.gctB規格名称.Focus()

                Exit Sub
            End If


            ' Insert and All share one failure message and Update has its own. In any other mode,
            ' a failed write exits silently.
            Select Case Me.Fnc_DB_Set規格情報()

                Case SysConst.Returns.Normal

                Case Else
                    If Me.Penm処理区分 = ItsAppBase.Program.ExecuteMode.Insert Or Me.Penm処理区分 = ItsAppBase.Program.ExecuteMode.All Then

                        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS2008
                        SysMsg.MessageDsp()
                        Exit Sub

                    ElseIf Me.Penm処理区分 = ItsAppBase.Program.ExecuteMode.Update Then

                        ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS2009
                        SysMsg.MessageDsp()
                        Exit Sub

                    End If
                    Exit Sub
            End Select

            ' After a successful write, the grid and body are cleared and the same food is read
            ' again. The list then shows the saved spec, and the header stays locked.
            Sub_CLR_Grid()
            Sub_CLR_Body(True)
            Me.Fnc_DB_Read食品情報(Enm読込区分.カレントコード, SysValope.ObjToStr(Me.gctH食品コード.Text.TrimEnd))
            Me.gcnB容量.Focus()

        Finally
            ItsControls.ControlSettings.SelectText(Me)
        End Try

    End Sub

    '------------------------------------------------------------------------------
    '   削除ボタン押下処理                                                      ┃
    '------------------------------------------------------------------------------
    Private Sub Sub_ACT_削除()

        Try

            ' Cancelling the delete also clears the key fields, so the user re-enters capacity and
            ' count before acting again.
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS2908
            SysMsg.MessageItem1 = "食品規格情報"
            SysMsg.MessageItem2 = CstrPGNAME

            If SysMsg.MessageDsp() <> System.Windows.Forms.DialogResult.OK Then
                Sub_CLR_Body(True)
                Me.gcnB容量.Focus()
                Exit Sub
            End If

            ' The delete is keyed by food code, capacity, count and per-unit capacity. A failure
            ' returns without a message and leaves the body as it was.
            If Me.Fnc_DB_Delete規格情報() <> SysConst.Returns.Normal Then
                Exit Sub
            End If

            ' After a delete, the food is reloaded the same way as after registering.
            Sub_CLR_Grid()
            Sub_CLR_Body(True)
            Me.Fnc_DB_Read食品情報(Enm読込区分.カレントコード, SysValope.ObjToStr(Me.gctH食品コード.Text.TrimEnd))
            Me.gcnB容量.Focus()

        Finally
            ItsControls.ControlSettings.SelectText(Me)
        End Try

    End Sub

    '------------------------------------------------------------------------------
    '   取消ボタン押下処理                                                      ┃
    '------------------------------------------------------------------------------
    Private Sub Sub_ACT_取消()
        Dim intret As SysConst.Returns

        Try


            '取消確認
            If ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.取消, ItsAppBase.Common.ProgramName) = DialogResult.OK Then

                If intret <> SysConst.Returns.Normal Then
                    Exit Sub
                End If


                ' An OK cancel keeps the food code text, clears everything else and reopens the
                ' header. Body and grid are locked again, and focus returns to the remembered top
                ' control.
                Sub_CLR_Head(False)
                Sub_CLR_Grid()
                Sub_CLR_Body(True)
                Me.cntHead.Enabled = True
                Me.PobjTopControl.Focus()

                Me.gmrGrid.Enabled = False
                Me.cntBody.Enabled = False
            Else
                ' Declining the cancel leaves all input in place and puts focus back on capacity.
                Me.gcnB容量.Focus()
            End If

        Finally
            ItsControls.ControlSettings.SelectText(Me)
        End Try

    End Sub

    '------------------------------------------------------------------------------
    '   終了ボタン押下処理                                                      ┃
    '------------------------------------------------------------------------------
    Private Sub Sub_ACT_終了()

        ' Close runs Form_FormClosing, which asks for confirmation unless startup failed.
        Me.Close()

    End Sub

#End Region

#Region "【入力チェック】"

    '------------------------------------------------------------------------------
    ' TOTALチェック      ______________________________________________________
    '------------------------------------------------------------------------------
    Private Function Fnc_CHK_Total() As SysConst.Returns

        ' Runs the field checks in screen order: food code, capacity, count, name and order code.
        ' The first failure returns Err, so only one message appears. Count is checked with
        ' binTotal True, which skips the re-lookup, so the Insert or Update mode from the last
        ' lookup is used for the write.
        If Me.Fnc_CHK_H食品コード() <> SysConst.Returns.Normal Then

            Return SysConst.Returns.Err

        ElseIf Me.Fnc_CHK_B容量() <> SysConst.Returns.Normal Then

            Return SysConst.Returns.Err

        ElseIf Me.Fnc_CHK_B入数(True, True) <> SysConst.Returns.Normal Then

            Return SysConst.Returns.Err

        ElseIf Me.Fnc_CHK_B規格名称() <> SysConst.Returns.Normal Then

            Return SysConst.Returns.Err

        ElseIf Me.Fnc_CHK_B発注コード() <> SysConst.Returns.Normal Then

            Return SysConst.Returns.Err

        Else
            Return SysConst.Returns.Normal

        End If

    End Function

    '------------------------------------------------------------------------------
    ' ヘッダーチェック      __________________________________________________
    '------------------------------------------------------------------------------

    '   食品コード                                                              ┃
    '------------------------------------------------------------------------------
    Private Function Fnc_CHK_H食品コード() As SysConst.Returns
        ' Confirms that the food code still exists in the food master at save time. The header is
        ' locked by then, so focus goes to capacity on failure.
        Dim strコード As String = SysValope.ObjToStr(gctH食品コード.Text.TrimEnd)

        Using lclsDB食品 As New ItsEntity.FDFODMST, lclsMST検索 As New ItsCustom.Master()

            If lclsMST検索.GetFDFODMST(strコード, lclsDB食品) <> SysConst.Returns.Normal Then
                Me.gcnB容量.Focus()

                SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS5904
                SysMsg.MessageItem1 = CSTERR04
                SysMsg.MessageItem2 = CstrPGNAME
                SysMsg.MessageDsp()
                Return SysConst.Returns.Err

            End If
        End Using

        Return SysConst.Returns.Normal

    End Function

#End Region

#Region "【ボディチェック】"

    '------------------------------------------------------------------------------
    '   容量                                                                    ┃
    '------------------------------------------------------------------------------
    Private Function Fnc_CHK_B容量() As SysConst.Returns

        '容量が0の場合はエラー
        '------------------------------------------------------------------------------
        If SysValope.ObjToDec(Me.gcnB容量.Value) = 0 Then
            ' Zero capacity is refused because Fnc_CHK_B入数 only divides when capacity is non-zero,
            ' and a zero capacity yields no per-unit value.
            Me.gcnB容量.Focus()

            SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS1006
            SysMsg.MessageItem1 = CSTERR03
            SysMsg.MessageItem2 = CstrPGNAME
            SysMsg.MessageDsp()
            Return SysConst.Returns.Err

        End If

        Return SysConst.Returns.Normal

    End Function

    '------------------------------------------------------------------------------
    '   入数                                                                    ┃
    '------------------------------------------------------------------------------
    Private Function Fnc_CHK_B入数(ByVal binFocus As Boolean, ByVal binTotal As Boolean) As SysConst.Returns
        ' Derives per-unit capacity as capacity divided by count and accepts it only with at most
        ' one decimal place. For example, 500 / 4 = 125 is accepted and written to the per-unit
        ' field. 500 / 3 = 166.66… times 10 is not a whole number, so it is refused. 1.5 / 2 =
        ' 0.75 times 10 = 7.5 is also refused.
        Dim Pint入数 As Integer = 0
        Dim Pdec容量 As Decimal = SysValope.ObjToDec(gcnB容量.Value)
        Dim Pdec個数 As Decimal = 0
        Dim Pbol一個あたり割り切り As Boolean = False


        '入数が指定されない場合は1を強制的に代入する(旧システムから移行）
        '------------------------------------------------------------------------------
        If SysValope.ObjToInt(gcnB入数.Value) = 0 Then
            ' A count of zero is replaced by 1 in the field, so later divisions never use zero.
            ' With capacity 250 and count 0, the count becomes 1 and the per-unit value 250.
            gcnB入数.Value = 1
        End If

        Pint入数 = SysValope.ObjToInt(gcnB入数.Value)

        ' Zero capacity skips the division, and the per-unit field keeps whatever it held.
        If Pdec容量 <> 0 Then
            '一個あたり容量の算出
            Pdec個数 = (Pdec容量 / Pint入数)

            ' Multiplying by 10 and comparing with the truncated product tests for a second
            ' decimal place. 12.3 × 10 = 123 passes, 12.34 × 10 = 123.4 fails.
            If (Pdec個数 * 10) <> Math.Truncate(Pdec個数 * 10) Then

                SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS1006
                SysMsg.MessageItem1 = CSTERR05
                SysMsg.MessageItem2 = CstrPGNAME
                SysMsg.MessageDsp()

                ' On failure the per-unit field is not updated, but the re-lookup below still runs
                ' using the previous per-unit value.
                Pbol一個あたり割り切り = True
            Else
                gcrB一個あたり容量.Value = Pdec個数
            End If
        End If


        ' Outside the total check, non-key body fields are cleared and the mode reset to Guidance.
        ' The spec is then looked up again, because a new per-unit capacity can match a different
        ' stored spec or none.
        If (binTotal = False) Then
            Sub_CLR_Body(False)
            '一個あたり容量が変わったので、再検索
            Fnc_DB_Read規格情報()
        End If

        ' binFocus decides whether focus is forced back to capacity. The Validating path passes
        ' False so it does not take focus back from the control the user moved to.
        If Pbol一個あたり割り切り = True Then
            If binFocus = True Then
                Me.gcnB容量.Focus()
            End If

            Return SysConst.Returns.Err
        End If

        Return SysConst.Returns.Normal

    End Function

    '------------------------------------------------------------------------------
    '   規格名称                                                                ┃
    '------------------------------------------------------------------------------
    Private Function Fnc_CHK_B規格名称() As SysConst.Returns


        ' TrimEnd means a name made only of spaces counts as empty.
        If SysValope.ObjToStr(Me.gctB規格名称.Text.TrimEnd) = String.Empty Then

            Me.gctB規格名称.Focus()

            SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS1006
            SysMsg.MessageItem1 = CSTERR01 + SysConst.Chars.CrLf + CSTERR02
            SysMsg.MessageItem2 = CstrPGNAME
            SysMsg.MessageDsp()

            Return SysConst.Returns.Err

        End If

        Return SysConst.Returns.Normal

    End Function

    '------------------------------------------------------------------------------
    '   発注主規格                                                              ┃
    '------------------------------------------------------------------------------
    Private Function Fnc_CHK_B発注主規格() As SysConst.Returns

        ' The caption follows the checked state. An unchecked box shows no text.
        If Me.gcfB発注主規格.Checked Then
            Me.gcfB発注主規格.Text = "主発注"
        Else
            Me.gcfB発注主規格.Text = String.Empty
        End If

        Return SysConst.Returns.Normal

    End Function

    '------------------------------------------------------------------------------
    '   発注コード                                                              ┃
    '------------------------------------------------------------------------------
    Private Function Fnc_CHK_B発注コード() As SysConst.Returns

        ' Validates the order code only while its field is enabled, which happens when the
        ' supplier code equals PintPARKENKYUCD. An empty code is accepted.
        Dim strWk As String = String.Empty
        Dim decWK As Decimal = Decimal.Zero

        If Me.gctB発注コード.Enabled = False Then Return SysConst.Returns.Normal
        Dim strコード As String = SysValope.ObjToStr(Me.gctB発注コード.Text.TrimEnd)

        ' Length as reported by SysValope.StrLenB. It is used only in the non-numeric length rule
        ' below.
        Dim intCount As Integer = SysValope.StrLenB(strコード)
        Dim intCount1 As Integer = 0
        Dim intCount2 As Integer = 0

        strWk = strコード

        ' Counts occurrences of + - $ % \ and comma across the whole code. Any occurrence at all
        ' is rejected below.
        intCount1 = intCount1 + Fnc_COUNT_文字数(strWk, "+")
        intCount1 = intCount1 + Fnc_COUNT_文字数(strWk, "-")
        intCount1 = intCount1 + Fnc_COUNT_文字数(strWk, "$")
        intCount1 = intCount1 + Fnc_COUNT_文字数(strWk, "%")
        intCount1 = intCount1 + Fnc_COUNT_文字数(strWk, "\")
        intCount1 = intCount1 + Fnc_COUNT_文字数(strWk, ",")

        ' Dots are counted separately because one dot is allowed, as in "12.5", but "1.2.3" with
        ' two is rejected.
        intCount2 = Fnc_COUNT_文字数(strWk, ".")

        If strコード <> String.Empty Then
            ' Rules are checked in order: a forbidden character first, then more than one dot,
            ' then the length limit for a code that is not a Decimal. A value such as "12345678"
            ' parses as a number and passes whatever its length.
            If intCount1 <> 0 Then

                Me.gctB発注コード.Focus()
                SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS2002
                SysMsg.MessageItem1 = "発注コード"
                SysMsg.MessageItem2 = CstrPGNAME
                SysMsg.MessageDsp()
                Return SysConst.Returns.Err

            ElseIf intCount2 > 1 Then

                Me.gctB発注コード.Focus()
                SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS2002
                SysMsg.MessageItem1 = "発注コード"
                SysMsg.MessageItem2 = CstrPGNAME
                SysMsg.MessageDsp()
                Return SysConst.Returns.Err


            ElseIf Decimal.TryParse(strコード, decWK) = False AndAlso intCount > 7 Then

                ' Reached only for text that is not a Decimal and that StrLenB measures as longer
                ' than 7.
                Me.gctB発注コード.Focus()
                SysMsg.MessageID = ItsAppBase.SysMsg.ID.SYS1006
                SysMsg.MessageItem1 = CSTERR06
                SysMsg.MessageItem2 = CstrPGNAME
                SysMsg.MessageDsp()
                Return SysConst.Returns.Err

            End If
        End If

        Return SysConst.Returns.Normal

    End Function

#End Region

#Region "【データベース】"

    '------------------------------------------------------------------------------
    '   食品一覧読込処理                                                        ┃
    '------------------------------------------------------------------------------
    Private Function Fnc_DB_Read食品情報(ByVal int読込区分 As Enm読込区分, ByVal str食品コード As String) As SysConst.Returns

        ' Reads one food through SKYS041S000Get食品情報. On Normal it fills the header from the first
        ' row and rebuilds the body defaults. Information means no food, and is returned before
        ' the spec list is read. The spec list is loaded only after a successful food read.
        Dim Pint読込区分 As Enm読込区分 = int読込区分

        Using lclsDA As New ItsAppBase.DataAccess
            Using lclsParam As New ItsAppBase.DataParam_SQLServer

                'パラメータ設定
                With lclsParam
                    ' The enum is sent as its underlying value: 0 for current, 1 for previous, 2
                    ' for next, in declaration order.
                    .Add_In("@i読込区分", Pint読込区分)
                    .Add_In("@i食品コード", str食品コード)
                End With

                Using ldttDT As New DataTable

                    Select Case lclsDA.SP_GetData("SKYS041S000Get食品情報", lclsParam, ldttDT)

                        Case SysConst.Returns.Normal
                            '取得データ（１件）をセット
                            Sub_SET_Head(ldttDT)

                            ' Runs after Sub_SET_Head because Sub_CLR_Body picks the combo row by
                            ' matching the header 個数表示 text just set.
                            Sub_CLR_Body(True)

                        Case SysConst.Returns.Information
                            Return SysConst.Returns.Information

                        Case Else
                            Return SysConst.Returns.Err

                    End Select
                End Using
            End Using
        End Using

        '規格一覧を取得
        Dim intRet As SysConst.Returns = Me.Fnc_DB_Read規格一覧()

        ' An empty spec list (Information) still counts as success. A food with no specs opens for
        ' entry with the grid left cleared and disabled.
        Select Case intRet

            Case SysConst.Returns.Normal

            Case SysConst.Returns.Information
                Return SysConst.Returns.Normal

            Case Else
                Return SysConst.Returns.Err

        End Select

    End Function


    '------------------------------------------------------------------------------
    '   規格一覧読込処理                                                        ┃
    '------------------------------------------------------------------------------
    Private Function Fnc_DB_Read規格一覧() As SysConst.Returns

        ' Lists all specs for the food code now in the header. For next and previous reads,
        ' Sub_SET_Head has already replaced that code with the loaded one.
        Using lclsDA As New ItsAppBase.DataAccess
            Using lclsParam As New ItsAppBase.DataParam_SQLServer

                'パラメータ設定
                lclsParam.Add_In("@iFODKEY", Me.gctH食品コード.Text.TrimEnd)

                Using ldttDT As New DataTable

                    Select Case lclsDA.SP_GetData("SKYS041S100Get規格情報一覧", lclsParam, ldttDT)

                        ' Binding enables the grid only if the body is already enabled. During a
                        ' first load the body is still locked, so the caller enables the grid when
                        ' RowCount is above zero.
                        Case SysConst.Returns.Normal
                            'データバインド
                            Sub_SET_Grid(ldttDT)

                        Case SysConst.Returns.Information
                            Return SysConst.Returns.Information

                        Case Else
                            Return SysConst.Returns.Err

                    End Select
                End Using
            End Using
        End Using

        Return SysConst.Returns.Normal

    End Function

    '------------------------------------------------------------------------------
    '   規格情報取得処理                                                        ┃
    '------------------------------------------------------------------------------
    Private Function Fnc_DB_Read規格情報() As SysConst.Returns

        ' Looks up one spec by food code, capacity and per-unit capacity; count is not part of the
        ' key. Pint入数 is declared Decimal, so the division below is Decimal division.
        Dim Pdec容量 As Decimal = SysValope.ObjToDec(Me.gcnB容量.Value)
        Dim Pint入数 As Decimal = SysValope.ObjToDec(Me.gcnB入数.Value)

        Using lclsDA As New ItsAppBase.DataAccess
            Using lclsParam As New ItsAppBase.DataParam_SQLServer

                'パラメータ設定
                lclsParam.Add_In("@iKIKFODCD", Me.gctH食品コード.Text.TrimEnd)
                lclsParam.Add_In("@iKIKSURYO", Pdec容量)
                lclsParam.Add_In("@iKIKIKOSURYO", SysValope.ObjToDec(Me.gcrB一個あたり容量.Value))

                Using ldttDT As New DataTable

                    Select Case lclsDA.SP_GetData("SKYS041S200Get規格情報", lclsParam, ldttDT)

                        Case SysConst.Returns.Normal

                            ' A match puts the form in Update mode, fills the body and enables
                            ' both register and delete.
                            Me.Penm処理区分 = ItsAppBase.Program.ExecuteMode.Update
                            '取得データ（１件）をセット
                            Sub_SET_Body(ldttDT)

                            '登録区分ボタン設定
                            Me.gcb登録_S1.Enabled = True
                            '削除区分ボタン設定
                            Me.gcb削除.Enabled = True


                        Case SysConst.Returns.Information

                            ' No match puts the form in Insert mode. Only register is enabled, and
                            ' the per-unit field is set to capacity divided by count, rounded by
                            ' SysValope.NumRound to one decimal.
                            Me.Penm処理区分 = ItsAppBase.Program.ExecuteMode.Insert


                            gcrB一個あたり容量.Value = SysValope.NumRound(Pdec容量 / Pint入数, 1)

                            '登録区分ボタン設定
                            Me.gcb登録_S1.Enabled = True

                            Return SysConst.Returns.Information

                        Case Else
                            ' A read failure sets Guidance, so Sub_SET_Buttom later disables
                            ' register and delete.
                            Me.Penm処理区分 = ItsAppBase.Program.ExecuteMode.Guidance
                            Return SysConst.Returns.Err

                    End Select
                End Using
            End Using
        End Using

        Return SysConst.Returns.Normal

    End Function


    '------------------------------------------------------------------------------
    '   規格情報削除処理                                                        ┃
    '------------------------------------------------------------------------------
    Private Function Fnc_DB_Delete規格情報() As SysConst.Returns

        ' Deletes the spec matching the four key values shown in the body. The result is reduced
        ' to Normal or Err.
        Using lclsDA As New ItsAppBase.DataAccess
            Using lclsParam As New ItsAppBase.DataParam_SQLServer

                'パラメータ設定
                lclsParam.Add_In("@iKIKFODCD", SysValope.ObjToStr(Me.gctH食品コード.Text).TrimEnd)
                lclsParam.Add_In("@iKIKSURYO", SysValope.ObjToDec(Me.gcnB容量.Value))
                lclsParam.Add_In("@iKIKIRISU", SysValope.ObjToInt(Me.gcnB入数.Value))
                lclsParam.Add_In("@iKIKIKOSURYO", SysValope.ObjToDec(Me.gcrB一個あたり容量.Value))

                Select Case lclsDA.SP_Execute("SKYS041S400Delete規格情報", lclsParam)

                    Case SysConst.Returns.Normal
                        Return SysConst.Returns.Normal

                    Case Else
                        Return SysConst.Returns.Err

                End Select

            End Using
        End Using

    End Function

    '------------------------------------------------------------------------------
    '   規格情報登録処理                                                        ┃
    '------------------------------------------------------------------------------
    Private Function Fnc_DB_Set規格情報() As SysConst.Returns

        ' One stored procedure handles both new and existing specs. Penm処理区分 is not among the
        ' parameters Sub_DB_SetParam adds.
        Using lclsDA As New ItsAppBase.DataAccess
            Using lclsParam As New ItsAppBase.DataParam_SQLServer

                Sub_DB_SetParam(lclsParam)

                '追加処理
                Select Case lclsDA.SP_Execute("SKYS041S300Set規格情報", lclsParam)

                    Case SysConst.Returns.Normal
                        Return SysConst.Returns.Normal

                    Case Else
                        Return SysConst.Returns.Err

                End Select

            End Using
        End Using

    End Function

    '------------------------------------------------------------------------------
    '   規格情報登録処理 パラメータセット                                                        ┃
    '------------------------------------------------------------------------------
    Private Sub Sub_DB_SetParam(ByRef objParam As ItsAppBase.DataParam_SQLServer)

        ' The combo index is applied straight to the rows of the bound table to read its code,
        ' which is sent as @iKIKCTL. With no selection (-1), 0 is sent.
        Dim intOption As Integer = 0
        Dim intIndex As Integer = 0

        intIndex = Me.cmbB個数表示.SelectedIndex

        If intIndex > -1 Then

            intOption = SysValope.ObjToInt(DirectCast(Me.cmbB個数表示.DataSource, DataSet).
                                            Tables(CmbBox設定.TableName).Rows(intIndex).Item(CmbBox設定.ColName02))

        End If

        objParam.Add_In("@iKIKCTL", intOption)
        objParam.Add_In("@iKIKFODCD", SysValope.ObjToStr(Me.gctH食品コード.Text).TrimEnd)
        objParam.Add_In("@iKIKSURYO", SysValope.ObjToDec(Me.gcnB容量.Value))
        objParam.Add_In("@iKIKMEISO", SysValope.ObjToStr(Me.gctB規格名称.Text).TrimEnd)
        objParam.Add_In("@iKIKTANKA", SysValope.ObjToDec(Me.gcnB規格単価.Value))
        objParam.Add_In("@iKIKIRISU", SysValope.ObjToInt(Me.gcnB入数.Value))
        objParam.Add_In("@iKIKIKOSURYO", SysValope.ObjToDec(Me.gcrB一個あたり容量.Value))

        ' Checkbox states are stored as 1 for checked and 0 for unchecked, matching the value 1
        ' that Sub_SET_Body tests when reading back.
        If Me.gcfB発注主規格.Checked = True Then
            objParam.Add_In("@iKIKSYUKIKKBN", 1)

        Else
            objParam.Add_In("@iKIKSYUKIKKBN", 0)

        End If

        ' 分類 and the order code are always sent. When their fields are disabled, the body clear
        ' has left them at 0 and empty.
        objParam.Add_In("@iKIKKYUBUNRUI", SysValope.ObjToInt(Me.gcnB分類.Value))

        objParam.Add_In("@iKIKKYUFODCD", SysValope.ObjToStr(Me.gctB発注コード.Text).TrimEnd)

        If Me.gcfB終売区分.Checked = True Then
            objParam.Add_In("@iKIKKBN1", 1)

        Else
            objParam.Add_In("@iKIKKBN1", 0)

        End If


    End Sub

#End Region

#Region "【コントロール制御】"

    Private Sub Sub_SET_CtrlColor(ByVal objGcEdiror As GrapeCity.Win.Editors.EditBase, ByVal IsError As Boolean)
    End Sub

    '   クリア処理
    '------------------------------------------------------------------------------
    '   ヘッダー 初期化処理                                                 ┃
    '------------------------------------------------------------------------------
    Private Sub Sub_CLR_Head(ByVal bln初回 As Boolean)

        ' True also clears the code text. False keeps it, so cancel and the neighbour read can
        ' still use the typed or anchor code.
        If bln初回 = True Then
            Me.gctH食品コード.Text = String.Empty
        End If
        Me.gcrH食品名.Text = String.Empty
        Me.gcrH仕入先コード.Value = 0
        Me.gcrH仕入先名.Text = String.Empty
        Me.gcrH個数表示.Text = String.Empty

        ' Resetting Tag to the error marker forces the next Enter to read again even when the code
        ' text is unchanged.
        Me.gctH食品コード.Tag = CstrTagErr_文字コード

    End Sub

    '------------------------------------------------------------------------------
    '   項目初期化処理                                                          
    '------------------------------------------------------------------------------
    Private Sub Sub_CLR_Body(ByVal binKey As Boolean)

        ' True also resets the three key fields. False keeps them, so Fnc_CHK_B入数 can clear the
        ' other body fields and look up the spec by the key just entered.
        If binKey = True Then
            Me.gcnB容量.Value = Decimal.Zero
            Me.gcnB入数.Value = Decimal.Zero
            Me.gcrB一個あたり容量.Value = Decimal.Zero

        End If

        Me.gctB規格名称.Text = String.Empty

        '個数表示を先頭に設定
        Me.cmbB個数表示.SelectedIndex = 0

        '個数表示をセットする
        Dim intIndex As Integer = 0
        ' The combo starts at its first row and then moves to the row whose name equals the
        ' header's 個数表示 text. With no match it stays on the first row.
        Dim strWk As String = SysValope.ObjToStr(gcrH個数表示.Text)
        Dim ltmpDT As DataTable

        '現状個数表示の combobox.selectedindex は 0 だが、条件指定の場合を考慮して記述

        ltmpDT = DirectCast(Me.cmbB個数表示.DataSource, DataSet).Tables(CmbBox設定.TableName)

        For intIndex = 0 To ltmpDT.Rows.Count - 1
            If SysValope.ObjToStr(ltmpDT.Rows(intIndex).Item(CmbBox設定.ColName03)) = strWk Then
                Me.cmbB個数表示.SelectedIndex = intIndex
                Exit For
            End If
        Next

        Me.gcnB規格単価.Value = Decimal.Zero
        Me.gcfB発注主規格.Checked = False
        Me.gcfB発注主規格.Text = String.Empty
        Me.gctB発注コード.Text = String.Empty
        Me.gcnB分類.Value = Decimal.Zero
        Me.gcfB終売区分.Checked = False

        ' Guidance after every clear, so register and delete stay off until a lookup sets Insert
        ' or Update.
        Me.Penm処理区分 = ItsAppBase.Program.ExecuteMode.Guidance

    End Sub

    '------------------------------------------------------------------------------
    '   Grid初期化処理                                                          
    '------------------------------------------------------------------------------
    Private Sub Sub_CLR_Grid()

        ' Unbinding also empties the grid, and disabling it stops CellClick from indexing a table
        ' that is no longer there.
        Me.gmrGrid.DataSource = Nothing
        Me.gmrGrid.Enabled = False

    End Sub


    '------------------------------------------------------------------------------
    '   ボタンの表示設定                                                        
    '------------------------------------------------------------------------------
    Private Sub Sub_SET_Buttom()

        ' Header focus means no food is being edited. Register, delete and cancel are off, and
        ' exit stays on.
        If Me.cntHead.Contains(ActiveControl) Then   '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊

            ' When started with a food code, browsing to other foods is blocked. Previous and next
            ' are disabled, and in the body so is cancel.
            If Me.IN_食品コード = String.Empty Then   '起動パラメータ（食品コード）なし
                Me.gcb次表示.Enabled = True
                Me.gcb前表示.Enabled = True

            Else                                                      '起動パラメータ（食品コード）あり
                Me.gcb次表示.Enabled = False
                Me.gcb前表示.Enabled = False

            End If

            Me.gcb登録_S1.Enabled = False
            Me.gcb削除.Enabled = False
            Me.gcb取消.Enabled = False
            Me.gcb終了.Enabled = True

        Else                                                      '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊

            If Me.IN_食品コード = String.Empty Then
                Me.gcb次表示.Enabled = True
                Me.gcb前表示.Enabled = True
                Me.gcb取消.Enabled = True

            Else                                                      '起動パラメータ（食品コード）あり
                Me.gcb次表示.Enabled = False
                Me.gcb前表示.Enabled = False
                Me.gcb取消.Enabled = False

            End If

            ' Register needs Insert or Update, while delete needs Update, meaning a stored spec
            ' was found. For example, body focus in Update mode with no startup code enables all
            ' six buttons.
            Select Case Me.Penm処理区分

                Case ItsAppBase.Program.ExecuteMode.Insert
                    Me.gcb登録_S1.Enabled = True
                    Me.gcb削除.Enabled = False

                Case ItsAppBase.Program.ExecuteMode.Update
                    Me.gcb登録_S1.Enabled = True
                    Me.gcb削除.Enabled = True

                Case Else
                    Me.gcb登録_S1.Enabled = False
                    Me.gcb削除.Enabled = False

            End Select

            Me.gcb終了.Enabled = True

        End If

    End Sub

#End Region

#Region "【データセット】"

    '------------------------------------------------------------------------------
    '   ヘッダーデータセット                                                    
    '------------------------------------------------------------------------------
    Private Sub Sub_SET_Head(ByVal dttDT As DataTable)

        '１レコード取得している事を前提に
        Dim ldtrDR As DataRow = dttDT.Rows(0)

        '仕入先
        Dim int発注先コード As Integer = SysValope.ObjToInt(ldtrDR.Item("FODHACCD"))
        ' Only the first row is used. FODHACCD is the supplier code, and FODKSDSP is the 個数表示 code
        ' looked up in the FDHOUKOK table under report kind 7. Supplier name and 個数表示 text stay
        ' empty when their lookups fail.
        Dim int区分3 As Integer = SysValope.ObjToInt(ldtrDR.Item("FODKSDSP"))

        ' Overwriting the code text with the returned FODKEY is what moves the header to the
        ' neighbouring food after a previous or next read.
        Me.gctH食品コード.Text = SysValope.ObjToStr(ldtrDR.Item("FODKEY"))
        Me.gcrH食品名.Text = SysValope.ObjToStr(ldtrDR.Item("FODNAME"))
        Me.gcrH仕入先コード.Value = int発注先コード
        Me.gcrH仕入先名.Text = String.Empty
        Me.gcrH個数表示.Text = String.Empty

        Using lclsDBSIR As New ItsEntity.FDSIRMST(), lclsMST検索 As New ItsCustom.Master()
            If lclsMST検索.GetFDSIRMST(int発注先コード, lclsDBSIR) = SysConst.Returns.Normal Then

                Me.gcrH仕入先名.Text = lclsDBSIR.SIRSIRNM

            End If
        End Using

        '区分3（個数表示）発注ヘッダ
        Using lclsDB報告書区分 As New ItsEntity.FDHOUKOK, lclsMST検索 As New ItsCustom.Master()
            If lclsMST検索.GetFDHOUKOK(Enm報告書区分.個数表示, int区分3, lclsDB報告書区分) = SysConst.Returns.Normal Then

                Me.gcrH個数表示.Text = lclsDB報告書区分.HOUNAME

            End If
        End Using

        ' Tag now equals the loaded code, so an Enter on it does not reload. The order code fields
        ' are then enabled or disabled for this supplier.
        Me.gctH食品コード.Tag = Me.gctH食品コード.Text
        Me.Sub_SET_Enabled()


    End Sub

    '------------------------------------------------------------------------------
    '   グリッドデータセット                                                    
    '------------------------------------------------------------------------------
    Private Sub Sub_SET_Grid(ByVal dttDT As DataTable)

        ' Binding replaces any earlier list. The grid is enabled here only if the body is already
        ' open.
        Me.gmrGrid.DataSource = dttDT


        If Me.cntBody.Enabled Then
            Me.gmrGrid.Enabled = True
        End If


    End Sub

    '------------------------------------------------------------------------------
    '   ボディーデータセット                                                    
    '------------------------------------------------------------------------------
    Private Sub Sub_SET_Body(ByVal dttDT As DataTable)

        '１レコード取得している事を前提に
        Dim ldtrDR As DataRow = dttDT.Rows(0)

        ' Holds the header supplier code. When it equals PintPARKENKYUCD, the stored order code
        ' and 分類 are shown. Otherwise both are blanked, so a later save writes them empty and 0.
        Dim intフォーカス As Integer = SysValope.ObjToInt(gcrH仕入先コード.Value)
        Dim str献立コード As String = SysValope.ObjToStr(ldtrDR.Item("KIKKYUFODCD"))

        '容量
        gcnB容量.Value = SysValope.ObjToDec(ldtrDR.Item(GridDT列名.容量))
        gcnB入数.Value = SysValope.ObjToInt(ldtrDR.Item(GridDT列名.入数))
        gcrB一個あたり容量.Value = SysValope.ObjToDec(ldtrDR.Item(GridDT列名.一個あたり容量))

        gctB規格名称.Text = SysValope.ObjToStr(ldtrDR.Item("KIKMEISO"))

        Dim intIndex As Integer = 0
        Dim ltmpDT As DataTable
        Dim int個数表示 As Integer = 0

        ltmpDT = DirectCast(Me.cmbB個数表示.DataSource, DataSet).Tables(CmbBox設定.TableName)
        ' Only the leading character of KIKCTL, as taken by SysValope.StrLeftB, is converted and
        ' matched against the combo codes. If no code matches, the combo keeps the selection
        ' Sub_CLR_Body gave it.
        int個数表示 = SysValope.ObjToInt(SysValope.StrLeftB(SysValope.ObjToStr(ldtrDR.Item("KIKCTL")), 1))

        '個数表示
        For intIndex = 0 To ltmpDT.Rows.Count - 1
            If SysValope.ObjToInt(ltmpDT.Rows(intIndex).Item(CmbBox設定.ColName02)) = int個数表示 Then
                Me.cmbB個数表示.SelectedIndex = intIndex
                Exit For
            End If
        Next

        '規格単価
        gcnB規格単価.Value = SysValope.ObjToDec(ldtrDR.Item("KIKTANKA"))

        If intフォーカス <> PintPARKENKYUCD Then
            '発注コード
            Me.gctB発注コード.Text = String.Empty
            gcnB分類.Value = 0

        Else
            '発注コード
            Me.gctB発注コード.Text = str献立コード
            gcnB分類.Value = SysValope.ObjToInt(ldtrDR.Item("KIKKYUBUNRUI"))

        End If

        ' Both checkboxes are only ever set to checked here. Callers clear the body first so a
        ' flag of 0 leaves them unchecked.
        If SysValope.ObjToDec(ldtrDR.Item("KIKSYUKIKKBN")) = 1 Then
            Me.gcfB発注主規格.Checked = True
            Me.gcfB発注主規格.Text = "主発注"
        End If


        If SysValope.ObjToDec(ldtrDR.Item("KIKKBN1")) = 1 Then
            Me.gcfB終売区分.Checked = True
        End If

    End Sub

    Private Sub Sub_SET_Enabled()

        ' Order code and 分類 are editable only for the supplier matching PintPARKENKYUCD.
        ' Fnc_CHK_B発注コード skips its checks while the field is disabled.
        If SysValope.ObjToInt(Me.gcrH仕入先コード.Value) = PintPARKENKYUCD Then
            Me.gctB発注コード.Enabled = True
            Me.gcnB分類.Enabled = True
        Else
            Me.gctB発注コード.Enabled = False
            Me.gcnB分類.Enabled = False
        End If
    End Sub

#End Region


#Region "【コンボボックス】"

    '------------------------------------------------------------------------------
    '   コンボボックス初期化処理                                                 
    '------------------------------------------------------------------------------
    Private Sub Sub_Set_ComboBox_個数表示()

        ' データ生成
        Dim dstDataSet As DataSet = Fnc_Cmb_CreateDataSet_個数表示()

        ' IsAutoGenerateColumnsプロパティをFalseに設定
        Me.cmbB個数表示.AutoGenerateColumns = False

        ' コンボボックスにデータを設定
        Me.cmbB個数表示.DataSource = dstDataSet
        ' The combo binds to the single table by name, so the bound table's row indexes equal the
        ' combo's SelectedIndex values used when saving and reloading.
        Me.cmbB個数表示.DataMember = CmbBox設定.TableName

        ' カラム作成
        Dim col As New GrapeCity.Win.Editors.ListColumn(CmbBox設定.ColName01)
        ' Only the "code：name" text column is shown in the drop-down. The code and name columns
        ' stay hidden but remain readable from the bound table.
        col.DataPropertyName = CmbBox設定.ColName01
        col.AutoWidth = True
        Me.cmbB個数表示.ListColumns.Add(col)

        ' フォーマット設定
        Me.cmbB個数表示.TextFormat = "[0]"

        ' SelectedIndexを初期化
        Me.cmbB個数表示.SelectedIndex = -1

        ' ドロップダウンリストの方向を設定
        Me.cmbB個数表示.DropDown.Direction = CType(2, GrapeCity.Win.Editors.DropDownDirection)

    End Sub

    '------------------------------------------------------------------------------
    '   個数表示コンボボックス用データ生成                                       
    '------------------------------------------------------------------------------
    Private Function Fnc_Cmb_CreateDataSet_個数表示() As DataSet

        ' Builds the combo table from the FDHOUKOK rows of report kind 7. If that read fails, the
        ' table is returned empty, and a later SelectedIndex of 0 has no row to select.
        Dim dstDataSet As New DataSet()
        Dim dttTable As New DataTable(CmbBox設定.TableName)
        dstDataSet.Tables.Add(dttTable)

        ' 列定義
        dttTable.Columns.Add(CmbBox設定.ColName01, GetType(String))
        dttTable.Columns.Add(CmbBox設定.ColName02, GetType(Integer))
        dttTable.Columns.Add(CmbBox設定.ColName03, GetType(String))

        Dim intCode As Integer = 0
        Dim strName As String = String.Empty
        Dim ldtrRow As DataRow

        Using ldttDT As New DataTable, lclsMST検索 As New ItsCustom.Master()

            If lclsMST検索.GetFDHOUKOK_DataTable(Enm報告書区分.個数表示, ldttDT) = SysConst.Returns.Normal Then

                For intI As Integer = 0 To ldttDT.Rows.Count - 1
                    Dim ltmpDR As DataRow = ldttDT.Rows(intI)

                    intCode = SysValope.ObjToInt(ltmpDR.Item(CmbBox設定.ColName02))
                    ' Trailing spaces are removed from the name so it can equal the header text
                    ' set by Sub_SET_Head.
                    strName = SysValope.ObjToStr(ltmpDR.Item(CmbBox設定.ColName03)).TrimEnd

                    ldtrRow = dttTable.NewRow()
                    ' Code 2 with name X produces the display text "2：X".
                    ldtrRow.Item(CmbBox設定.ColName01) = intCode.ToString("0") & "：" & strName
                    ldtrRow.Item(CmbBox設定.ColName02) = intCode
                    ldtrRow.Item(CmbBox設定.ColName03) = strName
                    dttTable.Rows.Add(ldtrRow)
                Next

            End If

        End Using

        Return dstDataSet

    End Function

#End Region

#End Region
#End Region
#Region "【他】"

    '------------------------------------------------------------------------------
    '   文字列中に含まれる指定文字の数を戻す
    '------------------------------------------------------------------------------
    Private Function Fnc_COUNT_文字数(ByVal str入力値 As String, ByVal strChk文字 As String) As Integer

        ' Counts occurrences by removing them and comparing lengths. "1-2-3" has length 5, and
        ' without "-" it has length 3, giving 2. Every caller passes a single character, so the
        ' length difference equals the count.
        Fnc_COUNT_文字数 = str入力値.Length - str入力値.Replace(strChk文字, "").Length

    End Function

#End Region

End Class
