Option Compare Text

Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.MultiRow
Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysColor
Imports ItsAppBase.SysValope
Imports ItsAppBase.SysMsg
Imports ItsControls.ControlSettings
Imports ItsCustom
Imports ItsEntity
Imports ItsSearch

Public Class SKYNY050F0

#Region " Form 定数 "

    '********************************************************************************
    '*  クラス名     : 書式設定
    '*  クラス説明   : 表示書式定数宣言クラス
    '********************************************************************************
    Private Class 書式設定
        Public Const セル連番 As String = "00"
        Public Const 表示日付 As String = "yyyy年MM月dd日"
    End Class

    '********************************************************************************
    '*  クラス名     : GridCell名 
    '*  クラス説明   : GridCellName定数宣言クラス
    '********************************************************************************
    Private Class GridCell名
        ''' <summary>
        ''' Cell names in the MultiRow template; チェック, 単価 and 業者CD are prefixes to which a two-digit
        ''' vendor number is appended, so the second vendor's price cell is gcn単価02.
        ''' </summary>
        Public Const MITSEQNO As String = "gcn番号_S2"                              '見積SEQNO
        Public Const MITNYUSATU As String = "gct区_S2"                               '見積入札区分
        Public Const FODNAME As String = "gct食品名_S2"                             '食品名
        Public Const MITKIKMEI As String = "gct規格名_S2"                            '規格名
        Public Const MITMAKER As String = "gctメーカー_S2"                             'メーカー名
        ''' <summary>
        ''' KAIRIYUU is the text cell that loading, bulk mode and the Enter/Right wrap in
        ''' ProcessCmdKey put the cursor on.
        ''' </summary>
        Public Const KAIRIYUU As String = "gct選定理由"                               '選定理由
        Public Const チェック As String = "chkチェック"                                 'チェック
        Public Const テキスト As String = "gctテキスト"
        Public Const 単価 As String = "gcn単価"
        Public Const 業者CD As String = "gcn業者CD"
    End Class

    '********************************************************************************
    '*  クラス名     : GridDT列名 
    '*  クラス説明   : GridDataTable列名定数宣言クラス
    '********************************************************************************
    Private Class GridDT列名
        ''' <summary>
        ''' Column names of the DataTables bound to the grid and sent on save; in the grid table the
        ''' last three get a two-digit suffix per vendor, while the save table uses them bare.
        ''' </summary>
        Public Const MITSEQNO As String = "MITSEQNO"                                '見積SEQNO
        Public Const MITNYUSATU As String = "MITNYUSATU"                             '見積入札区分
        Public Const FODNAME As String = "FODNAME"                                 '食品名
        Public Const MITKIKMEI As String = "MITKIKMEI"                               '規格名
        Public Const MITMAKER As String = "MITMAKER"                                'メーカー名
        Public Const KAIRIYUU As String = "KAIRIYUU"                                '選定理由
        Public Const チェック As String = "チェック"                                   'チェック
        Public Const 単価 As String = "単価"                                        '単価
        Public Const 業者CD As String = "業者CD"                                     '業者CD
    End Class

    ''' <summary>
    ''' Written into gcnH見積分類.Tag while a code is being checked, so the Tag holds a real code only
    ''' after Fnc_CHK_H見積分類 succeeds.
    ''' </summary>
    Private Const CintTagErr_数値コード As Integer = -9                             '検証用タグ値( 数値  を表す)
    Private Const CdecTagErr_数量金額 As Decimal = -999999999.99D                   '検証用タグ値( 数量・金額  を表す)

    ''' <summary>
    ''' X position of the first vendor checkbox in the row template and start of the running header
    ''' position; both constants share one value so header and row columns start aligned.
    ''' </summary>
    Private Const CintGridTempWidth As Integer = 642                                '可変コラム開始ポイント
    Private Const CintGridTempColHeadStartPoint As Integer = 642                    '可変列ヘッダー開始ポイント
    ''' <summary>
    ''' TabIndex given to the first added header cell; each further header gets the next number.
    ''' </summary>
    Private Const CintGridTempHeaderIndex As Integer = 6                            '可変列最初のHeaderCellのインデックス


#End Region

#Region " Form 変数 "
    '*  クラス変数
    Private PobjTopControl As Control                                               'フォーカス制御
    ''' <summary>
    ''' Target year and month read from the FDPARAF record at start-up; used to build the
    ''' first-of-month date passed to both read procedures and to the save procedure.
    ''' </summary>
    Private PintYear As Integer
    Private PintMonth As Integer
    ''' <summary>
    ''' Position and name of the current grid cell, refreshed on every CellEnter; the click handlers
    ''' and ProcessCmdKey act on these rather than on event arguments, so they follow the last cell
    ''' entered.
    ''' </summary>
    Public intRIndex As Integer = 0
    Public intCIndex As Integer = 0
    Public strCName As String = ""
    ''' <summary>
    ''' Number of vendor columns built from the header procedure; every loop over the チェックNN, 単価NN
    ''' and 業者CDNN cells runs from 1 to this value, so it must match the bound template. Reset to 0
    ''' at the start of each read.
    ''' </summary>
    Private Pint可変列数 As Integer = 0

    '****************************************************
    '*  コントロール制御関連
    '****************************************************
    Private Color_Err_BackColor As Color = Color.Yellow                             'コントロール色 背景色(エラー時)
    Private Color_Err_ForeColor As Color = Color.Red                                'コントロール色 文字色(エラー時)
    Private Color_Def_BackColor As Color = Color.White                              'コントロール色 背景色(通常時)
    Private Color_Def_ForeColor As Color = Color.Black                              'コントロール色 文字色(通常時)
    ''' <summary>
    ''' Last colours applied by Sub_SET_CtrlColor, stored after each call.
    ''' </summary>
    Private Color_Tag_BackColor As Color                                            'コントロール色 背景色保存領域
    Private Color_Tag_ForeColor As Color                                            'コントロール色 文字色保存領域
    ''' <summary>
    ''' Set True by Enter in a grid editor and by Sub_ACT_終了.
    ''' </summary>
    Private FLG_Gridチェック済 As Boolean                                           '自動承認チェック
    ''' <summary>
    ''' Set when start-up cannot read the FDPARAF record; Form_FormClosing then closes without
    ''' asking.
    ''' </summary>
    Private FLG_起動エラー As Boolean = False
    ''' <summary>
    ''' True during bulk selection, from the F5 button until registration, cancel, retry or a
    ''' declined confirmation; it switches grid clicks from the single-row check to propagation plus
    ''' immediate registration, and disables two buttons in Sub_SET_Buttom.
    ''' </summary>
    Private FLG_Fkey As Boolean = False
    ''' <summary>
    ''' Set once Sub_SET_GridEnabled has locked every row but the first; ProcessCmdKey then stops
    ''' Enter or Right on the last vendor column from jumping to another row.
    ''' </summary>
    Private FLG_一括選定 As Boolean = False


#End Region

    ''' <summary>
    ''' Tested together with F10 in ProcessKeyPreview and reset to False after every previewed
    ''' message.
    ''' </summary>
    Private isF10_Processed As Boolean = False

    '****************************************************
    '*  システム制御関連
    '****************************************************
    Public Property コマンドライン引数() As String()

    ''' <summary>
    ''' The keys registered here are the ones GcShortcut1_ShortcutKeyDown maps to buttons.
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        With GcShortcut1
            .ShortcutKeys.Add(Keys.F5)
            .ShortcutKeys.Add(Keys.F6)
            .ShortcutKeys.Add(Keys.F8)
            .ShortcutKeys.Add(Keys.F9)
            .ShortcutKeys.Add(Keys.F10)
        End With
    End Sub

    ''' <summary>
    ''' Binds the grid to the base template and an empty table holding only the six fixed columns
    ''' (vendor count 0). Tab and Shift+Tab are re-registered so they move focus to the next or
    ''' previous control instead of between cells.
    ''' </summary>
    Private Sub Sub_INI_Grid()
        SetIniGrid_Entry(New SKYNY050T0, gmrGrid)
        With gmrGrid
            .ShortcutKeyManager.Unregister(Keys.Tab)                                            'TabKey
            .ShortcutKeyManager.Register(ComponentActions.SelectNextControl, Keys.Tab)
            .ShortcutKeyManager.Unregister(Keys.Shift + Keys.Tab)                                            'TabKey
            .ShortcutKeyManager.Register(ComponentActions.SelectPreviousControl, Keys.Shift + Keys.Tab)
            Using dttDataTable As DataTable = Fnc_Create_GridDataTable(0)
                .DataSource = dttDataTable
            End Using
        End With
    End Sub

    ''' <summary>
    ''' Builds a template with one header cell and three row cells (checkbox, price, vendor code)
    ''' per row of the header result, cloned from the SKYNY050TColTemp prototypes named …01, then
    ''' binds the grid to it and to an empty table with matching 単価NN and 業者CDNN columns. Each
    ''' header shows that row's KAIGNAME.
    ''' </summary>
    Private Sub Sub_INI_Grid_AddColum(dttAddCol As DataTable)
        Dim tmpTempplate As GrapeCity.Win.MultiRow.Template = New SKYNY050T0()
        Dim tmpColumsTemp As New SKYNY050TColTemp()
        ' The prototypes are cloned once here and again per vendor, so each added cell is its own
        ' instance carrying the prototype's size and style.
        Dim tmpColumHead As GrapeCity.Win.MultiRow.ColumnHeaderCell = CType(tmpColumsTemp.ColumnHeaders(0).Cells("chcヘッダ01").Clone(), GrapeCity.Win.MultiRow.ColumnHeaderCell)
        Dim tmpColumCheck As GrapeCity.Win.MultiRow.CheckBoxCell = CType(tmpColumsTemp.Row.Cells("chkチェック01").Clone(), GrapeCity.Win.MultiRow.CheckBoxCell)
        Dim tmpColumTanka As GrapeCity.Win.MultiRow.InputMan.GcNumberCell = CType(tmpColumsTemp.Row.Cells("gcn単価01").Clone(), GrapeCity.Win.MultiRow.InputMan.GcNumberCell)
        Dim tmpColumGYSCODE As GrapeCity.Win.MultiRow.InputMan.GcNumberCell = CType(tmpColumsTemp.Row.Cells("gcn業者CD01").Clone(), GrapeCity.Win.MultiRow.InputMan.GcNumberCell)
        Dim tmpColumStartPoint As Integer = CintGridTempWidth                                  '可変コラム開始ポイント
        Dim tmpHeadText As String
        Dim tmpColumHeadStartPoint As Integer = CintGridTempColHeadStartPoint
        ' intAddindex is 1-based so the "00" format gives 01, 02 and so on; the data row is read
        ' at intAddindex - 1.
        For intAddindex As Integer = 1 To dttAddCol.Rows.Count
            tmpHeadText = dttAddCol.Rows(intAddindex - 1).Item("KAIGNAME").ToString
            Dim tmpAddColumHead As New GrapeCity.Win.MultiRow.ColumnHeaderCell
            tmpAddColumHead = CType(tmpColumHead.Clone(), GrapeCity.Win.MultiRow.ColumnHeaderCell)
            tmpAddColumHead.Name = "chcヘッダ" & intAddindex.ToString("00")                  'コラム名称を変更
            tmpAddColumHead.Value = tmpHeadText                                                  '表示項目を変更
            ' Headers sit side by side from the fixed start: with a 90-wide prototype header,
            ' vendor 1 is at 642, vendor 2 at 732 and vendor 3 at 822.
            tmpAddColumHead.Location = New System.Drawing.Point(CintGridTempColHeadStartPoint + ((intAddindex - 1) * tmpColumHead.Width), 0)                                        '座標移動
            tmpAddColumHead.TabIndex = CintGridTempHeaderIndex + (intAddindex - 1)
            tmpTempplate.ColumnHeaders(0).Cells.Add(tmpAddColumHead)                                   'テンプレートに追加
            ' Running header end, which becomes the template width after the loop: 642 + 3 × 90 =
            ' 912 for three vendors with a 90-wide header, and 642 when the header result has no
            ' rows.
            tmpColumHeadStartPoint += tmpColumHead.Width

            Dim tmpAddColumCheck As New GrapeCity.Win.MultiRow.CheckBoxCell
            tmpAddColumCheck = CType(tmpColumCheck.Clone(), GrapeCity.Win.MultiRow.CheckBoxCell)
            tmpAddColumCheck.Name = "chkチェック" & intAddindex.ToString("00")                  'コラム名称を変更
            tmpAddColumCheck.Location = New System.Drawing.Point(tmpColumStartPoint, 0)                                                    '座標移動
            ' Each vendor takes three tab stops, so vendor n's cells get their prototype's
            ' TabIndex plus 3 × (n - 1), keeping one vendor's checkbox, price and code together in
            ' tab order.
            tmpAddColumCheck.TabIndex = tmpColumCheck.TabIndex + ((intAddindex - 1) * 3)
            ' The disabled colours show in bulk mode, where Sub_SET_GridEnabled disables these
            ' checkboxes on every row after the first.
            tmpAddColumCheck.Style.DisabledBackColor = SysColor.SpecialBackColor9
            tmpAddColumCheck.Style.DisabledForeColor = SysColor.GridDefaultCellForeColor
            tmpTempplate.Row.Cells.Add(tmpAddColumCheck)                                   'テンプレートに追加
            tmpColumStartPoint += 30

            Dim tmpAddColumTanka As New GrapeCity.Win.MultiRow.InputMan.GcNumberCell
            tmpAddColumTanka = CType(tmpColumTanka.Clone(), GrapeCity.Win.MultiRow.InputMan.GcNumberCell)
            tmpAddColumTanka.Name = "gcn単価" & intAddindex.ToString("00")                      'コラム名称を変更
            tmpAddColumTanka.Location = New System.Drawing.Point(tmpColumStartPoint, 0)                                                        '座標移動
            tmpAddColumTanka.TabIndex = tmpColumTanka.TabIndex + ((intAddindex - 1) * 3)
            ' DataField ties the cell to the 単価NN column that Fnc_Create_GridDataTable makes for
            ' the same count; the checkbox gets no DataField here and is filled cell by cell in
            ' Sub_SET_Display.
            tmpAddColumTanka.DataField = "単価" & intAddindex.ToString("00")                      'データフィールドの設定
            tmpTempplate.Row.Cells.Add(tmpAddColumTanka)                                   'テンプレートに追加
            tmpColumStartPoint += tmpAddColumTanka.Width

            Dim tmpAddColumGYSCODE As New GrapeCity.Win.MultiRow.InputMan.GcNumberCell
            tmpAddColumGYSCODE = CType(tmpColumGYSCODE.Clone(), GrapeCity.Win.MultiRow.InputMan.GcNumberCell)
            tmpAddColumGYSCODE.Name = "gcn業者CD" & intAddindex.ToString("00")                      'コラム名称を変更
            tmpAddColumGYSCODE.Location = New System.Drawing.Point(tmpColumStartPoint, 0)                           '座標移動
            tmpAddColumGYSCODE.TabIndex = tmpColumGYSCODE.TabIndex + ((intAddindex - 1) * 3)
            tmpAddColumGYSCODE.DataField = "業者CD" & intAddindex.ToString("00")                      'データフィールドの設定
            tmpTempplate.Row.Cells.Add(tmpAddColumGYSCODE)                                   'テンプレートに追加
        Next


        tmpTempplate.Width = tmpColumHeadStartPoint
        SetIniGrid_Entry(tmpTempplate, gmrGrid)
        With gmrGrid
            .ShortcutKeyManager.Unregister(Keys.Tab)                                            'TabKey
            .ShortcutKeyManager.Register(ComponentActions.SelectNextControl, Keys.Tab)
            .ShortcutKeyManager.Unregister(Keys.Shift + Keys.Tab)                                            'TabKey
            .ShortcutKeyManager.Register(ComponentActions.SelectPreviousControl, Keys.Shift + Keys.Tab)
            ' The table is built with the same vendor count as the loop, so every added DataField
            ' has a column to bind to.
            Using dttDataTable As DataTable = Fnc_Create_GridDataTable(dttAddCol.Rows.Count)
                .DataSource = dttDataTable
            End Using
        End With

    End Sub

    '********************************************************************************
    '*  処理モード
    '--------------------------------------------------------------------------------
    '*  機能：プロシージャの処理モードを定義します。
    '********************************************************************************
    Private Enum ProcessMode
        ''' <summary>
        ''' Selects which half of Fnc_ControlPracticable runs.
        ''' </summary>
        [End] = 0                                                                   '処理終了
        Begin = 1                                                                   '処理開始
    End Enum

    '********************************************************************************
    '*  処理状態
    '--------------------------------------------------------------------------------
    '*  機能：プロシージャの処理状態を定義します。
    '********************************************************************************
    Private Enum ProcessState
        Off = 0                                                                     '処理状態：未実行
        [On] = 1                                                                    '処理状態：実行中
    End Enum

    ''' <summary>
    ''' Shared by every guarded action; On while one of them is running.
    ''' </summary>
    Private _ProcessState As ProcessState

    ''' <summary>
    ''' Guards an action against re-entry: Begin returns On when an action is already running so the
    ''' caller exits; otherwise it sets the state to On, turns KeyPreview on and shows the wait
    ''' cursor. End reverses this. Callers put End in a Finally block so the state is reset even
    ''' when the action throws.
    ''' </summary>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        If (enmMode = ProcessMode.Begin) Then

            '  多重起動チェック

            If (_ProcessState = ProcessState.[On]) Then
                Fnc_ControlPracticable = ProcessState.[On]                          '処理状態：実行中(多重起動)
                Exit Function
            End If

            '  コントロール実行可能化処理

            _ProcessState = ProcessState.[On]                                       '処理状態：実行中
            Me.KeyPreview = True                                                    'フォームのキープレビュー許可
            Me.Cursor = Cursors.WaitCursor                                          'カーソル
            Me.Refresh()                                                            '再描画

        ElseIf enmMode = ProcessMode.[End] Then

            '  コントロール実行不可化処理

            Me.Cursor = Cursors.Default                                             'カーソル
            ' DoEvents runs while KeyPreview is still on, so key presses queued during the action
            ' pass through Form_KeyDown, which marks them handled, before preview is switched off.
            Application.DoEvents()                                                  'メッセージキュー解放
            Me.KeyPreview = False                                                   'フォームのキープレビュー禁止
            _ProcessState = ProcessState.Off                                        '処理状態：未実行

        End If

        ' Both paths return Off; only the re-entry case above returns On.
        Fnc_ControlPracticable = ProcessState.Off                                   '処理状態：未実行

    End Function

    '********************************************************************************
    '*  イベント     : GcShortcut1_ShortcutKeyDown
    '--------------------------------------------------------------------------------
    '*  機能         : ファンクションキー押下時に対応するボタンを押下します。
    '********************************************************************************
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Only the active form responds, so this form's buttons are not clicked while another form
        ' has focus. Each key goes through PerformClick and therefore through the same guard as a
        ' mouse click.
        If Me Is Form.ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F5
                    gcb一括選定処理.PerformClick()
                Case Keys.F6
                    gcb登録.PerformClick()
                Case Keys.F8
                    gcb再試.PerformClick()
                Case Keys.F9
                    gcb取消.PerformClick()
                Case Keys.F10
                    gcb終了.PerformClick()
            End Select
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' F5 path: FLG_Fkey is set before the grid is switched to bulk mode and stays set after End,
    ''' so later grid clicks are treated as bulk selection.
    ''' </summary>
    Private Sub gcb一括更新_Click(sender As Object, e As EventArgs) Handles gcb一括選定処理.Click
        Try
            Select Case Fnc_ControlPracticable(ProcessMode.Begin)
                Case ProcessState.[On]                                              'コントロール実行不可
                    Exit Sub
            End Select

            Try
                FLG_Fkey = True
                Sub_ACT_一括選定()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.[End])
            End Try
        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F6 path; it leaves FLG_Fkey unchanged, so Sub_ACT_登録 picks its confirmation branch from the
    ''' current mode.
    ''' </summary>
    Private Sub gcb更新_Click(sender As Object, e As EventArgs) Handles gcb登録.Click
        Try
            Select Case Fnc_ControlPracticable(ProcessMode.Begin)
                Case ProcessState.[On]                                              'コントロール実行不可
                    Exit Sub
            End Select

            Try
                Sub_ACT_登録()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.[End])
            End Try
        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb再試_Click(sender As Object, e As EventArgs) Handles gcb再試.Click
        Try
            Select Case Fnc_ControlPracticable(ProcessMode.Begin)
                Case ProcessState.[On]                                              'コントロール実行不可
                    Exit Sub
            End Select

            Try
                Sub_ACT_再試()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.[End])
            End Try
        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Passes True so Sub_ACT_取消 asks for confirmation before clearing.
    ''' </summary>
    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click
        Try
            Select Case Fnc_ControlPracticable(ProcessMode.Begin)
                Case ProcessState.[On]                                              'コントロール実行不可
                    Exit Sub
            End Select

            Try
                Sub_ACT_取消(True)
            Finally
                Call Fnc_ControlPracticable(ProcessMode.[End])
            End Try
        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Not wrapped in the re-entry guard; the close goes through the confirmation in
    ''' Form_FormClosing.
    ''' </summary>
    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        Try
            Sub_ACT_終了()
        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A second close path: when a previewed message has F10 in WParam and message code 260, the
    ''' form is closed directly. The flag is cleared on every call before the message is passed on
    ''' to the base class.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean

        If m.WParam = Windows.Forms.Keys.F10 AndAlso
            isF10_Processed = False AndAlso
            m.Msg = 260 Then
            Call Sub_ACT_終了()

        End If
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)

    End Function



#Region " Form イベント "

    '********************************************************************************
    '*  イベント     : Form_Load
    '--------------------------------------------------------------------------------
    '*  機能         : 初期処理である Form_Load イベントを記述します。
    '********************************************************************************
    Private Sub Form_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Start-up order: form styling and shortcuts, title, an empty base grid, a cleared header
        ' and body, then the FDPARAF lookup for the target month. The header and buttons are
        ' enabled only after that lookup succeeds, and the grid stays disabled until a category is
        ' loaded.
        Try
            '****************************************************
            '*  コントロール設定
            '****************************************************

            'フォームコントロール設定
            SetIniForm(Me, GcStylePlus1)
            '*************************************************
            '　ショートカットキーー設定
            Call Sub_INI_Shortcut()
            '****************************************************
            '*  フォームタイトル設定
            '****************************************************

            Text = FormTitle

            '****************************************************
            '*  画面項目の初期化
            '****************************************************
            '表示部画面制御設定
            Call Sub_INI_Grid()
            'ヘッダ部画面制御設定
            Call Sub_CLR_Head()
            Call Sub_CLR_Body()

            '  EVENT処理続行

            Select Case Fnc_CLR_Title_INIT()
                ' A failed FDPARAF read shows the message, marks the start-up error so closing
                ' skips its confirmation, and closes the form before it is shown.
                Case Is <> Returns.Err_Nml                                          '処理時エラー


                        SysMsg.MessageID = ID.情報コード_1006
                        SysMsg.MessageItem1 = "処理できません。" & Chars.CrLf & "管理情報の入札運用パターンを設定して再実行して下さい。"

                        SysMsg.MessageItem2 = ProgramName
                        SysMsg.MessageDsp()

                    FLG_起動エラー = True
                    Call Me.Close()
                    Exit Sub

            End Select
            cntHead.Enabled = True
            cntButtons1.Enabled = True
            Show()                                                                  'フォームの表示
            Me.Focus()
            ' PobjTopControl is where cancel, retry and the no-data message send focus back.
            PobjTopControl = gcnH見積分類
            PobjTopControl.Focus()                                                     'フォーカスセット
            gmrGrid.Enabled = False
            SelectText(Me)
        Catch ex As Exception

            Call ErrMsgDsp(ex)

        End Try

    End Sub

    '********************************************************************************
    '*  イベント     : Form_KeyDown
    '--------------------------------------------------------------------------------
    '*  機能         : キー入力制御処理である Form_KeyDown イベントを記述します。
    '********************************************************************************
    Private Sub Form_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' With KeyPreview on during an action, this swallows key presses before the focused
            ' control gets them.
            e.Handled = True

        Catch ex As Exception

            Call ErrMsgDsp(ex)

        End Try

    End Sub

    '********************************************************************************
    '*  イベント     : Form_FormClosing
    '--------------------------------------------------------------------------------
    '*  機能         : 終了処理である Form_FormClosing イベントを記述します。
    '********************************************************************************
    Private Sub Form_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A close already cancelled elsewhere is left alone. After a start-up error the form
            ' closes without asking; otherwise it closes only when the confirmation returns OK.
            If e.Cancel = False Then

                '  画面のDispose処理

                If FLG_起動エラー = True Then
                    Call Sub_Dispose()
                Else
                    '  終了確認・確認メッセージ表示
                    If AskMsg.CloseMessageDsp(Text) = Windows.Forms.DialogResult.OK Then
                        Call Sub_Dispose()

                    Else
                        e.Cancel = True                                             'イベントキャンセル
                    End If
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    '********************************************************************************
    '*  イベント     : Form_Resize
    '--------------------------------------------------------------------------------
    '*  機能         : サイズ変更イベントである Form_Resize イベントを記述します。
    '********************************************************************************
    Private Sub Form_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Try

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region " GcStylePlus1 イベント "

    '********************************************************************************
    '*  イベント     : GcStylePlus1_StyleChanged
    '--------------------------------------------------------------------------------
    '*  機能         : スタイル適用時のイベントである GcStylePlus1_StyleChanged イベントを記述します。
    '********************************************************************************
    Private Sub GcStylePlus1_StyleChanged(sender As System.Object, e As GrapeCity.Win.Components.StyleChangedEventArgs) Handles GcStylePlus1.StyleChanged
        Try
        Catch ex As Exception

        End Try

    End Sub

#End Region


#Region " Form イベントルーチン "

    '********************************************************************************
    '*  機能         : パネル 選択イベント発生時処理記入ルーチン
    '********************************************************************************
    Private Sub Panel_Enter(sender As System.Object, e As System.EventArgs)
        Try
            Sub_SET_Buttom()
        Catch ex As Exception

            Call ErrMsgDsp(ex)

        End Try

    End Sub

    Private Sub Head_Controls_Enter(sender As System.Object, e As System.EventArgs) Handles gcnH見積分類.Enter
        Try
            Sub_SET_Buttom()
        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the category field opens the search dialog.
    ''' </summary>
    Private Sub Head_Controls_DoubleClick(sender As System.Object, e As System.EventArgs) Handles gcnH見積分類.DoubleClick
        Try
            If sender Is gcnH見積分類 Then
                Call Sub_ACT_検索()
            End If
        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Plain Enter (no Alt, Ctrl or Shift) on the category field validates it and loads the grid
    ''' under the re-entry guard; the buttons are refreshed afterwards because focus may have moved
    ''' into the grid.
    ''' </summary>
    Private Sub Head_Controls_KeyDown(sender As System.Object, e As KeyEventArgs) Handles gcnH見積分類.KeyDown
        Try
            If sender Is gcnH見積分類 Then
                If e.KeyCode = Keys.Return And Not e.Alt And Not e.Control And Not e.Shift Then

                    e.Handled = True

                    Select Case Fnc_ControlPracticable(ProcessMode.Begin)

                        Case ProcessState.[On]                                      'コントロール実行不可

                            Exit Sub

                    End Select

                    Try
                        Call Sub_Head_最終項目Entter()
                    Finally

                        Call Fnc_ControlPracticable(ProcessMode.[End])
                        Sub_SET_Buttom()
                    End Try


                End If
            End If


        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any change to the category text drops the loaded rows and the vendor columns, so the grid
    ''' never shows lines for a different code than the field.
    ''' </summary>
    Private Sub gcnH見積分類_TextChanged(sender As System.Object, e As System.EventArgs) Handles gcnH見積分類.TextChanged
        Sub_CLR_Body()
    End Sub

    Private Sub gmrGrid_Enter(sender As Object, e As System.EventArgs) Handles gmrGrid.Enter
        Try
            ' Entering the grid always starts at the first displayed cell.
            gmrGrid.CurrentCellPosition = gmrGrid.FirstDisplayedCellPosition
            Sub_SET_Buttom()
        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gmrGrid_CellEnter(sender As Object, e As CellEventArgs) Handles gmrGrid.CellEnter
        Try

            intRIndex = gmrGrid.CurrentCellPosition.RowIndex
            intCIndex = gmrGrid.CurrentCellPosition.CellIndex
            strCName = gmrGrid.CurrentCellPosition.CellName

        Catch ex As Exception

            Call ErrMsgDsp(ex)

        End Try
    End Sub

    ''' <summary>
    ''' In bulk mode a click on a checkbox ticks the same vendor on the other rows and registers at
    ''' once. Otherwise every click runs Sub_Chk_CheckBox, which acts only when the current cell
    ''' name starts with the checkbox prefix.
    ''' </summary>
    Private Sub gmrGrid_CellClick(sender As Object, e As CellEventArgs) Handles gmrGrid.CellClick
        If FLG_Fkey Then
            If TypeOf (gmrGrid.CurrentCell) Is CheckBoxCell Then
                Sub_Change_CheckBox()
                Sub_ACT_登録()
            End If
        Else
            Sub_Chk_CheckBox()
        End If
    End Sub

    ''' <summary>
    ''' Handled exactly like a single click.
    ''' </summary>
    Private Sub gmrGrid_CellDoubleClick(sender As Object, e As CellEventArgs) Handles gmrGrid.CellDoubleClick
        If FLG_Fkey Then
            If TypeOf (gmrGrid.CurrentCell) Is CheckBoxCell Then
                Sub_Change_CheckBox()
                Sub_ACT_登録()
            End If
        Else
            Sub_Chk_CheckBox()
        End If
    End Sub

    ''' <summary>
    ''' Checkbox cells show the selection colours while being edited and go back to their template
    ''' colours (Color.Empty) when editing ends.
    ''' </summary>
    Private Sub gmrGrid_CellBeginEdit(sender As Object, e As CellBeginEditEventArgs) Handles gmrGrid.CellBeginEdit
        If TypeOf (gmrGrid.CurrentCell) Is CheckBoxCell Then
            gmrGrid.CurrentCell.Style.BackColor = SysColor.GridSelectionBackColor
            gmrGrid.CurrentCell.Style.ForeColor = SysColor.GridSelectionForeColor
        End If
    End Sub

    Private Sub gmrGrid_CellEndEdit(sender As Object, e As CellEndEditEventArgs) Handles gmrGrid.CellEndEdit
        If TypeOf (gmrGrid.CurrentCell) Is CheckBoxCell Then
            gmrGrid.CurrentCell.Style.BackColor = Color.Empty
            gmrGrid.CurrentCell.Style.ForeColor = Color.Empty
        End If
    End Sub

    ''' <summary>
    ''' Editing controls can be shown again and again; removing the handler before adding it keeps
    ''' exactly one editingControl_KeyDown subscription per control.
    ''' </summary>
    Private Sub gmrGrid_EditingControlShowing(sender As Object, e As EditingControlShowingEventArgs) Handles gmrGrid.EditingControlShowing
        Try
            Dim ctl As Control = e.Control
            If ctl IsNot Nothing Then
                ' 既定のKeyDown解除 
                RemoveHandler ctl.KeyDown, AddressOf editingControl_KeyDown
                ' Tab動作を追加する。 
                AddHandler ctl.KeyDown, AddressOf editingControl_KeyDown
            End If
        Catch ex As Exception

            Call ErrMsgDsp(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Controls - KeyDown(入力コントロール)処理: Enter commits the reason and moves on; the arrows
    ''' leave the cell (Left and Right only at the ends of the text).
    ''' </summary>
    Private Sub editingControl_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            ' Every kind of editor, not only text boxes, takes this path. The flag is set before
            ' the commit.
            If e.KeyCode = Keys.Enter Then
                FLG_Gridチェック済 = True
                e.Handled = True
                gmrGrid.CommitEdit()
                SelectionActions.MoveToNextCell.Execute(gmrGrid)

            ElseIf TypeOf sender Is GrapeCity.Win.MultiRow.InputMan.GcTextBoxEditingControl Then
                Dim editingControl As GrapeCity.Win.MultiRow.InputMan.GcTextBoxEditingControl = DirectCast(sender, GrapeCity.Win.MultiRow.InputMan.GcTextBoxEditingControl)
                Select Case e.KeyCode
                    Case Keys.Up
                        e.Handled = True
                        SelectionActions.MoveUp.Execute(gmrGrid)
                    Case Keys.Down
                        e.Handled = True
                        SelectionActions.MoveDown.Execute(gmrGrid)
                    Case Keys.Left
                        If editingControl.SelectionStart <> 0 Then Exit Select
                        e.Handled = True
                        gmrGrid.EndEdit()
                        SelectionActions.MoveLeft.Execute(gmrGrid)
                    Case Keys.Right
                        If editingControl.SelectionStart <> editingControl.TextLength Then Exit Select
                        e.Handled = True
                        gmrGrid.EndEdit()
                        SelectionActions.MoveRight.Execute(gmrGrid)
                End Select
            End If
        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Grid keyboard navigation, applied only while the grid is the active control. On a checkbox,
    ''' Enter and Right either move to the next cell or, on the last vendor column, jump to the
    ''' KAIRIYUU cell of the next row (row 0 after the last row); both keys are always consumed
    ''' there. On other cells, Enter and F2 start editing and Left moves back.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim KeyNum As System.Windows.Forms.Keys

        KeyNum = keyData And Keys.KeyCode

        If ActiveControl.Name = "gmrGrid" Then
            If TypeOf (gmrGrid.CurrentCell) Is CheckBoxCell Then

                If KeyNum = Keys.Enter Or KeyNum = Keys.Right Then
                    ' The two-digit suffix of the cell name is compared with the vendor count:
                    ' with 3 vendors, chkチェック03 matches "03" and jumps to the next row, while
                    ' chkチェック02 moves on to the next cell.
                    If StrRightB(strCName, 2) = Pint可変列数.ToString("00") Then
                        ' In bulk mode the other rows are locked, so no jump is made and the key
                        ' is simply consumed.
                        If FLG_一括選定 = False Then
                            If intRIndex = gmrGrid.RowCount - 1 Then
                                gmrGrid.CurrentCell = gmrGrid.Rows(0).Cells(GridCell名.KAIRIYUU)
                            Else
                                gmrGrid.CurrentCell = gmrGrid.Rows(intRIndex + 1).Cells(GridCell名.KAIRIYUU)
                            End If
                        End If
                    Else
                        SelectionActions.MoveToNextCell.Execute(gmrGrid)
                    End If

                    Return True
                End If
            ElseIf KeyNum = Keys.Enter Or KeyNum = Keys.F2 Then
                gmrGrid.BeginEdit(True)
                Return True
            ElseIf KeyNum = Keys.Left Then
                ' Left on row 0's KAIRIYUU cell is swallowed because nothing comes before it; on
                ' later rows it moves back as on any other cell.
                If StrLeftB(strCName, 11) = GridCell名.KAIRIYUU Then
                    If intRIndex = 0 Then
                        Return True
                    Else
                        SelectionActions.MoveToPreviousCell.Execute(gmrGrid)

                        Return True
                    End If
                Else
                    SelectionActions.MoveToPreviousCell.Execute(gmrGrid)

                    Return True
                End If
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region

#Region " Form サブルーチン "

    '********************************************************************************
    '*  機能         : 画面のDispose処理
    '********************************************************************************
    Private Sub Sub_Dispose()

    End Sub

#End Region

#Region " Form 処理ルーチン "

    '********************************************************************************
    '*  機能     :  読込処理
    '********************************************************************************
    Private Sub Sub_ACT_読込()
        ' An empty line result shows the no-data message and sends focus back to the category; any
        ' other failure shows a read error. On success the grid is enabled with the cursor on row
        ' 0's KAIRIYUU cell and the header is locked, so changing the category needs retry or
        ' cancel.
        Select Case Fnc_DB_Read()
            Case Returns.Err_Nml
            Case Returns.Err_Empty
                '該当データなし
                    SysMsg.MessageID = ID.エラー_5901
                    SysMsg.MessageItem1 = "該当データがありません。"
                    SysMsg.MessageItem2 = ProgramName
                    SysMsg.MessageDsp()
                    PobjTopControl.Focus()
                    Exit Sub
            Case Else
                '処理時エラー
                    SysMsg.MessageID = ID.エラー_2013
                    SysMsg.MessageItem1 = "読込"
                    SysMsg.MessageDsp()
                Exit Sub
        End Select

        gmrGrid.Enabled = True
        gmrGrid.Focus()
        gmrGrid.CurrentCell = gmrGrid.Rows(0).Cells(GridCell名.KAIRIYUU)
        cntHead.Enabled = False
        SelectText(Me)
    End Sub

    '********************************************************************************
    '*  機能     :  見積分類選択処理
    '********************************************************************************
    Private Sub Sub_ACT_検索()
        '   検索変数宣言
        Dim enRSLT As Returns_Search = Returns_Search.Err_Event

        '   起動元オブジェクトが見積分類オブジェクトの場合
        If Me.ActiveControl Is gcnH見積分類 Then

            ' The search dialog fills ents when the user confirms (PushOK); the chosen code is
            ' written to the field and validated at once, which also shows its name.
            Using ents As New FDHOUKOK
                Using objCom As New Search
                    enRSLT = objCom.search報告書区分一覧(6, ents)
                End Using

                Select Case enRSLT
                    Case Returns_Search.PushOK
                        gcnH見積分類.Value = ents.HOUCODE                         '見積分類コード
                        Call Fnc_CHK_H見積分類()
                    Case Else
                        '処理なし

                End Select
            End Using
        End If

        SelectText(Me)

    End Sub


    ''' <summary>
    ''' Saves the selections. Pending edits are committed first so the last typed value is included.
    ''' In bulk mode only a confirmation is shown; otherwise Fnc_CHK_Body chooses between a warning
    ''' about rows that have prices but no choice and the normal confirmation, and OK on either one
    ''' goes ahead.
    ''' </summary>
    Private Sub Sub_ACT_登録()


        Dim dttDA_DATA As DataTable
        Dim bytRslt As DialogResult

        gmrGrid.CommitEdit()
        If gmrGrid.Rows.Count = 0 Then
                SysMsg.MessageID = ID.エラー_5901
                SysMsg.MessageItem1 = "該当データがありません。"
                SysMsg.MessageItem2 = ProgramName
                SysMsg.MessageDsp()
                PobjTopControl.Focus()
                Exit Sub
        End If
        If FLG_Fkey Then
                SysMsg.MessageID = ID.確認_2903
                SysMsg.MessageItem1 = "登録します。"
                SysMsg.MessageItem2 = ProgramName
                bytRslt = SysMsg.MessageDsp


        Else
            If Fnc_CHK_Body() <> Returns.Err_Nml Then
                    SysMsg.MessageID = ID.警告_2904
                    SysMsg.MessageItem1 = "選択確定していない食品があります。"
                    SysMsg.MessageItem2 = ProgramName
                    bytRslt = SysMsg.MessageDsp()


            Else
                    SysMsg.MessageID = ID.確認_2903
                    SysMsg.MessageItem1 = "登録します。"
                    SysMsg.MessageItem2 = ProgramName
                    bytRslt = SysMsg.MessageDsp


            End If
        End If


        ' On OK the ticked vendors are packed into the save table and sent; FLG_Fkey is cleared in
        ' Finally whatever the outcome, and the screen is then reset without asking, so the screen
        ' is cleared after a failed save as well.
        If bytRslt = System.Windows.Forms.DialogResult.OK Then

            dttDA_DATA = Fnc_Create_CommitDataTable()
            dttDA_DATA = Fnc_Insert_CommitDataTable(dttDA_DATA)

            Using CommDA As New DataAccess
                Try
                    '見積開示データの作成
                    If Fnc_DB_Set開示データ(dttDA_DATA, CommDA) <> Returns.Err_Nml Then
                        '登録処理時エラー
                            SysMsg.MessageID = ID.エラー_2009
                            SysMsg.MessageDsp()
                    End If
                Catch ex As Exception
                    Call ErrMsgDsp(ex)
                Finally
                    FLG_Fkey = False

                End Try

            End Using

            Sub_ACT_取消(False)

        Else
            ' Declining during bulk selection reloads from the database, discarding the ticks
            ' Sub_Change_CheckBox spread, and leaves bulk mode.
            If FLG_Fkey Then
                Sub_ACT_読込()
                FLG_Fkey = False
                FLG_一括選定 = False
                Sub_SET_Buttom()
            End If
        End If

        SelectText(Me)


    End Sub

    ''' <summary>
    ''' Enters bulk mode: clears row 0's reason and checks, locks every later row, refreshes the
    ''' buttons and tells the user to tick the vendor on the first row, then enables the grid with
    ''' the cursor on row 0's KAIRIYUU cell. With an empty grid the cursor is not placed.
    ''' </summary>
    Private Sub Sub_ACT_一括選定()
        Sub_SET_GridEnabled()

        Sub_SET_Buttom()
        'メッセージ
            SysMsg.MessageID = ID.エラー_5901
            SysMsg.MessageItem1 = "一括選定処理を行います。" & _
                            Chars.CrLf & Chars.CrLf & _
                            "一括選定する業者の1行目のチェックボックスにチェックを付けてください。"
            SysMsg.MessageItem2 = ProgramName
            SysMsg.MessageDsp()

        gmrGrid.Enabled = True
        cntHead.Enabled = False
        gmrGrid.Focus()
        If gmrGrid.RowCount > 0 Then
            gmrGrid.CurrentCell = gmrGrid.Rows(0).Cells(GridCell名.KAIRIYUU)
        End If
        Call SelectText(Me)
    End Sub

    ''' <summary>
    ''' Returns to the header without clearing: the loaded rows stay visible in the disabled grid,
    ''' and both bulk flags are cleared.
    ''' </summary>
    Private Sub Sub_ACT_再試()
        Try
            cntHead.Enabled = True
            PobjTopControl.Focus()
            gmrGrid.Enabled = False
        Finally
            FLG_Fkey = False
            FLG_一括選定 = False
            Call SelectText(Me)
        End Try


    End Sub


    '********************************************************************************
    '*  機能     :  取消処理
    '********************************************************************************
    Private Sub Sub_ACT_取消(ByVal blnMsg As Boolean)

        ' With blnMsg False, as after a save, the reset runs without asking.
        If blnMsg Then
            ' 確認メッセージ表示

                SysMsg.MessageID = ID.確認_2903
                SysMsg.MessageItem1 = "処理の取消を行います。"
                SysMsg.MessageItem2 = ProgramName
                If SysMsg.MessageDsp() <> Windows.Forms.DialogResult.OK Then

                    '  その他の場合は中止

                    Exit Sub

                End If

        End If
        ' The body is cleared before the header; resetting the header value can raise TextChanged,
        ' which calls Sub_CLR_Body again, and that call does nothing once the grid has no rows.
        Sub_CLR_Body()
        Sub_CLR_Head()
        cntHead.Enabled = True
        PobjTopControl.Focus()
        gmrGrid.Enabled = False
        FLG_Fkey = False
        FLG_一括選定 = False
        Call SelectText(Me)
    End Sub

    '********************************************************************************
    '*  機能     :  終了処理
    '********************************************************************************
    Private Sub Sub_ACT_終了()
        ' Close triggers the confirmation in Form_FormClosing.
        FLG_Gridチェック済 = True
        Close()                                                                 'フォームを閉じる

    End Sub

#End Region

#Region " Form チェックルーチン "

    '********************************************************************************
    '*  機能         : 見出し部入力チェック処理
    '********************************************************************************
    Private Function Fnc_CHK_Head() As Returns
        ' Only the category is checked; Err_Event stops Sub_Head_最終項目Entter before any read.
        If Fnc_CHK_H見積分類() <> Returns.Err_Nml Then
            Return Returns.Err_Event
        End If

        Return Returns.Err_Nml
    End Function

    '********************************************************************************
    '*  機能         : キー入力チェック処理
    '********************************************************************************
    Private Function Fnc_CHK_H見積分類() As Returns
        ' Looks the code up with GetFDHOUKOK using selector 6, the same one the search dialog
        ' uses, and shows HOUNAME. The Tag holds the error marker during the lookup and the code
        ' only on success, and the name is blanked first, so a failed lookup leaves no valid
        ' category on screen.
        Dim intVal As Integer
        Dim intPreVal As Integer


        '   変数値の取得
        intVal = ObjToInt(gcnH見積分類.Value)
        intPreVal = ObjToInt((gcnH見積分類).Tag)

        '   タグ情報のクリア
        gcnH見積分類.Tag = CintTagErr_数値コード

        '   表示項目のクリア
        gcfH見積分類名.Text = String.Empty

        '   データ読込
        Using entsFDHOUKOK As New FDHOUKOK()
            Using commCustom As New Master()
                Select Case commCustom.GetFDHOUKOK(6, intVal, entsFDHOUKOK)

                    Case Returns.Err_Nml
                        gcfH見積分類名.Text = entsFDHOUKOK.HOUNAME

                    Case Else
                        gcfH見積分類名.Text = String.Empty
                        gcnH見積分類.Focus()
                        'メッセージ［該当のデータがありません］(2002)を表示し処理を抜ける
                        SysMsg.MessageID = ID.エラー_2002
                        SysMsg.MessageItem1 = "見積分類"
                        SysMsg.MessageDsp()

                        ' Focus goes back to the field before the message so the user can correct
                        ' the code.
                        Return Returns.Err_Event
                End Select
            End Using
        End Using

        gcnH見積分類.Tag = intVal

        Return Returns.Err_Nml
    End Function


    '********************************************************************************
    '*  機能     :  入力チェック処理
    '********************************************************************************
    Private Function Fnc_CHK_Body() As Returns

        If Fnc_CHK_Grid() <> Returns.Err_Nml Then
            Return Returns.Err_Event
        End If

        Return Returns.Err_Nml

    End Function

    '********************************************************************************
    '*  機能     :  明細選定チェック処理
    '********************************************************************************
    Private Function Fnc_CHK_Grid() As Returns
        ' Returns Err_Event when any row has a nonzero price for at least one vendor but no vendor
        ' ticked. The vendor loop stops at the first tick, so a ticked row is never flagged, and a
        ' row whose prices are all 0 passes without a tick. Example: prices 0, 120, 0 with no
        ' ticks is flagged; the same prices with vendor 2 ticked pass.
        Dim mod_bln指名 As Boolean = False
        Dim mod_bln単価 As Boolean = False
        Dim mod_bln除外 As Boolean = False

        gmrGrid.CommitEdit()

        With gmrGrid
            For intindex As Integer = 0 To .RowCount - 1

                mod_bln単価 = False
                mod_bln指名 = False
                For intColindex As Integer = 1 To Pint可変列数
                    If ObjToDec(.Rows(intindex).Cells(GridCell名.単価 & intColindex.ToString("00")).Value) <> 0 Then
                        mod_bln単価 = True
                    End If

                    ' チェックボックス
                    If CBool(.Rows(intindex).Cells(GridCell名.チェック & intColindex.ToString("00")).Value) Then
                        mod_bln指名 = True
                        Exit For
                    End If
                Next
                If mod_bln単価 = True And mod_bln指名 = False Then
                    mod_bln除外 = True
                End If
            Next
        End With
        If mod_bln除外 Then
            Return Returns.Err_Event
        End If

        Return Returns.Err_Nml
    End Function

#End Region

#Region " Form データ入出力ルーチン "

    '********************************************************************************
    '*  機能     :  DB読込処理
    '********************************************************************************
    Private Function Fnc_DB_Read() As Returns
        Dim bytCnt As Integer = 0
        ' Two reads through one connection: SKYNY050S000GetHeader returns one row per vendor and
        ' drives the grid rebuild and Pint可変列数; SKYNY050S100GetRow then returns the lines, taking
        ' that vendor count as a parameter, and fills the grid. An empty vendor list continues
        ' with count 0; only an empty line list returns Err_Empty.
        Pint可変列数 = 0
        Using commDA As New DataAccess()
            Using paramList As New DataParam_SQLServer()

                Using dt As New DataTable
                    Dim Value As Date

                    ' The month date is built as year/month/01; if it cannot be parsed, the fixed
                    ' fallback string is passed instead of failing.
                    If ObjTryToDate(PintYear & "/" & PintMonth & "/" & "01", Value) = Returns.Err_Nml Then
                        paramList.Add_In("@i対象年月", Value)
                    Else
                        paramList.Add_In("@i対象年月", "1900/01/01")
                    End If
                    paramList.Add_In("@i見積分類", ObjToInt(gcnH見積分類.Value))

                    Select Case commDA.SP_GetData("SKYNY050S000GetHeader", paramList, dt)
                        Case Returns.Err_Nml
                            ' The grid is rebuilt from the header rows before the count is stored;
                            ' Sub_INI_Grid_AddColum takes its count from the table itself.
                            Sub_INI_Grid_AddColum(dt)
                            bytCnt = dt.Rows.Count
                            Pint可変列数 = bytCnt
                        Case Returns.Err_Empty
                            '該当データなしの場合は処理続行
                        Case Else
                            Return Returns.Err_Event
                    End Select
                End Using

                Using dt As New DataTable
                    ' The parameters are cleared and added again because the second procedure also
                    ' takes the vendor count.
                    paramList.Item.Clear()
                    paramList.Add_In("@i可変列数", bytCnt)
                    Dim Value As Date
                    If ObjTryToDate(PintYear & "/" & PintMonth & "/" & "01", Value) = Returns.Err_Nml Then

                        paramList.Add_In("@i対象年月", Value)
                    Else
                        paramList.Add_In("@i対象年月", "1900/01/01")
                    End If
                    paramList.Add_In("@i見積分類", ObjToInt(gcnH見積分類.Value))

                    Select Case commDA.SP_GetData("SKYNY050S100GetRow", paramList, dt)
                        Case Returns.Err_Nml
                            Sub_SET_Display(dt)
                        Case Returns.Err_Empty
                            Return Returns.Err_Empty
                        Case Else
                            Return Returns.Err_Event
                    End Select


                End Using
            End Using
        End Using

        Return Returns.Err_Nml
    End Function

    '********************************************************************************
    '*  機能     :  見積開示データ生成処理
    '********************************************************************************
    Private Function Fnc_DB_Set開示データ(ByVal dttData As DataTable, ByRef objDA As DataAccess) As Returns


        ' Sends the whole save table as one parameter together with the category and the month
        ' date. Here the date is made with CDate, so an invalid year or month throws instead of
        ' falling back, and Sub_ACT_登録 catches that exception and shows it.
        Using paramList As New DataParam_SQLServer()
            paramList.Add_In("@iDATA", dttData)
            paramList.Add_In("@i見積分類", ObjToInt(gcnH見積分類.Value))
            paramList.Add_In("@i対象年月", CDate(PintYear & "/" & PintMonth & "/01"))
            Select Case objDA.SP_Execute("SKYNY050S200Set見積開示確定データ", paramList)
                Case Returns.Err_Nml
                    Return Returns.Err_Nml
                Case Else
                    Return Returns.Err_Event
            End Select

        End Using


    End Function

    '******************************************************************************
    '*  機能         : コントロール色設定処理
    '--------------------------------------------------------------------------------
    '*  機能詳細     : 
    '*  関 数 説 明  : 通常、エラーに応じたコントロール色を設定し、現在の色を記憶
    '*    第1引数    : 対象コントロールオブジェクト
    '*    第2引数    : エラー状態
    '******************************************************************************
    Private Sub Sub_SET_CtrlColor(ByVal objGcEdiror As GrapeCity.Win.Editors.EditBase, ByVal IsError As Boolean)

        ' Sets both the normal and the disabled colours so the state stays visible when the editor
        ' is disabled, then stores the colours applied.
        If IsError Then
            objGcEdiror.BackColor = Color_Err_BackColor
            objGcEdiror.ForeColor = Color_Err_ForeColor
            objGcEdiror.DisabledBackColor = Color_Err_BackColor
            objGcEdiror.DisabledForeColor = Color_Err_ForeColor
        Else
            objGcEdiror.BackColor = Color_Def_BackColor
            objGcEdiror.ForeColor = Color_Def_ForeColor
            objGcEdiror.DisabledBackColor = Color_Def_BackColor
            objGcEdiror.DisabledForeColor = Color_Def_ForeColor
        End If

        Color_Tag_BackColor = objGcEdiror.BackColor                             '色保存
        Color_Tag_ForeColor = objGcEdiror.ForeColor

    End Sub

    '********************************************************************************
    '*  機能     :  消去処理（ヘッダー）
    '********************************************************************************
    Private Sub Sub_CLR_Head()

        ' Resets the category to 0 and shows the HOUNAME the entity holds after a lookup of code
        ' 0.
        gcnH見積分類.Value = 0
        Using entsFDHOUKOK As New FDHOUKOK()
            Using commCustom As New Master()
                commCustom.GetFDHOUKOK(6, ObjToInt(gcnH見積分類.Value), entsFDHOUKOK)
                gcfH見積分類名.Text = entsFDHOUKOK.HOUNAME

            End Using
        End Using

    End Sub

    '********************************************************************************
    '*  機能     :  消去処理(ボディ部)
    '********************************************************************************
    Private Sub Sub_CLR_Body()
        '  内訳GRID部
        If gmrGrid.RowCount > 0 Then


            ' Runs only when rows exist: it clears the rows of the bound table and rebinds the
            ' base template, which removes every vendor column.
            Using dttGrid As DataTable = CType(gmrGrid.DataSource, DataTable)

                dttGrid.Rows.Clear()
            End Using
            Sub_INI_Grid()
        End If

    End Sub

    Private Sub Sub_SET_Buttom()
        ' While focus is in the header every button is enabled. In the grid during bulk selection
        ' the bulk and register buttons are disabled, because ticking on row 0 already registers;
        ' otherwise every button is enabled.
        If cntHead.Contains(Me.ActiveControl) Then
            gcb一括選定処理.Enabled = True
            gcb登録.Enabled = True
            gcb再試.Enabled = True
            gcb取消.Enabled = True
            gcb終了.Enabled = True

        Else
            If FLG_Fkey Then
                gcb一括選定処理.Enabled = False
                gcb登録.Enabled = False
                gcb再試.Enabled = True
                gcb取消.Enabled = True
                gcb終了.Enabled = True

            Else
                gcb一括選定処理.Enabled = True
                gcb登録.Enabled = True
                gcb再試.Enabled = True
                gcb取消.Enabled = True
                gcb終了.Enabled = True

            End If
        End If
    End Sub


    '******************************************************************************
    '*  機能         : 表示データセット
    '--------------------------------------------------------------------------------
    '*  機能詳細     : 取得データをグリッドに表示する
    '*  関 数 説 明  : 無し
    '*    第1引数    : データテーブル(明細情報)
    '******************************************************************************
    Private Sub Sub_SET_Display(ByVal dttDT As DataTable)

        '  内訳グリッド
        gmrGrid.DataSource = Fnc_SET_GridColumns(dttDT)
        ' Binds the read result after dropping columns the grid schema does not know, then copies
        ' each row's integer チェックNN value into the matching checkbox cell, nonzero as ticked and 0
        ' as unticked. Grid rows and table rows are matched by index.
        With gmrGrid

            Using gcdtDataSource As DataTable = CType(.DataSource, DataTable)
                For intIndex As Integer = 0 To .RowCount - 1
                    For intColIndex As Integer = 1 To Pint可変列数
                        If CBool(gcdtDataSource.Rows(intIndex).Item("チェック" & intColIndex.ToString("00"))) Then
                            gmrGrid.Rows(intIndex).Cells("chkチェック" & intColIndex.ToString("00")).Value = True
                        Else
                            gmrGrid.Rows(intIndex).Cells("chkチェック" & intColIndex.ToString("00")).Value = False
                        End If
                    Next
                Next
            End Using
        End With
    End Sub


    '********************************************************************************
    '*  機能         : ヘッダー最終項目入力時処理
    '********************************************************************************
    Private Sub Sub_Head_最終項目Entter()

        ' Validates the header, then loads; an invalid category stops here after Fnc_CHK_H見積分類 has
        ' shown its message.
        If Fnc_CHK_Head() <> Returns.Err_Nml Then
            Return
        End If

        Sub_ACT_読込()

    End Sub


    ''' <summary>
    ''' Reads FDPARAF with selector 0 and takes PARYY2 and PARMM2 as the target year and month,
    ''' shown in gcf対象年月 and kept in PintYear and PintMonth for every later read and save. A failure
    ''' makes Form_Load abort start-up.
    ''' </summary>
    Private Function Fnc_CLR_Title_INIT() As Returns
        Using commCustom As New Master()
            Using FDPARAFent As New FDPARAF()

                If commCustom.GetFDPARAF(0, FDPARAFent) = Returns.Err_Nml Then
                    gcf対象年月.Text = FDPARAFent.PARYY2 & "  年 " & FDPARAFent.PARMM2 & " 月度"
                    PintYear = FDPARAFent.PARYY2
                    PintMonth = FDPARAFent.PARMM2
                Else
                    Return Returns.Err_Event
                End If

            End Using
        End Using
        Return Returns.Err_Nml
    End Function


    ''' <summary>
    ''' Enforces the selection rules for a clicked checkbox outside bulk mode: a vendor whose price
    ''' on this row is 0 cannot be ticked, and once another vendor on the row is ticked this one is
    ''' forced off. The first seven characters of the cell name identify a checkbox and characters
    ''' 8–9 give its vendor number, e.g. chkチェック02 reads its price from gcn単価02.
    ''' </summary>
    Private Sub Sub_Chk_CheckBox()
        ' Read-only is lifted first so a lock set by an earlier click does not carry over.
        gmrGrid.Rows(intRIndex).Cells(strCName).ReadOnly = False


        If strCName.Substring(0, 7) = GridCell名.チェック Then
            If ObjToDec(gmrGrid.Rows(intRIndex).Cells(GridCell名.単価 & strCName.Substring(7, 2)).Value) = 0 Then
                gmrGrid.Rows(intRIndex).Cells(strCName).ReadOnly = True
                gmrGrid.Rows(intRIndex).Cells(strCName).Value = False
                Exit Sub
            End If

            For i As Integer = 1 To Pint可変列数

                If Not strCName = GridCell名.チェック & i.ToString("00") Then
                    If CBool(gmrGrid.Rows(intRIndex).Cells(GridCell名.チェック & i.ToString("00")).Value) Then
                        ' Read-only is set around the write and lifted again, leaving the cell
                        ' editable afterwards, unlike the zero-price case above.
                        gmrGrid.Rows(intRIndex).Cells(strCName).ReadOnly = True
                        gmrGrid.Rows(intRIndex).Cells(strCName).Value = False
                        gmrGrid.Rows(intRIndex).Cells(strCName).ReadOnly = False
                        Exit Sub
                    End If
                End If

            Next
        End If
    End Sub

    ''' <summary>
    ''' Bulk propagation: in the vendor column of the clicked checkbox, ticks that vendor on every
    ''' row from index 1 on whose price in that column is nonzero; rows with price 0 are left as
    ''' they are. Row 0 is skipped because it holds the box the user clicked.
    ''' </summary>
    Private Sub Sub_Change_CheckBox()
        gmrGrid.Rows(intRIndex).Cells(strCName).ReadOnly = False


        If strCName.Substring(0, 7) = GridCell名.チェック Then
            For IndexRow As Integer = 1 To gmrGrid.RowCount - 1
                If ObjToDec(gmrGrid.Rows(IndexRow).Cells(GridCell名.単価 & StrRightB(strCName, 2)).Value) = 0 Then
                Else
                    gmrGrid.Rows(IndexRow).Cells(strCName).Value = True
                End If
            Next
        End If

    End Sub


    ''' <summary>
    ''' Schema of the grid's bound table: six fixed columns plus チェックNN (Integer), 単価NN (Decimal)
    ''' and 業者CDNN (Integer) per vendor, so two vendors give 12 columns ending with 業者CD02.
    ''' Fnc_SET_GridColumns uses it as the list of allowed columns. A copy is returned because the
    ''' built table is disposed when the Using block ends.
    ''' </summary>
    Private Function Fnc_Create_GridDataTable(ByVal intColCount As Integer) As DataTable
        Using dttGridData As New DataTable
            'ヘッダーの追加
            dttGridData.Columns.Add(GridDT列名.MITSEQNO, GetType(Integer))                                         '見積SEQNO
            dttGridData.Columns.Add(GridDT列名.MITNYUSATU, GetType(String))                                        '見積入札区分
            dttGridData.Columns.Add(GridDT列名.FODNAME, GetType(String))                                         '食品名
            dttGridData.Columns.Add(GridDT列名.MITKIKMEI, GetType(String))                                      '規格名
            dttGridData.Columns.Add(GridDT列名.MITMAKER, GetType(String))
            dttGridData.Columns.Add(GridDT列名.KAIRIYUU, GetType(String))
            For intColindex As Integer = 1 To intColCount
                Dim strCheckName As String = GridDT列名.チェック & intColindex.ToString("00")
                Dim strTankaName As String = GridDT列名.単価 & intColindex.ToString("00")
                Dim strGYSCODE As String = GridDT列名.業者CD & intColindex.ToString("00")

                dttGridData.Columns.Add(strCheckName, GetType(Integer))                                 'チェック01
                dttGridData.Columns.Add(strTankaName, GetType(Decimal))                                 '単価01
                dttGridData.Columns.Add(strGYSCODE, GetType(Integer))                                 '業者CD
            Next
            Return dttGridData.Copy

        End Using

    End Function
    ''' <summary>
    ''' Schema of the save table: the same six fixed columns plus one unsuffixed チェック, 単価 and 業者CD,
    ''' so each row stands for one chosen vendor instead of holding a column set per vendor.
    ''' </summary>
    Private Function Fnc_Create_CommitDataTable() As DataTable
        Using dttGridData As New DataTable
            'ヘッダーの追加
            dttGridData.Columns.Add(GridDT列名.MITSEQNO, GetType(Integer))                                         '見積SEQNO
            dttGridData.Columns.Add(GridDT列名.MITNYUSATU, GetType(String))                                        '見積入札区分
            dttGridData.Columns.Add(GridDT列名.FODNAME, GetType(String))                                         '食品名
            dttGridData.Columns.Add(GridDT列名.MITKIKMEI, GetType(String))                                      '規格名
            dttGridData.Columns.Add(GridDT列名.MITMAKER, GetType(String))
            dttGridData.Columns.Add(GridDT列名.KAIRIYUU, GetType(String))                                      '選定理由
            dttGridData.Columns.Add(GridDT列名.チェック, GetType(Integer))                                 'チェック
            dttGridData.Columns.Add(GridDT列名.単価, GetType(Decimal))                                 '単価
            dttGridData.Columns.Add(GridDT列名.業者CD, GetType(Integer))                                 '業者CD

            Return dttGridData.Copy

        End Using

    End Function
    ''' <summary>
    ''' Walks every grid row and adds at most one save row per grid row, for the lowest-numbered
    ''' vendor whose price is nonzero and whose box is ticked. The row copies the fixed cells, sets
    ''' チェック to 1 and takes that vendor's price and code. For example, ticks on vendors 1 and 3
    ''' where vendor 1's price is 0 give one row for vendor 3; a row with no such vendor gives
    ''' nothing.
    ''' </summary>
    Private Function Fnc_Insert_CommitDataTable(ByVal dtCommitData As DataTable) As DataTable
        Using gcdtDataSource As DataTable = dtCommitData
            For intRow As Integer = 0 To gmrGrid.RowCount - 1
                For intColindex As Integer = 1 To Pint可変列数
                    If ObjToDec(gmrGrid.Rows(intRow).Cells(GridCell名.単価 & intColindex.ToString("00")).Value) = 0 Then
                    ElseIf CBool(gmrGrid.Rows(intRow).Cells(GridCell名.チェック & intColindex.ToString("00")).Value) = False Then
                    Else
                        Dim dr As DataRow = gcdtDataSource.NewRow
                        dr.BeginEdit()
                        Try
                            'ヘッダーの追加
                            dr.Item(GridDT列名.MITSEQNO) = ObjToInt(gmrGrid.Rows(intRow).Cells(GridCell名.MITSEQNO).Value)                                 '見積SEQNO
                            dr.Item(GridDT列名.MITNYUSATU) = ObjToStr(gmrGrid.Rows(intRow).Cells(GridCell名.MITNYUSATU).Value)
                            dr.Item(GridDT列名.FODNAME) = ObjToStr(gmrGrid.Rows(intRow).Cells(GridCell名.FODNAME).Value)                                '食品名
                            dr.Item(GridDT列名.MITKIKMEI) = ObjToStr(gmrGrid.Rows(intRow).Cells(GridCell名.MITKIKMEI).Value)                              '見積規格名
                            dr.Item(GridDT列名.MITMAKER) = ObjToStr(gmrGrid.Rows(intRow).Cells(GridCell名.MITMAKER).Value)
                            dr.Item(GridDT列名.KAIRIYUU) = ObjToStr(gmrGrid.Rows(intRow).Cells(GridCell名.KAIRIYUU).Value)                              '選定理由
                            dr.Item(GridDT列名.チェック) = 1
                            dr.Item(GridDT列名.単価) = ObjToDec(gmrGrid.Rows(intRow).Cells(GridCell名.単価 & intColindex.ToString("00")).Value)
                            dr.Item(GridDT列名.業者CD) = ObjToInt(gmrGrid.Rows(intRow).Cells(GridCell名.業者CD & intColindex.ToString("00")).Value)
                        Finally
                            dr.EndEdit()
                        End Try
                        gcdtDataSource.Rows.Add(dr)
                        ' Ending the vendor loop here means a second ticked vendor on the same row
                        ' is never sent.
                        Exit For
                    End If

                Next

            Next
        End Using
        Return dtCommitData.Copy
    End Function
    ''' <summary>
    ''' Returns a copy of the read result without the columns that are missing from the grid schema
    ''' for the current vendor count, so binding adds no unknown columns. Names are read from the
    ''' original table while columns are removed from the copy, so the loop index stays valid.
    ''' </summary>
    Private Function Fnc_SET_GridColumns(ByVal dttCheckDT As DataTable) As DataTable

        Using dttCloneCheck As DataTable = dttCheckDT.Copy
            Using CreteGrid As DataTable = Fnc_Create_GridDataTable(Pint可変列数)
                Dim blnRtnCheck As Boolean
                For intRow As Integer = 0 To dttCheckDT.Columns.Count - 1
                    blnRtnCheck = CreteGrid.Columns.Contains(dttCheckDT.Columns(intRow).ColumnName)
                    If Not blnRtnCheck Then
                        dttCloneCheck.Columns.Remove(dttCheckDT.Columns(intRow).ColumnName)
                    End If
                Next

            End Using

            Return dttCloneCheck.Copy
        End Using
    End Function
    ''' <summary>
    ''' Returns a copy that keeps only the columns whose name starts with 追加_ as measured by
    ''' StrLeftB with length 5; every other column is removed.
    ''' </summary>
    Private Function Fnc_SET_GridAddColumns(ByVal dttCheckDT As DataTable) As DataTable

        Using dttCloneCheck As DataTable = dttCheckDT.Copy

            For intRow As Integer = 0 To dttCheckDT.Columns.Count - 1
                If StrLeftB(dttCheckDT.Columns(intRow).ColumnName, 5) = "追加_" Then
                Else
                    dttCloneCheck.Columns.Remove(dttCheckDT.Columns(intRow).ColumnName)
                End If
            Next

            Return dttCloneCheck.Copy
        End Using
    End Function

    ''' <summary>
    ''' Prepares bulk mode: on row 0 the reason and every checkbox are cleared but stay usable; on
    ''' later rows the reason and checkboxes are cleared, and they and the price cells are disabled
    ''' and made unselectable, so only row 0 can be edited. FLG_一括選定 is set in Finally, even if a
    ''' cell access throws. With no vendor columns the inner loop never runs and no cell changes.
    ''' </summary>
    Private Sub Sub_SET_GridEnabled()
        Try
            gmrGrid.SuspendLayout()
            For intRow As Integer = 0 To gmrGrid.RowCount - 1
                For intColIndex As Integer = 1 To Pint可変列数
                    If intRow = 0 Then
                        gmrGrid.Rows(intRow).Cells(GridCell名.KAIRIYUU).Value = String.Empty
                        gmrGrid.Rows(intRow).Cells("chkチェック" & intColIndex.ToString("00")).Value = False
                    Else
                        gmrGrid.Rows(intRow).Cells(GridCell名.KAIRIYUU).Enabled = False
                        gmrGrid.Rows(intRow).Cells(GridCell名.KAIRIYUU).Selectable = False
                        gmrGrid.Rows(intRow).Cells(GridCell名.KAIRIYUU).Style.DisabledBackColor = SysColor.SpecialBackColor9
                        gmrGrid.Rows(intRow).Cells(GridCell名.KAIRIYUU).Style.DisabledForeColor = SysColor.GridDefaultCellForeColor
                        gmrGrid.Rows(intRow).Cells(GridCell名.KAIRIYUU).Value = String.Empty
                        gmrGrid.Rows(intRow).Cells("chkチェック" & intColIndex.ToString("00")).Enabled = False
                        gmrGrid.Rows(intRow).Cells("chkチェック" & intColIndex.ToString("00")).Selectable = False
                        gmrGrid.Rows(intRow).Cells("chkチェック" & intColIndex.ToString("00")).Value = False
                        gmrGrid.Rows(intRow).Cells("gcn単価" & intColIndex.ToString("00")).Enabled = False
                        gmrGrid.Rows(intRow).Cells("gcn単価" & intColIndex.ToString("00")).Selectable = False
                    End If
                Next
            Next
        Finally
            gmrGrid.ResumeLayout()
            FLG_一括選定 = True

        End Try
    End Sub
#End Region

End Class
