' A dialog that asks for one new value (a food code, a specification capacity or a supplier code),
' chosen by the mode passed to the constructor, and hands it back to the caller. The constructor
' stores the mode, shows only the matching header container and sizes the form around it and the
' button row. The caller fills the write-only "before" properties and reads 処理結果 and the read-only
' value properties after the form closes. Pressing Enter or picking from a search list checks the
' input against the master tables through Master and fills the read-only name fields. The confirm
' button reruns that check with messages and sets 処理結果 to Normal only when it passes.
Option Compare Text

Imports ItsAppBase
Imports ItsControls
Imports ItsCustom
Imports ItsEntity
Imports ItsSearch

Public Class SKYW012YF2

#Region " 宣言部 "

    ''' <summary>
    ''' Used only by Fnc_ControlPracticable to track whether a busy period is in progress (On) and
    ''' whether it is starting or ending.
    ''' </summary>
    Private Enum ProcessState : Off : [On] : End Enum
    Private Enum ProcessMode : [End] : Begin : End Enum

    ''' <summary>
    ''' Suffixes that Form_Load appends to Common.FormTitle, one for each startup mode.
    ''' </summary>
    Private Const Cstrフォームタイトル1 As String = " - 一括変更（食品）"
    Private Const Cstrフォームタイトル2 As String = " - 一括変更（食品規格）"
    Private Const Cstrフォームタイトル3 As String = " - 一括変更（仕入先）"

    ''' <summary>
    ''' Top-left offset of the visible header container; the button row is placed below it using the
    ''' same X.
    ''' </summary>
    Private Const CintヘッダLocationX As Integer = 3
    Private Const CintヘッダLocationY As Integer = 3

    ''' <summary>
    ''' Values that Fnc_CHK_H規格容量 writes without a master lookup when the entered capacity equals
    ''' Cdec規格容量_規定値.
    ''' </summary>
    Private Const Cint入数_規定値 As Integer = 1
    Private Const Cdec規格容量_規定値 As Decimal = 1000D
    Private Const Cstr規格名称_規定値 As String = "１kg"
    ''' <summary>
    ''' Startup mode. It decides which header container is visible, which control gets first focus,
    ''' the title suffix and which check Fnc_CHK_ヘッダ runs.
    ''' </summary>
    Public Enum 起動区分
        食品コード = 1
        規格容量 = 2
        仕入先コード = 3
    End Enum
    ''' <summary>
    ''' Set once in the constructor, before Sub_INI_画面 reads it.
    ''' </summary>
    Private Penm起動区分 As 起動区分
    ''' <summary>
    ''' Set by Sub_INI_画面 to the visible header container. It stays Nothing when the mode matches
    ''' none of the three cases.
    ''' </summary>
    Private PobjDispContainer As GrapeCity.Win.Containers.GcContainer    'ヘッダコンテナ
    ''' <summary>
    ''' Input control that Form_Load focuses first; set alongside PobjDispContainer.
    ''' </summary>
    Private PobjTopControl As Control
    ''' <summary>
    ''' Starts as InnerError, so any close other than a passing confirm leaves InnerError. Only
    ''' Sub_ACT_一括変更 sets Normal.
    ''' </summary>
    Public Property 処理結果 As SysConst.Returns = SysConst.Returns.InnerError
    Private _ProcessState As ProcessState

#End Region

#Region " コントロールのプロパティ定義 "
    ''' <summary>
    ''' Writes the same code into all three containers' copies, so the visible one always shows it.
    ''' Copy 2 is also the food key for the capacity lookup and the capacity search.
    ''' </summary>
    Public WriteOnly Property 変更前食品コード As String
        Set(value As String)
            gcr変更前食品コード1.Text = value
            gcr変更前食品コード3.Text = value
            gcr変更前食品コード2.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Like 変更前食品コード, the name is mirrored into all three containers.
    ''' </summary>
    Public WriteOnly Property 変更前食品名 As String
        Set(value As String)
            gcr変更前食品名1.Text = value
            gcr変更前食品名3.Text = value
            gcr変更前食品名2.Text = value
        End Set
    End Property
    Public WriteOnly Property 変更前規格容量 As Decimal
        Set(value As Decimal)
            gcr変更前規格容量.Value = value
        End Set
    End Property
    Public WriteOnly Property 変更前規格入数 As Integer
        Set(value As Integer)
            gcr変更前規格入数.Value = value
        End Set
    End Property
    Public WriteOnly Property 変更前規格名称 As String
        Set(value As String)
            gcr変更前規格名称.Text = value
        End Set
    End Property
    Public WriteOnly Property 変更前仕入先コード As Integer
        Set(value As Integer)
            gcr変更前仕入先コード.Value = value
        End Set
    End Property
    Public WriteOnly Property 変更前仕入先略名 As String
        Set(value As String)
            gcr変更前仕入先略名.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Trimmed text of the food-code input; the caller reads it after the form closes.
    ''' </summary>
    Public ReadOnly Property 食品コード As String
        Get
            Return gct食品コード.Text.Trim
        End Get
    End Property
    Public ReadOnly Property 規格容量 As Decimal
        Get
            ' The numeric control's Value is an Object, so it goes through SysValope.ObjToDec
            ' before being returned.
            Return SysValope.ObjToDec(gcn規格容量.Value)
        End Get
    End Property
    Public ReadOnly Property 仕入先コード As Integer
        Get
            ' Converted through SysValope.ObjToInt. Fnc_CHK_H仕入先コード treats a result of 0 as no
            ' entry.
            Return SysValope.ObjToInt(gcn仕入先コード.Value)
        End Get
    End Property

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' Layout runs right after InitializeComponent because it reads the designed sizes of the
    ''' containers. The "before" fields are then blanked, so values the caller sets through the
    ''' write-only properties after construction are the ones shown.
    ''' </summary>
    Public Sub New(ByVal enm起動区分 As 起動区分)

        'この呼び出しはデザイナで必要です。
        InitializeComponent()

        '起動区分
        Me.Penm起動区分 = enm起動区分

        '画面項目非表示
        Call Sub_INI_画面()


        '変更前
        gcr変更前食品コード1.Text = String.Empty
        gcr変更前食品コード2.Text = String.Empty
        gcr変更前食品コード3.Text = String.Empty
        gcr変更前食品名1.Text = String.Empty
        gcr変更前食品名2.Text = String.Empty
        gcr変更前食品名3.Text = String.Empty
        gcr変更前規格容量.Value = Decimal.Zero
        ' Clears the "before" count along with the other "before" fields.
        gcr変更前規格入数.Value = Decimal.Zero
        gcr変更前規格名称.Text = String.Empty
        gcr変更前仕入先コード.Value = Decimal.Zero
        gcr変更前仕入先略名.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Shows only the container for the current mode and sizes the form to fit it. Width is the
    ''' wider of the container and button row plus 6. Height adds the caption, both parts, 12 and
    ''' two frame borders. Example: container 400x120, buttons 300x40, caption 23, border 3 gives
    ''' width 406 and height 23+120+40+12+6 = 201.
    ''' </summary>
    Private Sub Sub_INI_画面()

        Select Case Me.Penm起動区分
            Case 起動区分.食品コード
                cntHead食品.Visible = True
                cntHead規格容量.Visible = False
                cntHead仕入先.Visible = False
                PobjDispContainer = cntHead食品
                PobjTopControl = gct食品コード
            Case 起動区分.規格容量
                cntHead食品.Visible = False
                cntHead規格容量.Visible = True
                cntHead仕入先.Visible = False
                PobjDispContainer = cntHead規格容量
                PobjTopControl = gcn規格容量
            Case 起動区分.仕入先コード
                cntHead食品.Visible = False
                cntHead規格容量.Visible = False
                cntHead仕入先.Visible = True
                PobjDispContainer = cntHead仕入先
                PobjTopControl = gcn仕入先コード
            Case Else
                ' An unknown mode leaves visibility, location and size as designed.
                Exit Sub
        End Select

        'ヘッダ用コンテナのLocationと大きさを指定
        PobjDispContainer.Location = New Point(CintヘッダLocationX, CintヘッダLocationY)
        ' The button row sits directly under the header container, whatever its height.
        cntButtons.Location = New Point(CintヘッダLocationX, CintヘッダLocationY + PobjDispContainer.Height)

        'フォームの大きさを設定
        Dim intWidth As Integer
        Dim intHeight As Integer
        If PobjDispContainer.Width > cntButtons.Width Then
            intWidth = PobjDispContainer.Width + 6
        Else
            intWidth = cntButtons.Width + 6
        End If
        ' FixedFrameBorderSize is counted twice for the top and bottom borders.
        intHeight = SystemInformation.CaptionHeight + PobjDispContainer.Height + cntButtons.Height + 12 + (SystemInformation.FixedFrameBorderSize.Height * 2)
        Me.Width = intWidth
        Me.Height = intHeight

    End Sub
#End Region

#Region " イベント定義 "

    ''' <summary>
    ''' Confirm button; any exception is shown through Common.ErrMsgDsp instead of escaping the
    ''' event.
    ''' </summary>
    Private Sub gcb一括変換_Click(sender As Object, e As EventArgs) Handles gcb一括変更.Click

        Try

            Call Sub_ACT_一括変更()

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Cancel button; closes with 処理結果 set to InnerError.
    ''' </summary>
    Private Sub gcbキャンセル_Click(sender As Object, e As EventArgs) Handles gcbキャンセル.Click

        Try

            Call Sub_ACT_終了()

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the common form settings and title, clears every header input, then shows the form
    ''' and focuses the first input for the mode.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            'フォーム共通初期項目設定
            ControlSettings.SetIniForm(Me, GcStylePlus1)

            'タイトルバー文字列
            Select Case Me.Penm起動区分
                Case 起動区分.食品コード
                    Me.Text = Common.FormTitle & Cstrフォームタイトル1
                Case 起動区分.規格容量
                    Me.Text = Common.FormTitle & Cstrフォームタイトル2
                Case 起動区分.仕入先コード
                    Me.Text = Common.FormTitle & Cstrフォームタイトル3
                Case Else
                    Me.Text = Common.FormTitle
            End Select
            ' Clears the inputs and name fields of all three containers, not only the visible one.
            Call Sub_CLR_Head()

            'コントロール操作可
            Me.PobjDispContainer.Enabled = True

            ' The form is shown and focused before PobjTopControl.Focus so the focus call lands on
            ' a visible control.
            Me.Show()
            Me.Focus()
            PobjTopControl.Focus()
            Call ControlSettings.SelectText(Me)

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' Marks every key that reaches the form-level KeyDown as handled. When KeyPreview is
            ' on, as Fnc_ControlPracticable sets it during Begin, this stops keys from reaching
            ' the controls.
            e.Handled = True

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

    End Sub

    Private Sub Panel_Enter(sender As System.Object, e As System.EventArgs) Handles cntHead食品.Enter, cntHead仕入先.Enter, cntHead規格容量.Enter

    End Sub

    ''' <summary>
    ''' Double-clicking any of the three inputs opens its search list through Sub_ACT_検索.
    ''' </summary>
    Private Sub HeadControls_DoubleClick(sender As Object, e As System.EventArgs) _
               Handles gct食品コード.DoubleClick, gcn規格容量.DoubleClick, gcn仕入先コード.DoubleClick

        Try
            Call Sub_ACT_検索(sender)

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' On Enter, the field's check runs with messages. If it fails, focus stays on the field. If it
    ''' passes, focus moves to the next tab-stop control, wrapping around.
    ''' </summary>
    Private Sub HeadControls_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) _
               Handles gct食品コード.KeyDown, gcn規格容量.KeyDown, gcn仕入先コード.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Try
                    '------------------------------------------------------------------
                    ' キー移動開始前処理
                    '------------------------------------------------------------------
                    ' [エンター押下あり]
                    ' 食品コードのキーイベント
                    If sender Is gct食品コード Then
                        If Fnc_CHK_H食品コード(True) <> SysConst.Returns.Normal Then
                            ' 入力内容に誤りあり
                            Exit Sub
                        End If
                    End If
                    ' 規格容量のキーイベント
                    If sender Is gcn規格容量 Then
                        If Fnc_CHK_H規格容量(True) <> SysConst.Returns.Normal Then
                            ' 入力内容に誤りあり
                            Exit Sub
                        End If
                    End If
                    ' 仕入先コードのキーイベント
                    If sender Is gcn仕入先コード Then
                        If Fnc_CHK_H仕入先コード(True) <> SysConst.Returns.Normal Then
                            ' 入力内容に誤りあり
                            Exit Sub
                        End If
                    End If
                    '------------------------------------------------------------------
                    ' キー移動
                    '------------------------------------------------------------------
                    Call Me.SelectNextControl(sender, True, True, True, True)
                Finally
                    ' Runs even after the Exit Sub on a failed check, so the field text is
                    ' selected and ready to be typed over.
                    Call ControlSettings.SelectText(Me)
                End Try
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region " 内部関数定義 "

    Private Sub Sub_Dispose()
    End Sub

    ' コントロール操作禁止処理
    Private Function Fnc_ControlPracticable(enmMode As ProcessMode) As ProcessState

        ' Begin returns On when a busy period is already running and changes nothing, so a caller
        ' goes on only when it gets Off back. End restores the cursor, pumps pending messages,
        ' turns KeyPreview off and resets the state.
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
            Call Application.DoEvents()
            Me.KeyPreview = False

            _ProcessState = ProcessState.Off

        End If

        Return ProcessState.Off

    End Function

#End Region

#Region "検索処理"
    ''' <summary>
    ''' Each branch opens a search list. On Normal it copies the chosen key into the input, runs the
    ''' check without messages to fill the name fields, and moves focus on. Cancel leaves the input
    ''' as it was.
    ''' </summary>
    Private Sub Sub_ACT_検索(sender As Control)

        Dim enmRetDSP As SysConst.Returns_Search = SysConst.Returns_Search.Cancel

        Select Case True

            Case sender Is gct食品コード

                ' --------------------------------------------------
                ' 食品マスタ検索
                ' --------------------------------------------------
                Using FDFODMST As New FDFODMST
                    Using Search As New Search
                        enmRetDSP = Search.search食品一覧(FDFODMST)
                    End Using
                    If enmRetDSP = SysConst.Returns_Search.Normal Then
                        gct食品コード.Text = FDFODMST.FODKEY.Trim()
                        Call Fnc_CHK_H食品コード(False)
                        Call Me.SelectNextControl(sender, True, True, True, True)
                    End If
                End Using

            Case sender Is gcn規格容量

                ' --------------------------------------------------
                ' 食品規格マスタ検索
                ' --------------------------------------------------
                Using FDKIKKFL As New FDKIKKFL
                    ' Capacity search is limited to the food code shown in the "before" area, the
                    ' same key Fnc_CHK_H規格容量 uses.
                    Dim strFODKEY As String = Me.gcr変更前食品コード2.Text.Trim()
                    Using Search As New Search
                        enmRetDSP = Search.search食品規格一覧(strFODKEY, FDKIKKFL)
                    End Using
                    If enmRetDSP = SysConst.Returns_Search.Normal Then
                        gcn規格容量.Value = FDKIKKFL.KIKIKOSURYO
                        Call Fnc_CHK_H規格容量(False)
                        Call Me.SelectNextControl(sender, True, True, True, True)
                    End If
                End Using

            Case sender Is gcn仕入先コード

                ' --------------------------------------------------
                ' 仕入先マスタ検索
                ' --------------------------------------------------
                Using FDSIRMST As New FDSIRMST
                    Using Search As New Search
                        enmRetDSP = Search.search仕入先一覧(FDSIRMST)
                    End Using
                    If enmRetDSP = SysConst.Returns_Search.Normal Then
                        gcn仕入先コード.Value = FDSIRMST.SIRCODE
                        Call Fnc_CHK_H仕入先コード(False)
                        Call Me.SelectNextControl(sender, True, True, True, True)
                    End If
                End Using

        End Select
        Call ControlSettings.SelectText(Me)

    End Sub
#End Region

#Region "一括変更"
    ''' <summary>
    ''' Closes with 処理結果 = Normal only when the check for the current mode passes. Otherwise the
    ''' form stays open with focus on the failing input.
    ''' </summary>
    Private Sub Sub_ACT_一括変更()

        'チェック処理
        If Fnc_CHK_ヘッダ() = SysConst.Returns.Normal Then
            処理結果 = SysConst.Returns.Normal
            Me.Close()
        End If

    End Sub

    Private Sub Sub_ACT_終了()

        処理結果 = SysConst.Returns.InnerError
        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs the mode's check with messages shown; a mode that matches no case passes with Normal.
    ''' </summary>
    Private Function Fnc_CHK_ヘッダ() As SysConst.Returns

        Select Case Me.Penm起動区分
            Case 起動区分.食品コード
                If Fnc_CHK_H食品コード(True) <> SysConst.Returns.Normal Then
                    Return SysConst.Returns.OtherError
                End If
            Case 起動区分.規格容量
                If Fnc_CHK_H規格容量(True) <> SysConst.Returns.Normal Then
                    Return SysConst.Returns.OtherError
                End If
            Case 起動区分.仕入先コード
                If Fnc_CHK_H仕入先コード(True) <> SysConst.Returns.Normal Then
                    Return SysConst.Returns.OtherError
                End If
        End Select

        Return SysConst.Returns.Normal

    End Function

    ''' <summary>
    ''' Clears the food name first, so a failed check leaves it blank. An empty code is rejected
    ''' before any lookup. Each failure path moves focus to the code input, even when blnDspMessage
    ''' is False and no message is shown.
    ''' </summary>
    Private Function Fnc_CHK_H食品コード(blnDspMessage As Boolean) As SysConst.Returns

        Dim strFODKEY As String = Me.gct食品コード.Text.Trim()

        gcr食品名.Text = String.Empty

        If strFODKEY = String.Empty Then
            If blnDspMessage Then
                SysMsg.MessageID = SysMsg.ID.E0002
                SysMsg.MessageItem1 = "食品コード"
                SysMsg.MessageDsp()
            End If
            Me.gct食品コード.Focus()
            Return SysConst.Returns.OtherError
        End If

        ' 食品マスタから、食品データを取り出す
        Using Master As New Master
            Using FDFODMST As New FDFODMST
                Select Case Master.GetFDFODMST(strFODKEY, FDFODMST)
                    Case SysConst.Returns.Normal
                        gcr食品名.Text = FDFODMST.FODNAME.Trim()
                        ' A non-blank FODHACYUMEI replaces FODNAME as the displayed name.
                        If FDFODMST.FODHACYUMEI.Trim <> String.Empty Then
                            gcr食品名.Text = FDFODMST.FODHACYUMEI.Trim
                        End If
                    Case SysConst.Returns.NoData
                        If blnDspMessage Then
                            SysMsg.MessageID = SysMsg.ID.I0004
                            SysMsg.MessageItem1 = "食品"
                            SysMsg.MessageDsp()
                        End If
                        Me.gct食品コード.Focus()
                        Return SysConst.Returns.OtherError
                    Case Else
                        If blnDspMessage Then
                            SysMsg.MessageID = SysMsg.ID.E0013
                            SysMsg.MessageItem1 = "食品マスタの取得"
                            SysMsg.MessageDsp()
                        End If
                        Me.gct食品コード.Focus()
                        Return SysConst.Returns.OtherError
                End Select
            End Using
        End Using

        Return SysConst.Returns.Normal

    End Function

    ''' <summary>
    ''' Looks up the specification by the "before" food code and the entered capacity, after
    ''' clearing the count and name. A capacity equal to the default skips the lookup. Example: 1000
    ''' gives count 1 and name "１kg" at once, while 500 looks up (food code, 500). A zero capacity
    ''' is not rejected here and goes to the lookup.
    ''' </summary>
    Private Function Fnc_CHK_H規格容量(blnDspMessage As Boolean) As SysConst.Returns

        Dim strFODKEY As String = Me.gcr変更前食品コード2.Text.Trim()
        Dim decKIKIKOSURYO As Decimal = SysValope.ObjToDec(Me.gcn規格容量.Value)

        Me.gcr規格入数.Value = Decimal.Zero
        Me.gcr規格名称.Text = String.Empty

        '1000であれば無条件で規定値の入数、規格名を反映する
        If decKIKIKOSURYO = Cdec規格容量_規定値 Then
            gcr規格入数.Value = Cint入数_規定値
            gcr規格名称.Text = Cstr規格名称_規定値
            Return SysConst.Returns.Normal
        End If

        ' 食品規格マスタから、入数 取り出し
        Using Master As New Master()
            Using FDKIKKFL As New FDKIKKFL
                ' NoData and any other result both count as failure, with different message IDs,
                ' and focus goes back to the capacity input.
                Select Case Master.GetFDKIKKFL(strFODKEY, decKIKIKOSURYO, FDKIKKFL)
                    Case SysConst.Returns.Normal
                        gcr規格入数.Value = FDKIKKFL.KIKIRISU
                        gcr規格名称.Text = FDKIKKFL.KIKMEISO.Trim()
                    Case SysConst.Returns.NoData
                        If blnDspMessage Then
                            SysMsg.MessageID = SysMsg.ID.I0004
                            SysMsg.MessageItem1 = "食品規格"
                            SysMsg.MessageDsp()
                        End If
                        Me.gcn規格容量.Focus()
                        Return SysConst.Returns.OtherError
                    Case Else
                        If blnDspMessage Then
                            SysMsg.MessageID = SysMsg.ID.E0013
                            SysMsg.MessageItem1 = "食品規格マスタの取得"
                            SysMsg.MessageDsp()
                        End If
                        Me.gcn規格容量.Focus()
                        Return SysConst.Returns.OtherError
                End Select
            End Using
        End Using

        Return SysConst.Returns.Normal

    End Function

    ''' <summary>
    ''' Same pattern as the food check. A supplier code of 0 counts as not entered, and the short
    ''' name is filled only when the lookup returns Normal.
    ''' </summary>
    Private Function Fnc_CHK_H仕入先コード(blnDspMessage As Boolean) As SysConst.Returns

        Dim intSIRCODE As Integer = SysValope.ObjToInt(Me.gcn仕入先コード.Value)

        Me.gcr仕入先略名.Text = String.Empty

        If intSIRCODE = 0 Then
            If blnDspMessage Then
                SysMsg.MessageID = SysMsg.ID.E0002
                SysMsg.MessageItem1 = "仕入先コード"
                SysMsg.MessageDsp()
            End If
            Me.gcn仕入先コード.Focus()
            Return SysConst.Returns.OtherError
        End If

        ' 仕入先マスタから取り出す
        Using Master As New Master
            Using FDSIRMST As New FDSIRMST
                Select Case Master.GetFDSIRMST(intSIRCODE, FDSIRMST)
                    Case SysConst.Returns.Normal
                        Me.gcr仕入先略名.Text = FDSIRMST.SIRRYAKUNM.Trim()
                    Case SysConst.Returns.NoData
                        If blnDspMessage Then
                            SysMsg.MessageID = SysMsg.ID.I0004
                            SysMsg.MessageItem1 = "仕入先"
                            SysMsg.MessageDsp()
                        End If
                        Me.gcn仕入先コード.Focus()
                        Return SysConst.Returns.OtherError
                    Case Else
                        If blnDspMessage Then
                            SysMsg.MessageID = SysMsg.ID.E0013
                            SysMsg.MessageItem1 = "仕入先マスタの取得"
                            SysMsg.MessageDsp()
                        End If
                        Me.gcn仕入先コード.Focus()
                        Return SysConst.Returns.OtherError
                End Select
            End Using
        End Using

        Return SysConst.Returns.Normal

    End Function


    ''' <summary>
    ''' Resets the inputs and read-only name fields of all three header containers, used once in
    ''' Form_Load before the first focus.
    ''' </summary>
    Private Sub Sub_CLR_Head()

        ' ヘッダーエリア（食品マスタ）のクリア
        Me.gct食品コード.Text = String.Empty
        Me.gcr食品名.Text = String.Empty
        ' ヘッダーエリア（食品規格マスタ）のクリア
        Me.gcn規格容量.Value = Decimal.Zero
        Me.gcr規格入数.Value = Decimal.Zero
        Me.gcr規格名称.Text = String.Empty
        ' ヘッダーエリア（仕入先マスタ）のクリア
        Me.gcn仕入先コード.Value = Decimal.Zero
        Me.gcr仕入先略名.Text = String.Empty
    End Sub

#End Region

End Class
