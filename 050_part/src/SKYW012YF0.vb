' Builds the order-confirmation form, whose layout depends on two things: the ordering pattern and
' control values in the overall parameter record, and the execution mode chosen for the screen.
' Fnc_INI_Program loads both parameter records, the current and next month dates and the
' usage-date range; the mode switch reads those parameter values, so loading has to come before
' the mode is set. Setting 実行モード shows the matching search containers and buttons, picks the
' control that gets focus first and rebuilds the grid from one of three templates through
' Sub_INI_Grid. The food range flag and the button handlers share the range-row fields and a
' busy-state guard around each action.
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysValope
Imports GrapeCity.Win.MultiRow
Imports ItsControls.ControlSettings

''' <summary>
'''  発注確定処理
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class SKYW012YF0
    Inherits System.Windows.Forms.Form

#Region " タイトル定数 "
    ''' <summary>
    ''' Window titles, one per execution mode; Sub_ACT_実行モード変更 picks one, and any other mode shows
    ''' the program name instead.
    ''' </summary>
    Private Const CstrTitleText1 As String = "発注確定処理　［使用日別］"
    Private Const CstrTitleText2 As String = "発注確定処理　［食品別］"
    Private Const CstrTitleText3 As String = "発注確定処理　［見積分類別］"
    Private Const CstrTitleText4 As String = "発注確定処理　［仕入先別］"
#End Region '"タイトル定数

#Region " コマンドライン引数 "
    ''' <summary>
    ''' Stored exactly as the caller assigns it; nothing in this part reads or parses the values.
    ''' </summary>
    Private _コマンドライン引数 As String()
    Public Property コマンドライン引数() As String()
        Get
            Return Me._コマンドライン引数
        End Get
        Set(value As String())
            Me._コマンドライン引数 = value
        End Set
    End Property
#End Region '"コマンドライン引数

#Region " 定数 "
    ''' <summary>
    ''' Row status codes for grid rows: new, existing and deleted.
    ''' </summary>
    Private Const Cint行ステータス_新規 As Integer = 0
    Private Const Cint行ステータス_既存 As Integer = 1
    Private Const Cint行ステータス_削除 As Integer = 9
    Private Const Cstrエラー表示 As String = "＊＊＊＊＊"

    ''' <summary>
    ''' Defaults for the delivery name, the two spec names and the pack quantity.
    ''' </summary>
    Private Const Cstr納入先名_未入力 As String = "センター"
    Private Const Cstr規格名称_規定値1 As String = "１g"
    Private Const Cstr規格名称_規定値2 As String = "１kg"
    Private Const Cint入数_規定値 As Integer = 1
#End Region '"定数

#Region " プロパティ "
    ''' <summary>
    ''' 範囲指定FR
    ''' </summary>
    Private Pint範囲選択RowFR As Integer = -1
    ''' <summary>
    ''' 範囲指定TO
    ''' </summary>
    Private Pint範囲選択RowTO As Integer = -1

    ''' <summary>
    ''' パラメータMASTER
    ''' </summary>
    Private Pobjパラメータ00 As New ItsEntity.FDPARAF '//パラメータ
    ''' <summary>
    ''' パラメータMASTER
    ''' </summary>
    Private Pobjパラメータ01 As New ItsEntity.FDPARAF '//パラメータ
    ''' <summary>
    ''' 実行区分
    ''' </summary>
    Private Penm実行区分 As 実行区分 = 実行区分.未設定
    ''' <summary>
    ''' 使用日FR
    ''' </summary>
    Private Pdtm最小使用日 As Date = #1/1/1900#
    ''' <summary>
    ''' 使用日TO
    ''' </summary>
    Private Pdtm最大使用日 As Date = #1/1/1900#
    ''' <summary>
    ''' 当月
    ''' </summary>
    Private Pdtm当月 As Date = #1/1/1900#
    ''' <summary>
    ''' 翌月
    ''' </summary>
    Private Pdtm翌月 As Date = #1/1/1900#
    ''' <summary>
    ''' 変更前セル情報
    ''' </summary>
    Private Pobjセル変更前値 As Object
    ''' <summary>
    ''' Control chosen by Sub_ACT_実行モード変更 to take focus first; it stays Nothing when neither the
    ''' parameter pattern nor the mode supplies one.
    ''' </summary>
    Private PobjTopControl As Control
    Private PList削除行KEY As List(Of strc削除行KEY)
    Private FLG_終了確認不要 As Boolean = False
    Private FLG_Gridチェック済 As Boolean = False
    ''' <summary>
    ''' Backing field of 食品範囲指定モード; write through the property so the buttons and row colours follow
    ''' the change.
    ''' </summary>
    Private FLG_範囲指定 As Boolean = False
    Private Pdec変更前発注単価 As Decimal
    Private Pint変更前仕入先コード As Integer
    Private isF10_Processed As Boolean = False
    Private _ProcessState As ProcessState
#End Region 'プロパティ

#Region " コンストラクタ "
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region 'コンストラクタ

#Region " 実行区分設定 "
    ''' <summary>
    ''' 実行区分設定時
    ''' </summary>
    Private Property 実行モード() As 実行区分
        Get
            Return Me.Penm実行区分
        End Get
        Set(ByVal Value As 実行区分)
            ' The screen is rebuilt only when the mode actually changes, so assigning the current
            ' mode again keeps the grid and its rows as they are.
            If (Me.Penm実行区分 <> Value) Then
                Me.Penm実行区分 = Value
                Sub_ACT_実行モード変更(Value)
            End If
        End Set
    End Property
    Private Sub Sub_ACT_実行モード変更(ByVal enm実行区分 As 実行区分)
        Dim objTemplate As Template = Nothing
        PobjTopControl = Nothing
        ' The first pass depends only on the parameter record: pattern 1 searches by school,
        ' patterns 2 and 3 by group when PARCTL is 1 and by target category otherwise, and any
        ' other pattern hides all three containers.
        Select Case Pobjパラメータ00.PARHACPTN
            Case 1
                PobjTopControl = gcn学校コード
                cntグループ.Visible = False
                cnt対象区分.Visible = False
                cnt学校.Visible = True
            Case 2
                If (ObjToInt(Pobjパラメータ00.PARCTL) = 1) Then
                    PobjTopControl = gcnグループ
                    cntグループ.Visible = True
                    cnt対象区分.Visible = False
                    cnt学校.Visible = False
                Else
                    PobjTopControl = gcn対象区分
                    cntグループ.Visible = False
                    cnt対象区分.Visible = True
                    cnt学校.Visible = False
                    ' Pattern 2 accepts target categories 0 to 4, and pattern 3 below accepts only
                    ' 0 to 3, so the same container takes a different range for each pattern.
                    gcn対象区分.MinValue = 0
                    gcn対象区分.MaxValue = 4												'//手入力有
                End If
            Case 3
                If (ObjToInt(Pobjパラメータ00.PARCTL) = 1) Then
                    PobjTopControl = gcnグループ
                    cntグループ.Visible = True
                    cnt対象区分.Visible = False
                    cnt学校.Visible = False
                Else
                    PobjTopControl = gcn対象区分
                    cntグループ.Visible = False
                    cnt対象区分.Visible = True
                    cnt学校.Visible = False
                    gcn対象区分.MinValue = 0
                    gcn対象区分.MaxValue = 3												'//自動表示
                End If
            Case Else
                PobjTopControl = Nothing
                cntグループ.Visible = False
                cnt対象区分.Visible = False
                cnt学校.Visible = False
        End Select
        ' The second pass depends on the mode; where the parameter pass left no focus control, the
        ' mode's own first search field becomes it, for example the usage-date start for supplier
        ' order.
        Select Case enm実行区分
            Case 実行区分.使用日順
                TitleContainerCtrl1.TitleText = CstrTitleText1												'//タイトル設定
                cnt使用日.Visible = True
                cnt食品コード.Visible = False
                cnt見積分類.Visible = False
                cnt仕入先.Visible = False
                gcb食品範囲集計.Visible = False
                gcb仕入先一括変更.Visible = False
                gcb次表示.Visible = False
                gcb前表示.Visible = False
                If PobjTopControl Is Nothing Then				'//自動発注時　　カーソル設定
                    PobjTopControl = gcd使用日FR
                End If
                objTemplate = New SKYW012YT0()
            Case 実行区分.食品順
                TitleContainerCtrl1.TitleText = CstrTitleText2												'//タイトル設定
                cnt使用日.Visible = False
                cnt食品コード.Visible = True
                cnt見積分類.Visible = False
                cnt仕入先.Visible = False
                gcb食品範囲集計.Visible = True
                gcb仕入先一括変更.Visible = True
                gcb次表示.Visible = False
                gcb前表示.Visible = False
                If PobjTopControl Is Nothing Then				'//自動発注時　　カーソル設定
                    PobjTopControl = gct食品コードFR
                End If
                ' Food order and estimate-classification order share the same row template and
                ' differ only in the search container shown.
                objTemplate = New SKYW012YT1()
            Case 実行区分.見積分類順
                TitleContainerCtrl1.TitleText = CstrTitleText3												'//タイトル設定
                cnt使用日.Visible = False
                cnt食品コード.Visible = False
                cnt見積分類.Visible = True
                cnt仕入先.Visible = False
                gcb食品範囲集計.Visible = True
                gcb仕入先一括変更.Visible = True
                gcb次表示.Visible = False
                gcb前表示.Visible = False
                If PobjTopControl Is Nothing Then				'//自動発注時　　カーソル設定
                    PobjTopControl = gcn見積分類FR
                End If
                objTemplate = New SKYW012YT1()
            Case 実行区分.仕入先順
                TitleContainerCtrl1.TitleText = CstrTitleText4												'//タイトル設定
                cnt使用日.Visible = True
                cnt食品コード.Visible = False
                cnt見積分類.Visible = False
                cnt仕入先.Visible = True
                gcb食品範囲集計.Visible = False
                gcb仕入先一括変更.Visible = False
                gcb次表示.Visible = True
                gcb前表示.Visible = True
                If PobjTopControl Is Nothing Then				'//自動発注時　　カーソル設定
                    PobjTopControl = gcd使用日FR
                End If
                objTemplate = New SKYW012YT2()
            ' For an unknown mode no template is made, so the grid is not rebuilt and keeps its
            ' previous layout.
            Case Else
                TitleContainerCtrl1.TitleText = ItsAppBase.Program.プログラム名										'//タイトル設定
                gcr案内メッセージ.Text = String.Empty														'//案内メッセージ初期化
                cnt使用日.Visible = False
                cnt食品コード.Visible = False
                cnt見積分類.Visible = False
                cnt仕入先.Visible = False
                gcb食品範囲集計.Visible = False
                gcb仕入先一括変更.Visible = False
                gcb次表示.Visible = False
                gcb前表示.Visible = False
        End Select
        ' The full name and short name columns are toggled on the template before the grid is
        ' built, so exactly one of them is visible, following the short-name checkbox.
        If objTemplate IsNot Nothing Then
            objTemplate.Row.Cells("gct食品名").Visible = Not gcb略名表示.Checked
            objTemplate.Row.Cells("gct食品略名").Visible = gcb略名表示.Checked
            Sub_INI_Grid(objTemplate)
        End If
        ' The four display-type group boxes are taken out of the tab order on every mode change.
        grb表示区分_使用日順.TabStop = False
        grb表示区分_食品順.TabStop = False
        grb表示区分_見積分類順.TabStop = False
        grb表示区分_仕入先順.TabStop = False
    End Sub
#End Region '実行区分設定

#Region " 食品範囲指定区分設定 "
    ''' <summary>
    ''' 食品範囲指定区分設定時
    ''' </summary>
    Private Property 食品範囲指定モード() As Boolean
        Get
            Return Me.FLG_範囲指定
        End Get
        Set(ByVal Value As Boolean)
            ' Unlike 実行モード there is no equality check, so even assigning the same value clears the
            ' selected range and resets the buttons.
            Me.FLG_範囲指定 = Value
            Sub_ACT_食品範囲指定切り替え()
        End Set
    End Property
    ''' <summary>
    ''' 食品範囲設定変更時の処理
    ''' </summary>
    Private Sub Sub_ACT_食品範囲指定切り替え()
        ' Any range picked earlier is dropped; -1 in both fields means no rows are selected.
        Pint範囲選択RowFR = -1
        Pint範囲選択RowTO = -1
        If Me.FLG_範囲指定 Then
            Dim grad As GrapeCity.Win.Common.GradientEffect
            ' Both gradient ends use the same colour, so the button is shown solidly highlighted
            ' while range mode is on.
            grad = New GrapeCity.Win.Common.GradientEffect(GrapeCity.Win.Common.GradientStyle.Vertical, GrapeCity.Win.Common.GradientDirection.BottomRight, ItsAppBase.SysColor.SelectionItemBackColorR, ItsAppBase.SysColor.SelectionItemBackColorR)
            gcb食品範囲集計.GradientEffect = grad

            ' Inserting or deleting rows is blocked in range mode so the row range stays valid.
            gcb挿入.Enabled = False
            gcb削除.Enabled = False
        Else
            gcb食品範囲集計.GradientEffect = Nothing

            ' Clears the range highlight on every row; with an empty grid the call receives 0 and
            ' -1.
            Sub_SET_明細背景色(0, Me.gmrGrid.RowCount - 1, Nothing)
            ' Insert and delete are allowed only while the header search area is disabled, that is
            ' once the grid is being edited.
            If cntHead.Enabled Then
                gcb挿入.Enabled = False
                gcb削除.Enabled = False
            Else
                gcb挿入.Enabled = True
                gcb削除.Enabled = True
            End If
        End If
    End Sub
#End Region '食品範囲指定区分設定

#Region " 初期化（プログラム） "
    Private Function Fnc_INI_Program() As ItsAppBase.SysConst.Returns
        ' The whole-company and preparation parameter records are read in turn; the first failure
        ' returns RC_NG and the later steps are skipped.
        Using objMaster As New ItsCustom.Master()
            Using objFDPARA As New ItsEntity.FDPARAF()
                If objMaster.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.全体_全体部, objFDPARA) <> RC_OK Then
                    Return RC_NG
                End If
                ' The values go into the field object, because the form keeps using it after this
                ' Using block ends.
                Pobjパラメータ00.AllValueCopy(objFDPARA)
            End Using
            Using objFDPARA As New ItsEntity.FDPARAF()
                If objMaster.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.材料_下ごしらえ, objFDPARA) <> RC_OK Then
                    Return RC_NG
                End If
                Pobjパラメータ01.AllValueCopy(objFDPARA)
            End Using
        End Using
        ' Year and month pairs from the parameter record become the current and next month dates;
        ' an invalid pair fails initialisation.
        If (ItsAppBase.SysValope.V8IntTryToDate(Pobjパラメータ00.PARYY1, Pobjパラメータ00.PARMM1, Pdtm当月) <> RC_OK) Then
            Return RC_NG
        End If
        If (ItsAppBase.SysValope.V8IntTryToDate(Pobjパラメータ00.PARYY2, Pobjパラメータ00.PARMM2, Pdtm翌月) <> RC_OK) Then
            Return RC_NG
        End If
        ' A failed usage-date lookup is not fatal: both dates become NullDate and the function
        ' still returns RC_OK; on RC_NO_RECORD the dates are left as the lookup set them.
        Dim rtn As ItsAppBase.SysConst.Returns = Fnc_DB_Get使用日範囲(Pdtm最小使用日, Pdtm最大使用日)
        If (rtn <> RC_OK) AndAlso (rtn <> RC_NO_RECORD) Then
            Pdtm最小使用日 = NullDate
            Pdtm最大使用日 = NullDate
        End If
        Return ItsAppBase.SysConst.Returns.RC_OK
    End Function
#End Region '初期化（プログラム）

#Region " 初期化（ショートカットキー）（Sub_INI_Shortcut） "
    ''' <summary>
    ''' 初期化（ショートカットキー）
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        ' Nine keys are registered: F1 to F7, F9 and F10; F8 is not among them.
        GcShortcut1.ShortcutKeys.Add(Keys.F1)
        GcShortcut1.ShortcutKeys.Add(Keys.F2)
        GcShortcut1.ShortcutKeys.Add(Keys.F3)
        GcShortcut1.ShortcutKeys.Add(Keys.F4)
        GcShortcut1.ShortcutKeys.Add(Keys.F5)
        GcShortcut1.ShortcutKeys.Add(Keys.F6)
        GcShortcut1.ShortcutKeys.Add(Keys.F7)
        GcShortcut1.ShortcutKeys.Add(Keys.F9)
        GcShortcut1.ShortcutKeys.Add(Keys.F10)
    End Sub
#End Region '初期化（ショートカットキー）（Sub_INI_Shortcut）

#Region " 初期化（グリッド）（Sub_INI_Grid） "
    ''' <summary>
    ''' 初期化（グリッド）
    ''' </summary>
    Private Sub Sub_INI_Grid(ByVal objTemplate As Template)
        ' Applies the template to the grid first, because the key bindings and layout below are
        ' set on the grid it produces.
        SetIniGrid_Entry(objTemplate, gmrGrid)
        With gmrGrid
            ' Each existing Tab binding is removed before a new one is registered, so Tab and
            ' Shift+Tab move focus to the next or previous form control instead of between grid
            ' cells.
            .ShortcutKeyManager.Unregister(Keys.Tab)
            .ShortcutKeyManager.Register(ComponentActions.SelectNextControl, Keys.Tab)
            .ShortcutKeyManager.Unregister(Keys.Tab Or Keys.Shift)
            .ShortcutKeyManager.Register(ComponentActions.SelectPreviousControl, Keys.Tab Or Keys.Shift)
        End With
        With gmrGrid
            .ScrollBars = System.Windows.Forms.ScrollBars.Both
            ' Columns up to the full-name cell stay fixed when the grid scrolls horizontally.
            .FreezeLeftCellName = "gct食品名"
        End With
    End Sub
#End Region '初期化（グリッド）（Sub_INI_Grid）

#Region " 食品範囲集計クリック（gcb食品範囲集計_Click） "
    ''' <summary>
    '''食品範囲集計クリック時
    ''' </summary>
    Private Sub gcb食品範囲集計_Click(sender As Object, e As EventArgs) Handles gcb食品範囲集計.Click
        Try
            ' When the guard reports ProcessState.On the click is ignored, and End is not called
            ' because nothing was started.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                Sub_ACT_食品範囲集計()
            Finally
                ' End runs in Finally, so the busy state is released even when the aggregation
                ' throws; the outer Catch then shows the error.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region '食品範囲集計クリック（gcb食品範囲集計_Click）

#Region " 仕入先一括変更ボタンクリック時（gcb仕入先一括変更_Click） "
    ''' <summary>
    '''●仕入先一括変更ボタンクリック時
    ''' </summary>
    Private Sub gcb仕入先一括変更_Click(sender As Object, e As EventArgs) Handles gcb仕入先一括変更.Click
        ' Same guard pattern as the range aggregation button, wrapped around the bulk supplier
        ' change.
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                Sub_ACT_仕入先一括変更()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region '仕入先一括変更ボタンクリック時（gcb仕入先一括変更_Click）

#Region " コントロール "
    ''' <summary>
    ''' Container for designer components that the form disposes of.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents gcn対象区分 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cnt見積分類 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcn見積分類TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn見積分類FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf見積分類 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cnt使用日 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcd使用日FR As GrapeCity.Win.Editors.GcDate
    Friend WithEvents gcf使用日 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcd使用日TO As GrapeCity.Win.Editors.GcDate
    Friend WithEvents gcr案内メッセージ As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcc見積分類見出し As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc学校コード見出し As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccグループ見出し As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc仕入先コード見出し As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc食品コード見出し As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc対象区分見出し As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc使用日見出し As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb一括変更 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents GcIme1 As GrapeCity.Win.Editors.GcIme
#End Region 'コントロール

End Class
