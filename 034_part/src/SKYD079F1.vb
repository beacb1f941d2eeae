' Imports menu schedules, menus, dishes and foods from a zip of twelve CSV files into the
' database, then rebuilds that zip from the updated data. A chosen zip is extracted under WORK,
' its CSVs are loaded into the PdttCsv tables, and the highest kind present is listed in the grid.
' Each 開始 keeps the rows marked 追加 or 置換 in that level's Pdtt table. It then either lists the next
' ticked kind, passing the kept codes along, or updates the masters and exports in one
' transaction. Fnc_ControlPracticable blocks reentrant actions, and two flags mute events that the
' code raises itself.
Option Compare Text
Option Explicit On
Option Strict On

Imports ItsAppBase
Imports ItsControls
Imports ItsSearch
Imports GrapeCity.Win.MultiRow


Public Class SKYD079F1
    Inherits System.Windows.Forms.Form

    '============================================================================
    '*                         ﾓｼﾞｭｰﾙ定数   
    '============================================================================
    Private Const CstrTitleText As String = "献立スケジュールデータ交換"      'フォームタイトル
    ''' <summary>
    ''' Default zip name, CSdl.zip once CstrExtension is added. Fnc_INI_Program joins it to
    ''' SysFile.FD for the initial file box text, and the open dialog offers it as the suggested
    ''' name.
    ''' </summary>
    Private Const CstrTempFileName As String = "CSdl"     'デフォルトファイル名
    Private Const CstrExtension As String = ".zip"        'zipファイル拡張子

    ''' <summary>
    ''' SelectedIndex of a combo box with nothing chosen. The SelectedIndexChanged handler reads the
    ''' list only for other indexes, and Sub_GET_Cmb選択Value reads year and month only for indexes
    ''' above it.
    ''' </summary>
    Private Const CintErrCmbIndex As Integer = -1          'ｺﾝﾎﾞﾎﾞｯｸｽエラー値
    ''' <summary>
    ''' OpenFileDialog filter in "description|pattern" form, so the dialog lists only .zip files.
    ''' </summary>
    Private Const Csrtファイルの種類 As String = "zip(*.zip)|*.zip" 'ファイルチェッカー「種類」用文字列
    ''' <summary>
    ''' Field separator handed to ExportCsv for every file the export writes.
    ''' </summary>
    Private Const CstrDelimiter As String = ","           'CSVテーブルで使用してる区切り子

    '============================================================================
    ' テーブル列名定数定義
    '============================================================================
    ''' <summary>画面で使っている列名</summary>
    Private Class 列名
        ''' <summary>
        ''' Column names of the DataTable bound to the grid. The row filter "追加 = 1 OR 置換 = 1" in
        ''' Sub_ACT_取込, the "コード" projections in the switch reads and the checkbox mirroring all
        ''' address columns by these names, so the list stored procedures must return them.
        ''' </summary>
        Public Const コード As String = "コード"
        Public Const 名称 As String = "名称"
        Public Const 追加 As String = "追加"
        Public Const 新コード As String = "新コード"
        Public Const 中止 As String = "中止"
        Public Const 置換 As String = "置換"
        Public Const DBコード As String = "DBコード"
        Public Const DB名称 As String = "DB名称"
    End Class

    ''' <summary>画面で使っているcell名</summary>
    Private Class GridCell名
        ''' <summary>
        ''' Cell names in the SKYD079T1 grid template. Each pairs with the 列名 entry of the same
        ''' meaning, so checkbox handlers write a change twice: to the cell for display and to the
        ''' bound DataRow for the later filter.
        ''' </summary>
        Public Const コード As String = "gctコード"
        Public Const 名称 As String = "gct名称"
        Public Const 追加 As String = "chk追加"
        Public Const 新コード As String = "gct新コード"
        Public Const 中止 As String = "chk中止"
        Public Const 置換 As String = "chk置換"
        Public Const DBコード As String = "gctDBコード"
        Public Const DB名称 As String = "gctDB名称"
    End Class

    ''' <summary>画面で使ってる操作案内の定数</summary>
    Private Class OpeGuide
        ''' <summary>
        ''' Guide texts for the two labels gcf操作案内1 and gcf操作案内2. Long texts are split across both
        ''' labels: MSG6 is followed by MSG7 on the file screen or by MSG9 during import, and MSG10
        ''' is followed by MSG11 after extraction. MSG8 is shown alone while the file box has focus.
        ''' </summary>
        Public Const CST_MSG1 As String = "選択した献立ｽｹｼﾞｭｰﾙとそのｽｹｼﾞｭｰﾙで使用している献立、料理、食品のデータもコピーします。"
        Public Const CST_MSG2 As String = ""
        Public Const CST_MSG3 As String = "選択した献立とその献立で使用している料理、食品のデータもコピーします。"
        Public Const CST_MSG4 As String = "選択した料理とその料理で使用している食品のデータもコピーします。"
        Public Const CST_MSG5 As String = "選択した食品のデータをコピーします。"
        Public Const CST_MSG6 As String = "選択した献立ｽｹｼﾞｭｰﾙ、献立、料理、食品のデータを取り込めます。複数の処理を実行する場合は"
        Public Const CST_MSG7 As String = "順番に処理できます。ファイル名をダブルクリックすると、ファイルを変更できます。"
        Public Const CST_MSG8 As String = "取り込むファイルを選択してください。ダブルクリックで一覧が表示されます"
        Public Const CST_MSG9 As String = "順番に処理できます。"
        Public Const CST_MSG10 As String = "選択した献立ｽｹｼﾞｭｰﾙ、献立、料理、食品のデータを取り込めます。処理内容で処理対象を選択して"
        Public Const CST_MSG11 As String = "から、取り込むデータを選択してください。複数の処理を実行する場合は順番に処理できます。"
        Public Const CST_MSG12 As String = "抽出するファイル名を指定してください。ダブルクリックで一覧が表示されます"
    End Class

    ''' <summary>
    ''' Layout of the single table bound to cmb日付群: display text, year, month. ColName02 and
    ''' ColName03 double as the column names read from the rows of SKYD079SE00Get絞込スケジュール日付, so they
    ''' must match what that procedure returns.
    ''' </summary>
    Private Class CmbBox設定
        'データソーステーブル名
        Public Const TableName As String = "CmbTable"

        '列項目名と列順序
        Public Const ColName01 As String = "選択肢"        '#1
        Public Const ColName02 As String = "SIAYYYY"       '#2
        Public Const ColName03 As String = "SIAMM"         '#3
    End Class

    ''' <summary>
    ''' File names inside the zip. The same names are used to read the extracted folder, to write
    ''' freshly exported files and to copy untouched ones, so each entry must stay paired with the
    ''' same-named number in テーブルファイル区分.
    ''' </summary>
    Private Class テーブルファイル名
        Public Const 食品情報 As String = "FDFODMST.csv"
        Public Const 規格情報 As String = "FDKIKKFL.csv"
        Public Const 食品分解 As String = "FDBUNKAI.csv"
        Public Const 学年別供給 As String = "FDNENKYO.csv"
        Public Const 料理情報HD As String = "FDRYOMSTHD.csv"
        Public Const 料理情報MS As String = "FDRYOMSTMS.csv"
        Public Const 工程 As String = "FDKOUTEI.csv"
        Public Const 献立情報HD As String = "FDKONFLHD.csv"
        Public Const 献立情報MS As String = "FDKONFLMS.csv"
        Public Const 献立試案HD As String = "FDSIANF.csv"
        Public Const 献立試案MS As String = "FDSIANTR.csv"
        Public Const 献立試案名 As String = "FDSIANMEI.csv"
    End Class

    Private Class テーブルファイル区分
        Public Const 食品情報 As Integer = 0
        Public Const 規格情報 As Integer = 1
        Public Const 食品分解 As Integer = 2
        Public Const 学年別供給 As Integer = 3
        Public Const 料理情報HD As Integer = 4
        Public Const 料理情報MS As Integer = 5
        Public Const 工程 As Integer = 6
        Public Const 献立情報HD As Integer = 7
        Public Const 献立情報MS As Integer = 8
        Public Const 献立試案HD As Integer = 9
        Public Const 献立試案MS As Integer = 10
        Public Const 献立試案名 As Integer = 11
    End Class

    ''' <summary>
    ''' CSV column names used in DataView.ToTable projections. ToTable raises an exception when a
    ''' named column is absent, so an imported file that lacks one of these headers fails at the
    ''' list or switch read.
    ''' </summary>
    Private Class Csv献立スケジュールDT列名
        Public Const SIACODE As String = "SIACODE"         '試案コード
        Public Const SIANNAME As String = "SIANNAME"       '試案コード名称
        Public Const SIAYMD As String = "SIAYMD"           '日付
        Public Const SIASYOKB As String = "SIASYOKB"       '食事区分
        Public Const SIATAIKB As String = "SIATAIKB"       '対象区分
        Public Const SIAKONKB As String = "SIAKONKB"       '献立選択区分
        Public Const SIAKCODE As String = "SIAKCODE"       '献立試案中献立コード
    End Class
    Private Class Csv献立試案MSDT列名
        Public Const SIMCODE As String = "SIMCODE"         '試案コード
        Public Const SIMYMD As String = "SIMYMD"           '日付
        Public Const SIMSYOKB As String = "SIMSYOKB"       '食事区分
        Public Const SIMTAIKB As String = "SIMTAIKB"       '対象区分
        Public Const SIMKONKB As String = "SIMKONKB"       '献立選択区分
        Public Const SIMRCODE As String = "SIMRCODE"       '献立試案料理コード
        Public Const SIMSCODE As String = "SIMSCODE"       '食品コード
    End Class

    Private Class Csv献立試案名DT列名
        Public Const SIANCODE As String = "SIANCODE"       '試案コード
        Public Const SIANNAME As String = "SIANNAME"       '試案名称
    End Class

    Private Class Csv献立DT列名
        Public Const KONKCODE As String = "KONKCODE"       '献立コード
        Public Const KONMEISYO1 As String = "KONMEISYO1"   '一汁
        Public Const KONMEISYO2 As String = "KONMEISYO2"   '二汁
        Public Const KONMEISYO3 As String = "KONMEISYO3"   '主菜
        Public Const KONRSCD As String = "KONRSCD"         '料理コード
        Public Const KONRSKBN As String = "KONRSKBN"       '料理区分
        Public Const KONRSNO As String = "KONRSNO"         '料理枝番
    End Class

    Private Class Csv料理DT列名
        Public Const RYORCODE As String = "RYORCODE"       '料理コード
        Public Const RYOMEISYO As String = "RYOMEISYO"     '料理名称
        Public Const RYOSCODE As String = "RYOSCODE"       '食品コード
    End Class

    Private Class Csv食品DT列名
        Public Const FODKEY As String = "FODKEY"           '食品コード
        Public Const FODNAME As String = "FODNAME"         '食品名
    End Class

    'Format定数定義
    Private Enum Enm一覧区分
        献立スケジュール = 0
        献立 = 1
        料理 = 2
        食品 = 3
    End Enum

    ''' <summary>
    ''' Level whose list is on screen, kept in Pint処理区分. It picks the master checked by
    ''' Fnc_CHK_Bマスタ存在, the search opened by Sub_ACT_検索 and the branch taken by Sub_ACT_取込. Its
    ''' values equal those of Enm一覧区分 for the same kind.
    ''' </summary>
    Private Enum Enm処理区分
        献立スケジュール = 0
        献立 = 1
        料理 = 2
        食品 = 3
    End Enum

    ''' <summary>
    ''' Column targeted by a header click in Sub_ACT_チェック有無.
    ''' </summary>
    Private Enum Enm明細チェック区分
        追加 = 1
        中止 = 2
        置換 = 3
    End Enum

    'Format定数定義
    Private Enum Enm食品区分
        料理無 = 0
        料理有 = 1
    End Enum

    '============================================================================
    '*                         メンバー変数    
    '============================================================================

    Private Pint処理区分 As Enm処理区分                     '処理区分

#Region "メンバー関数"
    ''' <summary>
    ''' Text color for the grayed combo and file box. Assigning Nothing to DisabledForeColor instead
    ''' returns the control to its default.
    ''' </summary>
    Private Color_DisableForeColor As Color = SysColor.DisableForeColor
#End Region

    '============================================================================
    '*                         メンバー関数     
    '============================================================================
    Private PobjTopControl As Control

    ''' <summary>
    ''' Set once by Fnc_INI_Program and copied into the file box only by Sub_CLR_Body(True), so
    ''' cancel keeps whatever path the user typed.
    ''' </summary>
    Private Pstrファイル名初期値 As String            '初期表示用ファイル名
    ''' <summary>
    ''' Folder beside the zip, named after it without extension, into which the export writes CSVs
    ''' before zipping them.
    ''' </summary>
    Private PstrCsv抽出先 As String                   'エクスポート用ファイルパス
    ''' <summary>
    ''' Directory.GetParent is applied twice and WORK is appended: for a Common.FilePath of
    ''' C:\App\Bin\x the work path is C:\App\WORK.
    ''' </summary>
    Private PstrWorkPath As String = System.IO.Path.Combine(System.IO.Directory.GetParent(System.IO.Directory.GetParent(Common.FilePath).ToString()).ToString(), "WORK")                  '一時フォルダパス
    ''' <summary>
    ''' Folder currently holding the extracted CSVs. Fnc_Inports_Csv reads from it and Fnc_Copy_Csv
    ''' copies from it during export; it is reset to PstrWorkPath whenever the form is cleared.
    ''' </summary>
    Private PstrZip解凍先 As String                   '一時フォルダパス
    ''' <summary>
    ''' Extraction folders of this session. A folder is added after each successful import, and the
    ''' list is emptied when Sub_ACT_解凍フォルダ削除 removes the program's work folder.
    ''' </summary>
    Private Pobj解凍一覧 As New List(Of String)      '解凍済一覧

    ''' <summary>
    ''' Full copies of the twelve extracted CSVs. They feed the list and switch procedures and go
    ''' whole to SKYD079SR00Set更新. Nothing means no zip is loaded, which Body_CheakBox_Click checks
    ''' before reading.
    ''' </summary>
    Private PdttCsv食品情報 As DataTable              '食品情報保存用
    Private PdttCsv規格情報 As DataTable              '規格情報保存用
    Private PdttCsv食品分解 As DataTable              '食品分解保存用
    Private PdttCsv学年別供給 As DataTable            '学年別供給保存用
    Private PdttCsv料理情報HD As DataTable            '料理情報HD保存用
    Private PdttCsv料理情報MS As DataTable            '料理情報MS保存用
    Private PdttCsv工程 As DataTable                  '工程保存用
    Private PdttCsv献立情報HD As DataTable            '献立情報HD保存用
    Private PdttCsv献立情報MS As DataTable            '献立情報MS保存用
    Private PdttCsv献立試案HD As DataTable            '献立試案HD保存用
    Private PdttCsv献立試案MS As DataTable            '献立試案MS保存用
    Private PdttCsv献立試案名 As DataTable            '献立試案名保存用

    ''' <summary>
    ''' Rows kept at each level after 開始, only those with 追加 or 置換 set. Nothing means the level was
    ''' not processed in the current chain. Fnc_DB_Set更新データ turns each into a 0/1 flag, and the
    ''' switch reads send their コード column.
    ''' </summary>
    Private Pdtt献立スケジュール As DataTable            '献立スケジュール一覧保存用
    Private Pdtt献立 As DataTable            '献立一覧保存用
    Private Pdtt料理 As DataTable             '料理一覧保存用
    Private Pdtt食品 As DataTable             '食品一覧保存用
    Private PdttCsvリスト As New DataTable     'CSV一覧保存テーブル

    ''' <summary>
    ''' Serial number and pivot value, read when the form is created and again by
    ''' Sub_CLR_Body(True). They are sent to the list, numbering and switch procedures.
    ''' </summary>
    Private Pstrシリアル番号 As String = ItsAppBase.SysFile.SerialNo                '機関コード
    Private Pstr区分2 As String = ItsAppBase.SysFile.Pivot2                           '名称マスタ区分２

    Private _コマンドライン引数 As String()

    ''' <summary>
    ''' Placed in both bounds of the month filter when the chosen year and month do not form a date.
    ''' </summary>
    Private Const CdtmErr_日付 As DateTime = #1/1/1900# 'エラー値


#Region "確認用フラグ"
    ''' <summary>
    ''' Set by editingControl_KeyDown after it has checked a cell on Enter, and by Sub_ACT_終了. The
    ''' next CellValidating sees it, clears it and skips its own check once.
    ''' </summary>
    Private FLG_Gridチェック済 As Boolean            'True:済(Gridチェック処理の重複を防ぐ)
    ''' <summary>
    ''' Whether the next header click on 追加 ticks (True) or clears (False) that column; the 中止 and
    ''' 置換 flags below work the same way. Sub_CLR_Body sets all three to True.
    ''' </summary>
    Private FLG_全選択追加 As Boolean = False          'True:全選択
    Private FLG_全選択中止 As Boolean = False          'True:全選択
    Private FLG_全選択置換 As Boolean = False          'True:全選択
    ''' <summary>
    ''' Set by Fnc_CHK_B更新対象有無 once any row carries 追加 or 置換. Fnc_CHK_Body clears it before each
    ''' pass and stops the update-target test once it is set.
    ''' </summary>
    Private FLG_中止以外 As Boolean = False            'True:中止以外のチェックあり
    Private FLG_起動エラー As Boolean = False          'True:起動エラー
    ''' <summary>
    ''' Starts True so selection changes raised before the first fill are ignored. Fnc_Set_ComboBox
    ''' sets it True while rebinding and back to False in its Finally.
    ''' </summary>
    Private FLG_ComboBox初期化 As Boolean = True       'Trueのときコンボボックス値変更イベント無視
    ''' <summary>
    ''' Set when the shortcut handler has already acted on F10, so ProcessKeyPreview does not close
    ''' the form a second time for the same key.
    ''' </summary>
    Private isF10_Processed As Boolean = False         'True:F10KeyDown 処理済み
#End Region

#Region "プロセスステータス判定処理"
    ''' <summary>プロセス ステータス</summary>
    Private Enum ProcessState As Integer
        ''' <summary>
        ''' Off while the form is idle, On while an action holds the guard.
        ''' </summary>
        Off = 0
        [On] = 1
    End Enum

    ''' <summary>プロセス モード</summary>
    Private Enum ProcessMode As Integer
        ''' <summary>
        ''' Begin takes the guard and End releases it. Every Begin that returns Off is paired with
        ''' an End inside a Finally, so the guard is released even when the action throws.
        ''' </summary>
        [End] = 0
        Begin = 1
    End Enum

    ''' <summary>
    ''' Reentrancy state owned by Fnc_ControlPracticable; it is On while a button, a shortcut or a
    ''' grid search is running.
    ''' </summary>
    Private _ProcessState As ProcessState

#End Region

#Region "コンストラクタ"

    '============================================================================
    '*  機能   : コンストラクタ処理                                         　
    '*  戻り値 : なし                                                       　
    '*  備考   :                                                            　
    '============================================================================
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

#End Region

#Region "プロパティ"
    ''' <summary>コマンドライン引数</summary>
    Public Property コマンドライン引数 As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(value As String())
            _コマンドライン引数 = value
        End Set
    End Property
#End Region

#Region "【初期処理】プログラム"
    '============================================================================
    '*  機能   : プログラム変数初期処理                                    　
    '*  戻り値 : 0：正常　0以外：異常                                      　
    '*  備考   :                                                           　
    '============================================================================
    Private Function Fnc_INI_Program() As SysConst.Returns

        'コンボボックス初期表示
        Call Fnc_Set_ComboBox(True)
        '初期ファイル名設定
        Dim strFrom作成DIR As String = SysFile.FD
        ' Plain concatenation, so SysFile.FD must end with a separator: an FD of D:\Data\ gives
        ' D:\Data\CSdl.zip. The work folder remains the extraction target until a zip is chosen.
        Pstrファイル名初期値 = strFrom作成DIR & CstrTempFileName & CstrExtension
        PstrZip解凍先 = PstrWorkPath

        ' Returns OK in every case. The combo box result is not inspected, so Form_Load's
        ' startup-error branch is not taken because of this function.
        Return SysConst.Returns.OK

    End Function
#End Region

#Region "【初期処理】短縮キー設定"
    '============================================================================
    '*  機能   : 短縮キー設定処理                                         　
    '*  戻り値 :                                                       　
    '*  備考   :                                                           　
    '============================================================================
    Private Sub Sub_INI_Shortcut()
        '短縮キーを登録してください
        GcShortcut1.ShortcutKeys.Add(Keys.F6)          '開始
        GcShortcut1.ShortcutKeys.Add(Keys.F9)          '取消
        GcShortcut1.ShortcutKeys.Add(Keys.F10)         '終了
    End Sub

#End Region

#Region "【初期処理】フレックスグリッド設定"
    '============================================================================
    '*  機能   : フレックスグリッド設定処理                                         　
    '*  戻り値 :                                                       　
    '*  備考   :                                                           　
    '============================================================================
    ''' <summary>グリッドを初期化する</summary>
    Private Sub Sub_INI_Grid()

        'Grid初期化
        'フレックスグリッド初期化（ﾌｫｰﾏｯﾄは個別に作成してください）
        ControlSettings.SetIniGrid_Entry(New SKYD079T1, gmrGrid)
        ' Enter is removed from the grid's default key bindings and bound to BeginEdit, so Enter
        ' opens a cell's editor. Once the cell is editing, editingControl_KeyDown takes the next
        ' Enter to commit and check the value.
        With gmrGrid
            .ShortcutKeyManager.Unregister(Keys.Enter)
            .ShortcutKeyManager.Register(EditingActions.BeginEdit, Keys.Enter)
        End With
    End Sub

#End Region

#Region "フォームデータ復元"

#End Region

#Region "短縮キー"
    '============================================================================
    '*  機能   : ショートカットキーイベント                                       　
    '============================================================================
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown

        '最前面のフォームでないときは何もしない
        If Me IsNot Form.ActiveForm Then
            ' The shortcut component can fire while another form is in front. Only the active form
            ' reacts, so a dialog opened over this one does not trigger its buttons.
            Exit Sub
        End If

        Select Case e.KeyCode

            Case Keys.F6     '開始
                ' PerformClick routes the key through the button's Click handler, so the
                ' reentrancy guard there applies to keys as well.
                Me.gcb開始.PerformClick()

            Case Keys.F9     '取消
                Me.gcb取消.PerformClick()

            Case Keys.F10    '終了
                ' Flag read by ProcessKeyPreview, which would otherwise also react to this F10 and
                ' run Sub_ACT_終了 again.
                Me.isF10_Processed = True
                Me.gcb終了.PerformClick()

            Case Else

        End Select

        ' Every key delivered here is marked handled, including keys that fall to Case Else.
        e.Handled = True
    End Sub
#End Region

#Region "開始"
    '============================================================================
    '*  機能   : 開始イベント                                 　
    '*  戻り値 : 　なし                                                       　
    '*  備考   :                                                            　
    '============================================================================
    Private Sub gcb開始_Click(sender As System.Object, e As System.EventArgs) Handles gcb開始.Click
        ' Begin returns On when another action holds the guard, and the click is then dropped. The
        ' inner Finally releases the guard even when Sub_ACT_取込 throws; the exception then reaches
        ' the outer Catch and is shown.
        Try

            '複数起動チェック
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Call Sub_ACT_取込()
            Finally
                '複数起動解除
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region

#Region "取消"
    '============================================================================
    '*  機能   : 取消イベント                                 　
    '*  戻り値 : 　なし                                                       　
    '*  備考   :                                                            　
    '============================================================================
    Private Sub gcb取消_Click(sender As System.Object, e As System.EventArgs) Handles gcb取消.Click
        ' Same guard pattern as 開始: a cancel pressed while another action runs is ignored.
        Try

            '複数起動チェック

            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Call Sub_ACT_取消()
            Finally
                '複数起動解除
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region

#Region "終了"
    '============================================================================
    '*  機能   : 終了イベント                                 　
    '*  戻り値 : 　なし                                                       　
    '*  備考   :                                                            　
    '============================================================================
    Private Sub gcb終了_Click(sender As System.Object, e As System.EventArgs) Handles gcb終了.Click

        ' No reentrancy guard here. Closing goes through FormClosing, which asks for confirmation
        ' and runs the cleanup.
        Try
            Call Sub_ACT_終了()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sees key messages from child controls before they are processed. &amp;H104 is the Win32
    ''' WM_SYSKEYDOWN message, which F10 produces as a system key. If the shortcut handler has not
    ''' already acted on it, F10 closes the form. The flag is cleared after every message, so it
    ''' covers only the F10 just handled.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        ' キーが F10 かつ 処理済み以外のとき
        If m.WParam = CType(Keys.F10, IntPtr) AndAlso Me.isF10_Processed = False AndAlso m.Msg = &H104 Then
            Me.Sub_ACT_終了()
        End If
        ' フラグを初期化
        Me.isF10_Processed = False

        Return MyBase.ProcessKeyPreview(m)
    End Function

#End Region

#Region "フォームイベント"

#Region "ロード"
    '============================================================================
    '*  機能   : フォームのロードイベント                                 　
    '*  戻り値 : 　なし                                                       　
    '*  備考   :                                                            　
    '============================================================================
    Private Sub Form_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try

            'プログラム初期処理
            If Fnc_INI_Program() <> SysConst.Returns.OK Then
                ' Marks a startup failure, so FormClosing skips the termination prompt and goes
                ' straight to cleanup.
                FLG_起動エラー = True
                Me.Close()
            End If

            'コントロールの初期設定
            Call ControlSettings.SetIniForm(Me, GcStylePlus1)

            '短縮キー設定
            Call Sub_INI_Shortcut()

            'フォームタイトル
            Me.Text = CstrTitleText
            ' The same title appears on the window caption and on the title bar control, and it is
            ' passed with most messages as their second item.
            TitleContainerCtrl1.TitleText = CstrTitleText

            'グリッド初期化
            Call Sub_INI_Grid()
            '一時テーブル領域をクリア
            Call Sub_CLR_Body(True)

            ' Sub_CLR_Body(True) above put the default file name into the box and dropped all
            ' tables. The form is shown and activated before the grid is disabled and the first
            ' focus is set.
            Me.Show()
            ' フォームをアクティブにする。
            Me.Focus()
            ' The grid stays disabled until a list is loaded; Sub_ACT_読込 and the three switch
            ' routines enable it.
            gmrGrid.Enabled = False

            '初期フォーカス
            Call ControlSettings.SelectText(Me)
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "キーダウン"
    '============================================================================
    '*  機能   : キーダウンイベント                                       　
    '============================================================================
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Fnc_ControlPracticable turns KeyPreview on while an action runs. The form then
            ' receives keys before its controls, and marking each key handled keeps it from
            ' reaching them.
            e.Handled = True
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "クローズ"
    '============================================================================
    '*  機能   : フォームクローズイベント                                 　
    '*  戻り値 : 　なし                                                       　
    '*  備考   :                                                            　
    '============================================================================

    Private Sub Form_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' フォームのクローズイベント

        Try
            ' Cleanup runs only when the close goes ahead: directly after a startup error,
            ' otherwise only when the termination prompt returns OK, since any other answer
            ' cancels the close. Cleanup drops the server work tables and deletes the extraction
            ' folder. An exception here is dropped, so the close still proceeds.
            If e.Cancel = False Then
                If FLG_起動エラー Then
                    '起動エラー

                    '終了処理SUB呼び出し
                    Call Fnc_DB_Deleteワークテーブル()
                    Call Sub_Dispose()

                ElseIf ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.F_Termination, Me.Text) <> DialogResult.OK Then
                    'No押下

                    e.Cancel = True

                Else
                    '終了処理SUB呼び出し
                    Call Fnc_DB_Deleteワークテーブル()
                    Call Sub_Dispose()
                End If
            End If

        Catch ex As Exception
            '終了しない
        End Try
    End Sub

#End Region

#Region "リサイズ"
    Private Sub Form_Resize(sender As System.Object, e As System.EventArgs) Handles MyBase.Resize

    End Sub
#End Region

#End Region

#Region "画面UIイベント"

#Region "チェックボックス"
    '*********************************************************************************
    '*  <<機能>>                                                                      *
    '*      項目を読み込む。                                                　　　　　　*
    '*  <<引数>>                                                                      *
    '*                                                                                *
    '*  <<戻り>>                                                                      *
    '*                                                                                *
    '*********************************************************************************
    Private Sub Body_CheakBox_Click(sender As Object, e As EventArgs) Handles chk献立スケジュール.Click, _
                                                                              chk献立.Click, _
                                                                              chk料理.Click, _
                                                                              chk食品.Click
        'チェックボックスを押されたとき

        If PdttCsv献立試案HD Is Nothing And
           PdttCsv献立情報HD Is Nothing And
           PdttCsv料理情報HD Is Nothing And
           PdttCsv食品情報 Is Nothing Then

            ' All four CSV tables are Nothing until a zip is imported, so ticking a box before
            ' then changes only its own state.
            Exit Sub
        End If

        ' Relists the first ticked box in the order schedule, menu, dish, food. Ticking a lower
        ' kind therefore has no visible effect while a higher one stays ticked.
        Call Sub_ACT_読込()

        ' The month combo is usable only while the schedule box is both ticked and enabled;
        ' otherwise it is grayed.
        If chk献立スケジュール.Checked And chk献立スケジュール.Enabled Then
            cmb日付群.Enabled = True
            cmb日付群.DisabledForeColor = Nothing
        Else
            cmb日付群.Enabled = False
            cmb日付群.DisabledForeColor = Color_DisableForeColor
        End If

    End Sub
#End Region

#Region "フォーカス制御"
    ''' <summary>
    ''' フォーカスを受け取ったとき
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>入力フォームモードを設定する</remarks>
    Private Sub Body_Controls_Enter(sender As Object, e As EventArgs) Handles gctファイル名.Enter
        ' Focus on the file box shows the file-selection guide; Leave restores the MSG6/MSG7 pair.
        Try
            If sender Is gctファイル名 Then
                gcf操作案内1.Text = OpeGuide.CST_MSG8
                gcf操作案内2.Text = ""
            End If

            '当該文字列項目に入力フォームモードの設定をする
            Try
                ' IME sentence mode is set only for GrapeCity editor controls whose ImeMode is not
                ' Disable. Any failure in this step is ignored, so focus handling goes on.
                If ActiveControl IsNot Nothing Then
                    If GetType(GrapeCity.Win.Editors.EditBase).IsAssignableFrom(ActiveControl.[GetType]()) Then
                        If Not (ActiveControl.ImeMode = ImeMode.Disable) Then
                            GcIme1.SetImeSentenceMode(Me.ActiveControl, GrapeCity.Win.Editors.ImeSentenceMode.Normal)

                        End If

                    End If

                End If
            Catch ex As Exception
                'pass
            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' フォーカスを失ったとき
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub Body_Controls_Leave(sender As Object, e As EventArgs) Handles gctファイル名.Leave

        Try
            If sender Is gctファイル名 Then
                gcf操作案内1.Text = OpeGuide.CST_MSG6
                gcf操作案内2.Text = OpeGuide.CST_MSG7
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region
#Region "ﾀﾞﾌﾞﾙｸﾘｯｸ"
    ''' <summary>
    ''' ダブルクリックしたとき
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub Body_Controls_DoubleClick(sender As Object, e As EventArgs) Handles gctファイル名.DoubleClick

        Try
            ' Double-clicking the file box opens the file dialog, which extracts the chosen zip.
            If sender Is gctファイル名 Then
                'ボタン押下時の動作を指定します
                Call Sub_ACT_OpenDialog()
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region

#Region "ファイル名キーダウン"
    Private Sub Body_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles gctファイル名.KeyDown
        Try
            ' Enter in the file box extracts only when the path names an existing file. Otherwise
            ' an error message is raised and nothing is cleared.
            If sender Is gctファイル名 AndAlso e.KeyCode = Keys.Enter Then
                If System.IO.File.Exists(gctファイル名.Text) = False Then
                    'メッセージ出力
                    SysMsg.MessageID = SysMsg.ID.E1006
                    'ファイル名が存在しません。ファイル名を指定して下さい。
                    SysMsg.MessageItem1 = "ファイル名が存在しません。ファイル名を指定して下さい。"
                    SysMsg.MessageItem2 = CstrTitleText
                    Call SysMsg.MessageDsp()
                Else
                    Call Fnc_ACT_解凍()
                End If
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "コンボボックス"

    Private Sub Body_CombControls_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb日付群.SelectedIndexChanged
        Try
            ' Ignored while Fnc_Set_ComboBox rebinds the combo, so filling it during an import
            ' does not read the list.
            If FLG_ComboBox初期化 Then Exit Sub

            ' A real choice relists through Sub_ACT_読込, which applies the chosen month when the
            ' schedule box is ticked.
            If Me.cmb日付群.SelectedIndex <> CintErrCmbIndex Then
                Call Sub_ACT_読込()
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region

#End Region

#Region "グリッドイベント"

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#Region "セル値編集用"
    ''' <summary>
    ''' Keeps 追加, 中止 and 置換 exclusive on one row. Ticking one clears the other two, unticking clears
    ''' only itself, and each change is mirrored into the bound DataRow as SysConst.Flag ON or OFF.
    ''' Example: on a row with 中止 ticked, ticking 追加 leaves 追加 ON, 中止 OFF and 置換 OFF.
    ''' </summary>
    Private Sub gmrGrid_CellEditedFormattedValueChanged(sender As Object, e As CellEventArgs) Handles gmrGrid.CellEditedFormattedValueChanged
        If TypeOf gmrGrid.CurrentCell Is CheckBoxCell Then
            ' The grid row index is also used as the DataTable row index, which relies on the grid
            ' showing the table's rows in their stored order.
            Dim RowIndex As Integer = gmrGrid.CurrentRow.Index
            Select Case e.CellName
                Case GridCell名.追加, GridCell名.中止, GridCell名.置換
                    If 0 < gmrGrid.Rows.Count Then

                        ' EditedFormattedValue is the checkbox state being edited, not yet
                        ' committed to the cell.
                        Dim blnCommit As Boolean = CBool(gmrGrid.CurrentCell.EditedFormattedValue)
                        Using dtt = CType(gmrGrid.DataSource, DataTable)
                            Dim drw As DataRow = dtt.Rows(RowIndex)
                            Try
                                gmrGrid.SuspendLayout()
                                Try
                                    drw.BeginEdit()

                                    Select Case e.CellName
                                        Case GridCell名.追加
                                            If blnCommit = False Then
                                                gmrGrid.Rows(RowIndex)(GridCell名.追加).Value = False
                                                drw(列名.追加) = ItsAppBase.SysConst.Flag.OFF
                                            Else
                                                gmrGrid.Rows(RowIndex)(GridCell名.追加).Value = True
                                                drw(列名.追加) = ItsAppBase.SysConst.Flag.ON

                                                gmrGrid.Rows(RowIndex)(GridCell名.中止).Value = False
                                                drw(列名.中止) = ItsAppBase.SysConst.Flag.OFF

                                                gmrGrid.Rows(RowIndex)(GridCell名.置換).Value = False
                                                drw(列名.置換) = ItsAppBase.SysConst.Flag.OFF
                                            End If
                                        Case GridCell名.中止
                                            If blnCommit = False Then
                                                gmrGrid.Rows(RowIndex)(GridCell名.中止).Value = False
                                                drw(列名.中止) = ItsAppBase.SysConst.Flag.OFF
                                            Else
                                                gmrGrid.Rows(RowIndex)(GridCell名.中止).Value = True
                                                drw(列名.中止) = ItsAppBase.SysConst.Flag.ON

                                                gmrGrid.Rows(RowIndex)(GridCell名.追加).Value = False
                                                drw(列名.追加) = ItsAppBase.SysConst.Flag.OFF

                                                gmrGrid.Rows(RowIndex)(GridCell名.置換).Value = False
                                                drw(列名.置換) = ItsAppBase.SysConst.Flag.OFF
                                            End If
                                        Case GridCell名.置換
                                            If blnCommit = False Then
                                                gmrGrid.Rows(RowIndex)(GridCell名.置換).Value = False
                                                drw(列名.置換) = ItsAppBase.SysConst.Flag.OFF
                                            Else
                                                gmrGrid.Rows(RowIndex)(GridCell名.置換).Value = True
                                                drw(列名.置換) = ItsAppBase.SysConst.Flag.ON

                                                gmrGrid.Rows(RowIndex)(GridCell名.追加).Value = False
                                                drw(列名.追加) = ItsAppBase.SysConst.Flag.OFF

                                                gmrGrid.Rows(RowIndex)(GridCell名.中止).Value = False
                                                drw(列名.中止) = ItsAppBase.SysConst.Flag.OFF
                                            End If
                                    End Select

                                    ''画面反映
                                    blnCommit = CBool(gmrGrid.CurrentCell.EditedFormattedValue)
                                    ' Clearing and resetting CurrentCell around the write makes
                                    ' the cell show the value just stored; Sub_ACT_チェック有無 uses the
                                    ' same sequence.
                                    gmrGrid.CurrentCell = Nothing
                                    gmrGrid.Rows(RowIndex)(e.CellName).Value = blnCommit
                                    gmrGrid.CurrentCell = gmrGrid.Rows(RowIndex)(e.CellName)

                                Finally
                                    ' EndEdit runs in Finally, so the row never stays in edit mode
                                    ' if a write throws.
                                    drw.EndEdit()
                                End Try
                            Finally
                                gmrGrid.ResumeLayout()
                            End Try
                        End Using

                    End If
            End Select

        End If

    End Sub
#End Region

#Region "cell click用"
    ''' <summary>
    ''' チェックボックスのヘッダセルをクリックされた場合、全セルのチェックを全てONにする
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub gmrGrid_CellClick(sender As Object, e As CellEventArgs) Handles gmrGrid.CellClick
        ' Header clicks toggle a whole column. The flags start True after Sub_CLR_Body, so the
        ' first click on the 追加 header ticks 追加 on every row and clears 中止 and 置換. The 追加 flag
        ' then turns False and the other two turn True, because their columns are now clear. A
        ' second click clears 追加 on every row and sets its flag True again.
        Try
            If e.Scope = CellScope.ColumnHeader Then

                Select Case e.CellName

                    Case "chc追加_S12"
                        Call Sub_ACT_チェック有無(Enm明細チェック区分.追加)
                        If FLG_全選択追加 Then
                            FLG_全選択追加 = False
                            FLG_全選択中止 = True
                            FLG_全選択置換 = True
                        Else
                            FLG_全選択追加 = True
                        End If

                    Case "chc中止_S12"
                        Call Sub_ACT_チェック有無(Enm明細チェック区分.中止)
                        If FLG_全選択中止 Then
                            FLG_全選択中止 = False
                            FLG_全選択追加 = True
                            FLG_全選択置換 = True
                        Else
                            FLG_全選択中止 = True
                        End If

                    Case "chc置換_S12"
                        Call Sub_ACT_チェック有無(Enm明細チェック区分.置換)
                        If FLG_全選択置換 Then
                            FLG_全選択置換 = False
                            FLG_全選択追加 = True
                            FLG_全選択中止 = True
                        Else
                            FLG_全選択置換 = True
                        End If

                End Select
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "cell double click用"
    ''' <summary>
    ''' 新コード検索
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub gmrGrid_CellDoubleClick(sender As Object, e As CellEventArgs) Handles gmrGrid.CellDoubleClick

        Try
            ' Double-clicking a 新コード cell cancels any edit and opens the master search for the
            ' current level. The search is seeded with the typed new code or, when that is empty,
            ' with the row's own code, and it writes a numbered code back into the cell.
            If e.Scope = CellScope.Row Then

                Select Case e.CellName

                    Case "gct新コード"
                        EditingActions.CancelCellEdit.Execute(gmrGrid)
                        '複数起動チェック
                        If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                        Try
                            Dim rowIndex As Integer = gmrGrid.CurrentRow.Index
                            Dim strNewCode As String = SysValope.ObjToStr(gmrGrid.Rows(rowIndex)("gct新コード").Value)
                            If strNewCode = String.Empty Then
                                strNewCode = SysValope.ObjToStr(gmrGrid.Rows(rowIndex)("gctコード").Value)
                            End If

                            Call Sub_ACT_検索(strNewCode)
                        Finally
                            '複数起動解除
                            Call Fnc_ControlPracticable(ProcessMode.End)
                        End Try


                End Select
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "CellValidating"
    ''' <summary>
    ''' エラーチェック処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub gmrGrid_CellValidating(sender As Object, e As CellValidatingEventArgs) Handles gmrGrid.CellValidating
        Try
            ' 取消・終了・削除ボタン押下時はチェックを行わない
            If TypeOf Me.ActiveControl Is GrapeCity.Win.Buttons.GcButton Then
                Exit Sub
            End If

            ' One pass is skipped after editingControl_KeyDown has already checked the value on
            ' Enter, or after Sub_ACT_終了; the flag is consumed here.
            If FLG_Gridチェック済 Then
                FLG_Gridチェック済 = False
                Exit Sub
            End If

            ' Commits the typed text so the check reads the new value from the cell.
            gmrGrid.CommitEdit()
            Dim row_index As Integer = gmrGrid.CurrentCellPosition.RowIndex

            Select Case gmrGrid.CurrentCellPosition.CellName
                Case GridCell名.新コード
                    ' EditingControl is non-null only while the cell is still being edited. The
                    ' check result does not cancel validation, so the entered value stays in the
                    ' cell either way; Fnc_CHK_Body checks it again before the update.
                    If gmrGrid.EditingControl IsNot Nothing Then '新規入力なため、下記のエラーチェックを行う
                        ' エラーチェック 業務
                        If Fnc_CHK_B新コード(row_index) <> SysConst.Returns.OK Then
                            Exit Sub
                        End If

                    End If
            End Select

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region

#Region "EditingControlShowing"
    Private Sub gmrGrid_EditingControlShowing(sender As Object, e As EditingControlShowingEventArgs) Handles gmrGrid.EditingControlShowing
        Try
            If e.Control IsNot Nothing Then
                ' Editing controls are reused between cells, so removing the handler before adding
                ' it keeps exactly one attached.
                RemoveHandler e.Control.KeyDown, AddressOf editingControl_KeyDown
                AddHandler e.Control.KeyDown, AddressOf editingControl_KeyDown
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub


    Private Sub editingControl_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            Dim row_index As Integer = gmrGrid.CurrentCellPosition.RowIndex
            Dim strCellName As String = gmrGrid.CurrentCellPosition.CellName
            Dim cell_Index As Integer = ItsAppBase.SysValope.ObjToInt(SysValope.StrRightB(strCellName, 1))

            ' Enter commits and checks a 新コード entry at once. FLG_Gridチェック済 is set first, so the
            ' CellValidating that follows does not repeat the check and its message.
            If e.KeyCode = Keys.Enter Then
                ' 入力フラグの設定                
                FLG_Gridチェック済 = True

                e.Handled = True
                gmrGrid.CommitEdit()
                Try
                    Select Case strCellName
                        Case GridCell名.新コード
                            If gmrGrid.EditingControl IsNot Nothing Then '新規入力なため、下記のエラーチェックを行う
                                ' 業務 エラーチェック
                                Call Fnc_CHK_B新コード(row_index)
                            End If
                            ' The editor is closed, and focus is reset through SelectText, whether
                            ' or not the check passed.
                            EditingActions.EndEdit.Execute(gmrGrid)
                    End Select
                Finally
                    ControlSettings.SelectText(Me)
                End Try

            ElseIf TypeOf sender Is GrapeCity.Win.MultiRow.InputMan.GcTextBoxEditingControl _
            Or TypeOf sender Is GrapeCity.Win.MultiRow.InputMan.GcNumberEditingControl Then
                ' 数量箇所で上下キーを押した場合は編集を終了
                Select Case e.KeyCode
                    ' In text and number editors, Up and Down end the edit by moving the selection
                    ' to the neighboring row instead of moving the caret.
                    Case Keys.Up
                        e.Handled = True
                        SelectionActions.MoveUp.Execute(gmrGrid)
                    Case Keys.Down
                        e.Handled = True
                        SelectionActions.MoveDown.Execute(gmrGrid)
                End Select
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region

#Region "CellBeginEdit"
    Private Sub gmrGrid_CellBeginEdit(sender As Object, e As CellBeginEditEventArgs) Handles gmrGrid.CellBeginEdit
        ' A checkbox cell is painted with the selection colors while it is edited. CellEndEdit
        ' sets both colors to Nothing so the cell's own style applies again.
        If TypeOf gmrGrid.CurrentCell Is CheckBoxCell Then
            gmrGrid.CurrentCell.Style.BackColor = SysColor.GridSelectionBackColor
            gmrGrid.CurrentCell.Style.ForeColor = SysColor.GridSelectionForeColor
        End If
    End Sub
#End Region

#Region "CellEndEdit"
    Private Sub gmrGrid_CellEndEdit(sender As Object, e As CellEndEditEventArgs) Handles gmrGrid.CellEndEdit
        If TypeOf gmrGrid.CurrentCell Is CheckBoxCell Then
            gmrGrid.CurrentCell.Style.BackColor = Nothing
            gmrGrid.CurrentCell.Style.ForeColor = Nothing
        End If
    End Sub
#End Region

#End Region

#Region "画面制御メソッド"

#Region "【終了処理】プログラム変数破棄"
    '============================================================================
    '*  機能   : プログラム変数終了処理                                    　
    '*  戻り値 : なし                                      　
    '*  備考   :                                                           　
    '============================================================================
    Private Sub Sub_Dispose()

        ' Only the extraction folders are removed here; FormClosing drops the server work tables
        ' separately.
        Call Sub_ACT_解凍フォルダ削除()

    End Sub
#End Region

    '============================================================================
    '*  機能   : 複数起動を防ぐ                                         　
    '*  戻り値 : 0：正常　0以外：異常                                       　
    '*  備考   :                                                            　
    '============================================================================
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        ' Begin returns On, changing nothing, when an action already holds the guard. Otherwise it
        ' takes the guard, turns on KeyPreview so Form_KeyDown swallows keys, shows the wait
        ' cursor and repaints. End restores the cursor and pumps pending messages with DoEvents
        ' while the state is still On. Clicks queued during the work therefore reach their
        ' handlers, see On and are dropped; only then are KeyPreview and the state cleared.
        If enmMode = ProcessMode.Begin Then
            If Me._ProcessState = ProcessState.[On] Then
                Return ProcessState.[On]
            End If
            Me._ProcessState = ProcessState.[On]

            Me.KeyPreview = True
            Me.Cursor = Cursors.WaitCursor
            Me.Refresh()

        ElseIf enmMode = ProcessMode.[End] Then
            Me.Cursor = Cursors.Default
            Application.DoEvents()
            Me.KeyPreview = False
            Me._ProcessState = ProcessState.Off

        End If

        ' Off tells a Begin caller that it may proceed; End callers ignore the result.
        Return ProcessState.Off


    End Function
#End Region

#Region "処理"
    ''' <summary>
    ''' Lists the ticked kind and, on success, records the level shown, using the same priority as
    ''' Fnc_DB_Read一覧情報. On NG_Target the grid and the level stay as they were. With no box ticked,
    ''' the read empties the grid and returns OK, so the grid is enabled and the level keeps its
    ''' previous value.
    ''' </summary>
    Private Sub Sub_ACT_読込()

        '検索結果
        Select Case Fnc_DB_Read一覧情報()

            Case SysConst.Returns.OK        '読込成功
                '読込後処理

            Case SysConst.Returns.NG_Target '読込対象無し
                'メッセージは出力し済
                Exit Sub

            Case Else
                '読込失敗
                '-- 読込に失敗しました
                SysMsg.MessageID = SysMsg.ID.F2013
                SysMsg.MessageItem1 = "読込"
                Call SysMsg.MessageDsp()
                Exit Sub

        End Select

        gmrGrid.Enabled = True
        If chk献立スケジュール.Checked = True Then
            Pint処理区分 = Enm処理区分.献立スケジュール
        ElseIf chk献立.Checked = True Then
            Pint処理区分 = Enm処理区分.献立
        ElseIf chk料理.Checked = True Then
            Pint処理区分 = Enm処理区分.料理
        ElseIf chk食品.Checked = True Then
            Pint処理区分 = Enm処理区分.食品
        End If

    End Sub

    ''' <summary>
    ''' One step of the import chain, run by each 開始. The grid rows are checked and the rows marked
    ''' 追加 or 置換 are kept in the current level's Pdtt table. Then either the next ticked level is
    ''' listed from the kept codes, so the user reviews it and presses 開始 again, or, when no later
    ''' level remains, the update and export run after confirmation.
    ''' </summary>
    Private Sub Sub_ACT_取込()

        ' Commits any pending cell edit, so the checks and the row filter see the last typed
        ' value.
        gmrGrid.CommitEdit()
        '入力チェック
        If Fnc_CHK_Body() = SysConst.Returns.OK Then

            gcf操作案内1.Text = OpeGuide.CST_MSG6
            gcf操作案内2.Text = OpeGuide.CST_MSG9

            Try
                If Pint処理区分 = Enm処理区分.献立スケジュール Then
                    Pdtt献立スケジュール = CType(gmrGrid.DataSource, DataTable)
                    Dim dtv = New DataView(Pdtt献立スケジュール)
                    ' Keeps rows with 追加 or 置換 equal to 1 and drops 中止 rows. ToTable yields an
                    ' independent table, so the grid can be bound to a new list without losing the
                    ' kept rows.
                    Dim strFilte As String = "追加 = 1 OR 置換 = 1"
                    dtv.RowFilter = strFilte
                    Pdtt献立スケジュール = dtv.ToTable

                    ' With kept rows, the first ticked level below schedule is listed and the
                    ' method ends. If no lower box is ticked, control falls to the update prompt.
                    ' With no kept rows no switch is made.
                    If Pdtt献立スケジュール.Rows.Count > 0 Then
                        '献立一覧切替
                        If chk献立.Checked = True Then
                            Call Sub_ACT_献立スケジュール切替(Enm一覧区分.献立)
                            Exit Sub
                        Else
                            If chk料理.Checked = True Then
                                Call Sub_ACT_献立スケジュール切替(Enm一覧区分.料理)
                                Exit Sub
                            Else
                                If chk食品.Checked = True Then
                                    Call Sub_ACT_献立スケジュール切替(Enm一覧区分.食品)
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If

                ElseIf Pint処理区分 = Enm処理区分.献立 Then
                    'データテーブルデータの置き換え
                    Pdtt献立 = CType(gmrGrid.DataSource, DataTable)
                    'Pdtt献立に取り込み要素がある場合、取込用新DataTable作成
                    Dim dtv = New DataView(Pdtt献立)
                    Dim strFilte As String = "追加 = 1 OR 置換 = 1"
                    dtv.RowFilter = strFilte
                    Pdtt献立 = dtv.ToTable

                    If Pdtt献立.Rows.Count > 0 Then
                        '料理一覧切替
                        If chk料理.Checked = True Then
                            Call Sub_ACT_献立切替(Enm一覧区分.料理)
                            Exit Sub
                        Else
                            If chk食品.Checked = True Then
                                Call Sub_ACT_献立切替(Enm一覧区分.食品)
                                Exit Sub
                            End If
                        End If
                    Else
                        ' No menus were kept, so the menu box is unticked and locked. If schedules
                        ' were kept, Pdtt献立 is reset to Nothing to mark the menu level as skipped,
                        ' and the next list is built from the kept schedules instead.
                        chk献立.Checked = False
                        chk献立.Enabled = False

                        ' Only when schedules were kept can the chain pass over the menu step;
                        ' otherwise nothing further is listed here and the prompt condition below
                        ' decides.
                        If Pdtt献立スケジュール IsNot Nothing Then
                            Pdtt献立 = Nothing
                            If chk料理.Checked = True Then
                                Call Sub_ACT_献立スケジュール切替(Enm一覧区分.料理)
                                Exit Sub
                            Else
                                If chk食品.Checked = True Then
                                    Call Sub_ACT_献立スケジュール切替(Enm一覧区分.食品)
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If

                ElseIf Pint処理区分 = Enm処理区分.料理 Then
                    'データテーブルデータの置き換え
                    Pdtt料理 = CType(gmrGrid.DataSource, DataTable)
                    'Pdtt料理がある場合、取込用新DataTable作成
                    Dim dtv = New DataView(Pdtt料理)
                    Dim strFilte As String = "追加 = 1 OR 置換 = 1"
                    dtv.RowFilter = strFilte
                    Pdtt料理 = dtv.ToTable

                    ' 料理有 builds the food list with the kept dishes. When no dishes were kept, the
                    ' dish box is locked and the food list is built with 料理無.
                    If Pdtt料理.Rows.Count > 0 Then
                        '食品一覧切替
                        If chk食品.Checked = True Then
                            Call Sub_ACT_料理切替(Enm食品区分.料理有)
                        End If
                    Else
                        chk料理.Checked = False
                        chk料理.Enabled = False

                        If chk食品.Checked = True Then
                            Call Sub_ACT_料理切替(Enm食品区分.料理無)
                        End If
                    End If

                ElseIf Pint処理区分 = Enm処理区分.食品 Then
                    'データテーブルデータの置き換え
                    Pdtt食品 = CType(gmrGrid.DataSource, DataTable)
                    'Pdtt食品がある場合、取込用新DataTable作成
                    Dim dtv = New DataView(Pdtt食品)
                    Dim strFilte As String = "追加 = 1 OR 置換 = 1"
                    dtv.RowFilter = strFilte
                    Pdtt食品 = dtv.ToTable

                    ' No foods were kept, so the food table becomes Nothing and the level steps
                    ' back to the deepest level still holding rows. The prompt below can then
                    ' match that level and run the update without a food step.
                    If Pdtt食品.Rows.Count <= 0 Then
                        Pdtt食品 = Nothing
                        chk食品.Checked = False
                        chk食品.Enabled = False

                        If Pdtt料理 IsNot Nothing Then
                            ' Dishes take precedence over menus, and menus over schedules.
                            Pint処理区分 = Enm処理区分.料理
                        ElseIf Pdtt献立 IsNot Nothing Then
                            Pint処理区分 = Enm処理区分.献立
                        Else
                            Pint処理区分 = Enm処理区分.献立スケジュール
                        End If
                    End If
                End If

                '追加処理実行中の提示
                If (Pint処理区分 = Enm処理区分.食品 And Pdtt食品 IsNot Nothing) _
                    Or (chk食品.Checked = False And Pint処理区分 = Enm処理区分.料理 And Pdtt料理 IsNot Nothing) _
                    Or (chk料理.Checked = False And chk食品.Checked = False And Pint処理区分 = Enm処理区分.献立 And Pdtt献立 IsNot Nothing) _
                    Or (chk献立.Checked = False And chk料理.Checked = False And chk食品.Checked = False And Pint処理区分 = Enm処理区分.献立スケジュール) Then
                    '追加動作実行中の通知表示
                    SysMsg.MessageID = SysMsg.ID.W2903
                    ' The update prompt appears only at the end of a chain. That is the food level
                    ' with kept foods, or the dish, menu or schedule level when every lower box is
                    ' unticked; for dish and menu, that level's table must also be set.
                    SysMsg.MessageItem1 = "データ追加処理します。"
                    SysMsg.MessageItem2 = CstrTitleText
                    '「データ追加処理します」
                    If SysMsg.MessageDsp() = DialogResult.OK Then
                        ' Runs the master update and the export in one transaction. On failure the
                        ' method returns with the grid and the selection tables intact, so the
                        ' user can press 開始 again.
                        If Fnc_DB_Set更新データ() <> SysConst.Returns.OK Then
                            Exit Sub
                        End If
                        'チェックリストボックス消去
                        If 0 < gmrGrid.RowCount Then
                            ' After a successful update, the grid rows and the four selection tables
                            ' are reset. The imported CSV tables and their extraction folder stay,
                            ' so another kind can be processed from the same zip.
                            Using dtt = CType(gmrGrid.DataSource, DataTable)
                                dtt.Rows.Clear()
                            End Using
                        End If
                        chk献立スケジュール.Enabled = True
                        chk献立.Enabled = True
                        chk料理.Enabled = True
                        chk食品.Enabled = True
                        gctファイル名.Enabled = True

                        '取り込みテーブルクリア
                        Pdtt献立スケジュール = Nothing
                        Pdtt献立 = Nothing
                        Pdtt料理 = Nothing
                        Pdtt食品 = Nothing

                        ' The success message follows the reset, and focus then returns to the
                        ' file box.
                        SysMsg.MessageID = SysMsg.ID.E5901 '処理が正常に終了しました。'
                        SysMsg.MessageItem1 = "正常に終了しました。" '二行目中央メッセージ
                        SysMsg.MessageItem2 = CstrTitleText
                        Call SysMsg.MessageDsp()
                        gctファイル名.Focus()
                    End If
                End If
            Finally
                '終了処理の提示
                Call ControlSettings.SelectText(Me)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Lists the menu, dish or food level for the kept schedules. On success the level advances and
    ''' all four kind boxes are locked. On NG_Target the target box is unticked and the level stays:
    ''' with menus and foods ticked and no menus found, the next 開始 on the same schedule list goes
    ''' to the food switch. Other failures show a read error.
    ''' </summary>
    Private Sub Sub_ACT_献立スケジュール切替(ByVal int一覧区分 As Enm一覧区分)

        '検索結果

        Select Case Fnc_DB_Read献立スケジュール切替情報(int一覧区分)

            Case SysConst.Returns.OK        '読込成功
                If int一覧区分 = Enm一覧区分.献立 Then
                    ' The target list is now on screen, so the next 開始 filters rows of that kind.
                    Pint処理区分 = Enm処理区分.献立
                ElseIf int一覧区分 = Enm一覧区分.料理 Then
                    Pint処理区分 = Enm処理区分.料理
                Else
                    Pint処理区分 = Enm処理区分.食品
                End If
            Case SysConst.Returns.NG_Target '読込対象無し
                'メッセージは出力し済
                If int一覧区分 = Enm一覧区分.献立 Then
                    chk献立.Checked = False
                    Exit Sub
                ElseIf int一覧区分 = Enm一覧区分.料理 Then
                    chk料理.Checked = False
                    Exit Sub
                Else
                    chk食品.Checked = False
                    ' With no food rows to list, the level follows the list still on screen: 献立
                    ' when switched from menus, 献立スケジュール when switched from schedules.
                    If Pint処理区分 <> Enm処理区分.献立スケジュール Then Pint処理区分 = Enm処理区分.献立
                    Exit Sub
                End If

            Case Else
                '読込失敗
                '-- 読込に失敗しました
                SysMsg.MessageID = SysMsg.ID.F2013
                SysMsg.MessageItem1 = "読込"
                Call SysMsg.MessageDsp()
                Exit Sub

        End Select
        ' Reached only after a successful read.
        gmrGrid.Enabled = True
        ' Locked so the kind cannot change while a chain is partly done. A successful update, a
        ' cancel or a new import re-enables them.
        chk献立スケジュール.Enabled = False
        chk献立.Enabled = False
        chk料理.Enabled = False
        chk食品.Enabled = False

    End Sub

    ''' <summary>
    ''' Lists dishes or foods for the kept menus. On NG_Target for foods the level is set to 献立.
    ''' With the food box now unticked, the next 開始 on the same menu list reaches the update prompt.
    ''' </summary>
    Private Sub Sub_ACT_献立切替(ByVal int一覧区分 As Enm一覧区分)

        '検索結果

        Select Case Fnc_DB_Read献立切替情報(int一覧区分)

            Case SysConst.Returns.OK        '読込成功
                If int一覧区分 = Enm一覧区分.料理 Then
                    Pint処理区分 = Enm処理区分.料理
                Else
                    Pint処理区分 = Enm処理区分.食品
                End If
            Case SysConst.Returns.NG_Target '読込対象無し
                'メッセージは出力し済
                If int一覧区分 = Enm一覧区分.料理 Then
                    chk料理.Checked = False
                    Exit Sub
                Else
                    chk食品.Checked = False
                    Pint処理区分 = Enm処理区分.献立
                    Exit Sub
                End If

            Case Else
                '読込失敗
                '-- 読込に失敗しました
                SysMsg.MessageID = SysMsg.ID.F2013
                SysMsg.MessageItem1 = "読込"
                Call SysMsg.MessageDsp()
                Exit Sub

        End Select
        gmrGrid.Enabled = True
        chk献立スケジュール.Enabled = False
        chk献立.Enabled = False
        chk料理.Enabled = False
        chk食品.Enabled = False

    End Sub

    ''' <summary>
    ''' Lists foods for the kept rows; int料理区分 tells the procedure whether dishes were kept. Food is
    ''' the last level, so after success the next 開始 filters the foods and reaches the update
    ''' prompt.
    ''' </summary>
    Private Sub Sub_ACT_料理切替(ByVal int料理区分 As Enm食品区分)
        '検索結果
        Select Case Fnc_DB_Read料理切替情報(int料理区分)

            Case SysConst.Returns.OK        '読込成功
                Pint処理区分 = Enm処理区分.食品
            Case SysConst.Returns.NG_Target '読込対象無し
                'メッセージは出力し済
                chk食品.Checked = False
                Exit Sub

            Case Else
                '読込失敗
                '-- 読込に失敗しました
                SysMsg.MessageID = SysMsg.ID.F2013
                SysMsg.MessageItem1 = "読込"
                Call SysMsg.MessageDsp()
                Exit Sub

        End Select
        gmrGrid.Enabled = True
        chk献立スケジュール.Enabled = False
        chk献立.Enabled = False
        chk料理.Enabled = False
        chk食品.Enabled = False

    End Sub


    ''' <summary>
    ''' 検索ボタン押下時の動作を指定します
    ''' </summary>
    ''' <param name="strNewCode">引数</param>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_検索(ByVal strNewCode As String)
        ' Opens the master search for the current level. When a record is chosen,
        ' SKYD079SK00Getコード採番 returns a new code based on the chosen code, the level number and
        ' the site values, and that code is written into the current 新コード cell.
        Dim enmReturn検索 As SysConst.Returns_Search = SysConst.Returns_Search.NG
        Dim enmReturnコード採番 As SysConst.Returns
        Dim strCODE As String = String.Empty
        Dim int区分 As Integer = 0

        ' Acts only when the grid has focus on a 新コード cell, which is the state the double-click
        ' handler leaves.
        If Me.ActiveControl Is gmrGrid And gmrGrid.CurrentCell.Name = GridCell名.新コード Then

            Select Case Pint処理区分
                Case Enm処理区分.献立スケジュール
                    ' int区分 values 0 to 3 repeat the Enm処理区分 values and are sent as @iKBN.
                    int区分 = 0
                    Dim int試案コード As Integer
                    Dim str試案名名称 As String = String.Empty
                    Dim str試案日付群 As String = String.Empty
                    '試案コード検索 献立DB検索
                    Using elrenor017 As New Search
                        ' The schedule search returns the chosen code through int試案コード; only an OK
                        ' result leads to a numbering request.
                        enmReturn検索 = elrenor017.search献立試案一覧(Search.ELRENOR017区分.指定なし, int試案コード, str試案名名称, str試案日付群)
                    End Using
                    If enmReturn検索 = SysConst.Returns_Search.OK Then
                        strCODE = int試案コード.ToString
                    End If


                Case Enm処理区分.献立

                    int区分 = 1
                    '献立検索 献立DB検索
                    Using konflhd As New ItsEntity.KONFLHD
                        Using elrenor007 As New Search
                            enmReturn検索 = elrenor007.search献立一覧(konflhd)
                        End Using
                        If enmReturn検索 = SysConst.Returns_Search.OK Then
                            strCODE = konflhd.KONKCODE.ToString
                        End If
                    End Using


                Case Enm処理区分.料理
                    int区分 = 2
                    '料理検索  料理DB検索
                    Using ryomsthd As New ItsEntity.RYOMSTHD
                        Using elrenor004 As New Search
                            ' Only the dish and food searches take strNewCode as a starting value;
                            ' the schedule and menu searches open without it.
                            enmReturn検索 = elrenor004.search料理一覧(strNewCode, ryomsthd)
                        End Using
                        If enmReturn検索 = SysConst.Returns_Search.OK Then
                            strCODE = ryomsthd.RYORCODE.ToString
                        End If
                    End Using

                Case Enm処理区分.食品
                    int区分 = 3
                    '食品検索   食品DB検索
                    Using oFdFodMst As New ItsEntity.FDFODMST
                        Using elrenor002 As New Search
                            enmReturn検索 = elrenor002.search食品一覧(strNewCode, "A", oFdFodMst)
                        End Using
                        If enmReturn検索 = SysConst.Returns_Search.OK Then
                            strCODE = oFdFodMst.FODKEY.ToString
                        End If
                    End Using

            End Select

            If enmReturn検索 = SysConst.Returns_Search.OK Then
                'コード採番
                Using DA As New DataAccess
                    Using SqlParam As New DataParam_SQLServer
                        ' @iCODE carries the code picked in the search, not the cell's current
                        ' value.
                        SqlParam.Add_In("@iCODE", strCODE)
                        SqlParam.Add_In("@iKBN", int区分)
                        SqlParam.Add_In("@iSerialNo", Pstrシリアル番号)
                        SqlParam.Add_In("@iPivot2", Pstr区分2)
                        ' Output parameter. Its value is written to the cell only when the
                        ' procedure returns OK, so a failed numbering leaves the cell unchanged.
                        SqlParam.Add_Out("@oNewCODE", "", SqlDbType.NVarChar)
                        enmReturnコード採番 = DA.SP_Execute("SKYD079SK00Getコード採番", SqlParam)
                        If enmReturnコード採番 = SysConst.Returns.OK Then
                            gmrGrid.CurrentCell.Value = SysValope.ObjToStr(SqlParam.Item("@oNewCODE").Value)
                        End If
                    End Using
                End Using

            End If
        End If
        Call ControlSettings.SelectText(Me)
    End Sub


    ''' <summary>
    ''' Clears the tables, grid and boxes but keeps the typed file path, because blnFST is False. It
    ''' also deletes every extraction folder of this program.
    ''' </summary>
    Private Sub Sub_ACT_取消()

        '一時テーブル領域をクリア
        Call Sub_CLR_Body(False)
        Call Sub_ACT_解凍フォルダ削除()
        gctファイル名.Focus()
        ControlSettings.SelectText(Me)

    End Sub

    Private Sub Sub_ACT_終了()

        ' Set before closing, so a CellValidating raised as focus leaves the grid skips the
        ' new-code check and its message.
        FLG_Gridチェック済 = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Applies a header click to every row, using that column's FLG_全選択 flag. When the flag is True
    ''' the column is ticked and the other two cleared; when False only the column is cleared. For
    ''' 置換, rows whose DBコード is empty are skipped, matching Sub_SET_Display, which disables 置換
    ''' there.
    ''' </summary>
    Private Sub Sub_ACT_チェック有無(ByVal intチェック As Enm明細チェック区分)
        Dim row_index As Integer = gmrGrid.CurrentRow.Index
        Try
            gmrGrid.SuspendLayout()

            '明細を全行繰り返し処理する
            Using dtt = CType(gmrGrid.DataSource, DataTable)
                ' Loops over the grid rows and edits the DataTable row of the same index, writing
                ' each value to both.
                For i As Integer = 0 To gmrGrid.RowCount - 1
                    Dim drw As DataRow = dtt.Rows(i)
                    Try
                        drw.BeginEdit()

                        Select Case intチェック
                            Case Enm明細チェック区分.追加
                                If FLG_全選択追加 Then
                                    gmrGrid.Rows(i)(GridCell名.追加).Value = True
                                    drw(列名.追加) = ItsAppBase.SysConst.Flag.ON
                                    gmrGrid.Rows(i)(GridCell名.中止).Value = False
                                    drw(列名.中止) = ItsAppBase.SysConst.Flag.OFF
                                    gmrGrid.Rows(i)(GridCell名.置換).Value = False
                                    drw(列名.置換) = ItsAppBase.SysConst.Flag.OFF
                                Else
                                    gmrGrid.Rows(i)(GridCell名.追加).Value = False
                                    drw(列名.追加) = ItsAppBase.SysConst.Flag.OFF
                                End If
                            Case Enm明細チェック区分.中止
                                If FLG_全選択中止 Then
                                    gmrGrid.Rows(i)(GridCell名.中止).Value = True
                                    drw(列名.中止) = ItsAppBase.SysConst.Flag.ON
                                    gmrGrid.Rows(i)(GridCell名.追加).Value = False
                                    drw(列名.追加) = ItsAppBase.SysConst.Flag.OFF
                                    gmrGrid.Rows(i)(GridCell名.置換).Value = False
                                    drw(列名.置換) = ItsAppBase.SysConst.Flag.OFF
                                Else
                                    gmrGrid.Rows(i)(GridCell名.中止).Value = False
                                    drw(列名.中止) = ItsAppBase.SysConst.Flag.OFF
                                End If
                            Case Enm明細チェック区分.置換
                                If Not SysValope.ObjToStr(drw(列名.DBコード)) = String.Empty Then
                                    If FLG_全選択置換 Then
                                        gmrGrid.Rows(i)(GridCell名.置換).Value = True
                                        drw(列名.置換) = ItsAppBase.SysConst.Flag.ON
                                        gmrGrid.Rows(i)(GridCell名.追加).Value = False
                                        drw(列名.追加) = ItsAppBase.SysConst.Flag.OFF
                                        gmrGrid.Rows(i)(GridCell名.中止).Value = False
                                        drw(列名.中止) = ItsAppBase.SysConst.Flag.OFF
                                    Else
                                        gmrGrid.Rows(i)(GridCell名.置換).Value = False
                                        drw(列名.置換) = ItsAppBase.SysConst.Flag.OFF
                                    End If
                                End If
                        End Select
                    Finally
                        drw.EndEdit()
                    End Try
                Next
            End Using

            'カレントセルがチェックボックスのセルの場合、画面に反映する
            Dim strCellName As String = gmrGrid.CurrentCellPosition.CellName
            Select Case strCellName
                Case GridCell名.追加, GridCell名.中止, GridCell名.置換
                    gmrGrid.CurrentCell = Nothing 'なぜかいるらしい
                    gmrGrid.CurrentCell = gmrGrid.Rows(row_index)(strCellName)
            End Select

        Finally
            gmrGrid.ResumeLayout()
        End Try

    End Sub

#Region "抽出データエクスポート"
    ''' <summary>
    ''' Writes CSVs for the updated data into a folder beside the zip, named after it, and then zips
    ''' that folder to the path in the file box. This runs inside the caller's open transaction, so
    ''' any NG here makes the caller return before CommitTran.
    ''' </summary>
    Private Function Fnc_ACT_抽出(ByVal int食品 As Integer, ByVal int料理 As Integer, ByVal int献立 As Integer, ByVal int献立スケジュール As Integer, ByVal objDA As DataAccess) As SysConst.Returns

        Dim strCSV出力先 = gctファイル名.Text.TrimEnd
        Dim strFileName = System.IO.Path.GetFileNameWithoutExtension(strCSV出力先)

        'ファイル名のチェック
        If strCSV出力先 = String.Empty OrElse strFileName = String.Empty Then
            ' An entry whose name part is empty, such as a bare .zip, is rejected like an empty
            ' entry.
            gctファイル名.Focus()
            SysMsg.MessageID = SysMsg.ID.I1002
            SysMsg.MessageItem1 = "ファイル名を入力してください。"
            SysMsg.MessageItem2 = CstrTitleText
            Call SysMsg.MessageDsp()
            Return SysConst.Returns.NG
        End If

        'ディレクトリ名を取得
        Dim strDirectoryName = System.IO.Path.GetDirectoryName(strCSV出力先)
        'エクスポート用フォルダパス
        PstrCsv抽出先 = System.IO.Path.Combine(strDirectoryName, strFileName)

        'ディレクトリのチェック
        Using zip As New ItsV8Zip.Zip
            ' Example: for D:\Data\CSdl.zip the directory checked is D:\Data, and the CSVs go to
            ' D:\Data\CSdl before being zipped to D:\Data\CSdl.zip.
            If zip.Check_Directory(ItsV8Zip.Zip.ConditionFlg.ディレクトリ, strDirectoryName) <> SysConst.Returns.OK Then
                SysMsg.MessageID = SysMsg.ID.I1002
                SysMsg.MessageItem1 = "指定されたファイルへのパスが見つかりません。"
                SysMsg.MessageItem2 = CstrTitleText
                Call SysMsg.MessageDsp()
                Return SysConst.Returns.NG
            End If
        End Using

        '出力データを取得・設定
        If Fnc_DB_Get抽出データ(int食品, int料理, int献立, int献立スケジュール, objDA) <> SysConst.Returns.OK Then
            SysMsg.MessageID = SysMsg.ID.F2013
            SysMsg.MessageItem1 = "データ取得"
            Call SysMsg.MessageDsp()
            Return SysConst.Returns.NG
        End If

        'Zipファイルの作成
        Using zip As New ItsV8Zip.Zip
            Dim enmRtn As SysConst.Returns = zip.CreateZip(PstrCsv抽出先, strCSV出力先, True)
            If enmRtn <> SysConst.Returns.OK Then
                Return SysConst.Returns.NG
            End If
        End Using

        Return SysConst.Returns.OK
    End Function

    ''' <summary>
    ''' Writes all twelve files. Each group flag chooses between a fresh table from
    ''' SKYD079SS00Get更新後CSV (flag 1) and a copy of the extracted file (flag 0). The food flag
    ''' covers 食品情報, 規格情報, 食品分解 and 学年別供給; dishes cover 料理情報HD and 工程; menus 献立情報HD; schedules
    ''' 献立試案名. 料理情報MS, 献立情報MS, 献立試案HD and 献立試案MS are always read fresh. The first failure returns
    ''' NG.
    ''' </summary>
    Private Function Fnc_DB_Get抽出データ(ByVal int食品 As Integer, ByVal int料理 As Integer, ByVal int献立 As Integer, ByVal int献立スケジュール As Integer, ByVal objDA As DataAccess) As SysConst.Returns

        ' OK is the result once every file has been written; each failure path returns NG
        ' explicitly.
        Fnc_DB_Get抽出データ = SysConst.Returns.OK
        Dim strFileName As String
        Dim enmRtn As SysConst.Returns = SysConst.Returns.OK '期待値

        Using odpa As New DataParam_SQLServer


            '食品情報の更新後データを取得
            If int食品 = 1 Then
                Dim _dttCsv食品情報 As New DataTable
                ' The parameter set is reused, so it is cleared before each call to send a single
                ' @iKBN.
                odpa.Item.Clear()
                odpa.Add_In("@iKBN", テーブルファイル区分.食品情報)
                enmRtn = objDA.SP_GetData("SKYD079SS00Get更新後CSV", odpa, _dttCsv食品情報)
                ' NG_Target, meaning no rows, is accepted and the returned table is still written,
                ' so the file exists in the export either way.
                If enmRtn = SysConst.Returns.OK OrElse enmRtn = SysConst.Returns.NG_Target Then
                    strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.食品情報)

                    ' A failed write stops the export at this file, and later files are not
                    ' written.
                    If Me.Fnc_Export_Csv(strFileName, _dttCsv食品情報) <> SysConst.Returns.OK Then
                        Return SysConst.Returns.NG
                    End If
                Else
                    Return SysConst.Returns.NG
                End If

            Else
                ' Copies the file unchanged from the extraction folder, which must still exist at
                ' this point.
                strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.食品情報)
                If Me.Fnc_Copy_Csv(strFileName, テーブルファイル名.食品情報) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
            End If


            '食品規格の更新後データを取得
            If int食品 = 1 Then
                Dim _dttCsv規格情報 As New DataTable
                odpa.Item.Clear()
                odpa.Add_In("@iKBN", テーブルファイル区分.規格情報)
                enmRtn = objDA.SP_GetData("SKYD079SS00Get更新後CSV", odpa, _dttCsv規格情報)
                If enmRtn = SysConst.Returns.OK OrElse enmRtn = SysConst.Returns.NG_Target Then
                    strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.規格情報)

                    If Me.Fnc_Export_Csv(strFileName, _dttCsv規格情報) <> SysConst.Returns.OK Then
                        Return SysConst.Returns.NG
                    End If
                Else
                    Return SysConst.Returns.NG
                End If

            Else
                strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.規格情報)
                If Me.Fnc_Copy_Csv(strFileName, テーブルファイル名.規格情報) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
            End If

            '食品分解の更新後データを取得
            If int食品 = 1 Then
                Dim _dttCsv食品分解 As New DataTable
                odpa.Item.Clear()
                odpa.Add_In("@iKBN", テーブルファイル区分.食品分解)
                enmRtn = objDA.SP_GetData("SKYD079SS00Get更新後CSV", odpa, _dttCsv食品分解)
                If enmRtn = SysConst.Returns.OK OrElse enmRtn = SysConst.Returns.NG_Target Then
                    strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.食品分解)

                    If Me.Fnc_Export_Csv(strFileName, _dttCsv食品分解) <> SysConst.Returns.OK Then
                        Return SysConst.Returns.NG
                    End If
                Else
                    Return SysConst.Returns.NG
                End If

            Else
                strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.食品分解)
                If Me.Fnc_Copy_Csv(strFileName, テーブルファイル名.食品分解) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
            End If

            '学年別供給の更新後データを取得
            If int食品 = 1 Then
                Dim _dttCsv学年別供給 As New DataTable
                odpa.Item.Clear()
                odpa.Add_In("@iKBN", テーブルファイル区分.学年別供給)
                enmRtn = objDA.SP_GetData("SKYD079SS00Get更新後CSV", odpa, _dttCsv学年別供給)
                If enmRtn = SysConst.Returns.OK OrElse enmRtn = SysConst.Returns.NG_Target Then
                    strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.学年別供給)

                    If Me.Fnc_Export_Csv(strFileName, _dttCsv学年別供給) <> SysConst.Returns.OK Then
                        Return SysConst.Returns.NG
                    End If
                Else
                    Return SysConst.Returns.NG
                End If

            Else
                strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.学年別供給)
                If Me.Fnc_Copy_Csv(strFileName, テーブルファイル名.学年別供給) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
            End If

            '料理の更新後データを取得
            If int料理 = 1 Then
                Dim _dttCsv料理情報HD As New DataTable
                odpa.Item.Clear()
                odpa.Add_In("@iKBN", テーブルファイル区分.料理情報HD)
                enmRtn = objDA.SP_GetData("SKYD079SS00Get更新後CSV", odpa, _dttCsv料理情報HD)
                If enmRtn = SysConst.Returns.OK OrElse enmRtn = SysConst.Returns.NG_Target Then
                    strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.料理情報HD)

                    If Me.Fnc_Export_Csv(strFileName, _dttCsv料理情報HD) <> SysConst.Returns.OK Then
                        Return SysConst.Returns.NG
                    End If
                Else
                    Return SysConst.Returns.NG
                End If

            Else
                strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.料理情報HD)
                If Me.Fnc_Copy_Csv(strFileName, テーブルファイル名.料理情報HD) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
            End If

            ' Dish details are read fresh regardless of the dish flag.
            Dim _dttCsv料理情報MS As New DataTable
            odpa.Item.Clear()
            odpa.Add_In("@iKBN", テーブルファイル区分.料理情報MS)
            enmRtn = objDA.SP_GetData("SKYD079SS00Get更新後CSV", odpa, _dttCsv料理情報MS)
            If enmRtn = SysConst.Returns.OK OrElse enmRtn = SysConst.Returns.NG_Target Then
                strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.料理情報MS)
                If Me.Fnc_Export_Csv(strFileName, _dttCsv料理情報MS) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
            Else
                Return SysConst.Returns.NG
            End If

            '工程の更新後データを取得
            If int料理 = 1 Then
                Dim _dttCsv工程 As New DataTable
                odpa.Item.Clear()
                odpa.Add_In("@iKBN", テーブルファイル区分.工程)
                enmRtn = objDA.SP_GetData("SKYD079SS00Get更新後CSV", odpa, _dttCsv工程)
                If enmRtn = SysConst.Returns.OK OrElse enmRtn = SysConst.Returns.NG_Target Then
                    strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.工程)
                    If Me.Fnc_Export_Csv(strFileName, _dttCsv工程) <> SysConst.Returns.OK Then
                        Return SysConst.Returns.NG
                    End If
                Else
                    Return SysConst.Returns.NG
                End If

            Else
                strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.工程)
                If Me.Fnc_Copy_Csv(strFileName, テーブルファイル名.工程) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
            End If

            '献立の更新後データを取得
            If int献立 = 1 Then
                Dim _dttCsv献立情報HD As New DataTable
                odpa.Item.Clear()
                odpa.Add_In("@iKBN", テーブルファイル区分.献立情報HD)
                enmRtn = objDA.SP_GetData("SKYD079SS00Get更新後CSV", odpa, _dttCsv献立情報HD)
                If enmRtn = SysConst.Returns.OK OrElse enmRtn = SysConst.Returns.NG_Target Then
                    strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.献立情報HD)

                    If Me.Fnc_Export_Csv(strFileName, _dttCsv献立情報HD) <> SysConst.Returns.OK Then
                        Return SysConst.Returns.NG
                    End If

                Else
                    Return SysConst.Returns.NG
                End If

            Else
                strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.献立情報HD)
                If Me.Fnc_Copy_Csv(strFileName, テーブルファイル名.献立情報HD) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
            End If


            ' Menu details, schedule headers and schedule details are likewise always read fresh.
            Dim _dttCsv献立情報MS As New DataTable
            odpa.Item.Clear()
            odpa.Add_In("@iKBN", テーブルファイル区分.献立情報MS)
            enmRtn = objDA.SP_GetData("SKYD079SS00Get更新後CSV", odpa, _dttCsv献立情報MS)
            If enmRtn = SysConst.Returns.OK OrElse enmRtn = SysConst.Returns.NG_Target Then
                strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.献立情報MS)
                If Me.Fnc_Export_Csv(strFileName, _dttCsv献立情報MS) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
            Else
                Return SysConst.Returns.NG
            End If

            Dim _dttCsv献立試案HD As New DataTable
            odpa.Item.Clear()
            odpa.Add_In("@iKBN", テーブルファイル区分.献立試案HD)
            enmRtn = objDA.SP_GetData("SKYD079SS00Get更新後CSV", odpa, _dttCsv献立試案HD)
            If enmRtn = SysConst.Returns.OK OrElse enmRtn = SysConst.Returns.NG_Target Then
                strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.献立試案HD)
                If Me.Fnc_Export_Csv(strFileName, _dttCsv献立試案HD) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
            Else
                Return SysConst.Returns.NG
            End If

            Dim _dttCsv献立試案MS As New DataTable
            odpa.Item.Clear()
            odpa.Add_In("@iKBN", テーブルファイル区分.献立試案MS)
            enmRtn = objDA.SP_GetData("SKYD079SS00Get更新後CSV", odpa, _dttCsv献立試案MS)
            If enmRtn = SysConst.Returns.OK OrElse enmRtn = SysConst.Returns.NG_Target Then
                strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.献立試案MS)
                If Me.Fnc_Export_Csv(strFileName, _dttCsv献立試案MS) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
            Else
                Return SysConst.Returns.NG
            End If
            '献立試案名の更新後データを取得
            If int献立スケジュール = 1 Then
                Dim _dttCsv献立試案名 As New DataTable
                odpa.Item.Clear()
                odpa.Add_In("@iKBN", テーブルファイル区分.献立試案名)
                enmRtn = objDA.SP_GetData("SKYD079SS00Get更新後CSV", odpa, _dttCsv献立試案名)
                If enmRtn = SysConst.Returns.OK OrElse enmRtn = SysConst.Returns.NG_Target Then
                    strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.献立試案名)

                    If Me.Fnc_Export_Csv(strFileName, _dttCsv献立試案名) <> SysConst.Returns.OK Then
                        Return SysConst.Returns.NG
                    End If

                Else
                    Return SysConst.Returns.NG
                End If

            Else
                strFileName = System.IO.Path.Combine(PstrCsv抽出先, テーブルファイル名.献立試案名)
                If Me.Fnc_Copy_Csv(strFileName, テーブルファイル名.献立試案名) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
            End If
        End Using

    End Function

#End Region

#Region "中間ワークテーブル削除"
    ''' <summary>
    ''' Runs SKYD079ST00Deleteワークテーブル without parameters; FormClosing calls it and ignores the
    ''' result.
    ''' </summary>
    Private Function Fnc_DB_Deleteワークテーブル() As SysConst.Returns

        Using DA As New DataAccess
            If DA.SP_Execute("SKYD079ST00Deleteワークテーブル") <> SysConst.Returns.OK Then
                Return SysConst.Returns.NG
            End If
        End Using

        Return SysConst.Returns.OK

    End Function
#End Region

#Region "抽出データ解凍"

    ''' <summary>
    ''' Extracts the zip in the file box, loads its CSVs and lists the default kind. The file box is
    ''' locked first, so the path cannot change while its data is in use. Each failure path calls
    ''' Sub_CLR_Body(False), which unlocks the box and drops the tables.
    ''' </summary>
    Private Function Fnc_ACT_解凍() As SysConst.Returns
        Dim strCSV入力元 = gctファイル名.Text.TrimEnd
        Dim strFileName = System.IO.Path.GetFileNameWithoutExtension(strCSV入力元)
        'ファイル名のチェック
        If strCSV入力元 = String.Empty Then
            Call Sub_CLR_Body(False)
            gctファイル名.Focus()
            SysMsg.MessageID = SysMsg.ID.I1002
            SysMsg.MessageItem1 = "ファイル名を入力してください。"
            SysMsg.MessageItem2 = Me.Text
            Call SysMsg.MessageDsp()
            ' An empty entry returns code 2, the same value passed on for ExtractZip's result 2
            ' below.
            Return CType(2, SysConst.Returns)
        End If

        gctファイル名.Enabled = False
        gctファイル名.DisabledForeColor = Color_DisableForeColor

        gcf操作案内1.Text = OpeGuide.CST_MSG10
        gcf操作案内2.Text = OpeGuide.CST_MSG11

        ' All kind boxes are unticked and enabled before the import; Fnc_Inports_Csv then ticks
        ' and enables only those whose CSV has rows.
        chk献立スケジュール.Checked = False
        chk献立.Checked = False
        chk料理.Checked = False
        chk食品.Checked = False

        chk献立スケジュール.Enabled = True
        chk献立.Enabled = True
        chk料理.Enabled = True
        chk食品.Enabled = True

        ' The folder is WORK\<ProgramID>\<zip name without extension>, built on PstrWorkPath so a
        ' second extraction does not nest inside the first.
        PstrZip解凍先 = System.IO.Path.Combine(System.IO.Path.Combine(PstrWorkPath, ItsAppBase.Common.ProgramID), strFileName)

        Using zip As New ItsV8Zip.Zip

            ' Extracts into WORK\<ProgramID>\<zip name>. A result of 2 is returned as 2 and any
            ' other result that is not OK becomes NG, both after clearing the form.
            Dim enmRtn2 As SysConst.Returns = zip.ExtractZip(strCSV入力元, PstrZip解凍先, False)
            If enmRtn2 <> SysConst.Returns.OK Then
                If enmRtn2 = CType(2, SysConst.Returns) Then
                    Call Sub_CLR_Body(False)
                    Return CType(2, SysConst.Returns)
                Else
                    Call Sub_CLR_Body(False)
                    Return SysConst.Returns.NG

                End If

            End If
        End Using

        If Fnc_Inports_Csv() = SysConst.Returns.OK Then
            ' Fnc_Inports_Csv ticked every kind that has rows, so the first list is the highest
            ' kind present.
            Call Sub_ACT_読込()
        Else
            Call Sub_CLR_Body(False)
            SysMsg.MessageID = SysMsg.ID.C1903
            SysMsg.MessageItem2 = "エラー"
            Call SysMsg.MessageDsp()
            Return SysConst.Returns.NG
        End If
        ' Recorded only after a successful import.
        Pobj解凍一覧.Add(PstrZip解凍先)

        Call ControlSettings.SelectText(Me)

    End Function

    Private Sub Sub_ACT_解凍フォルダ削除()

        Try
            '一時フォルダパスの取得
            Dim strZip解凍先 As String = System.IO.Path.Combine(PstrWorkPath, ItsAppBase.Common.ProgramID)

            ' Deletes WORK\<ProgramID> recursively, removing every extraction of this program at
            ' once; any error is ignored.
            If System.IO.Directory.Exists(strZip解凍先) Then
                System.IO.Directory.Delete(strZip解凍先, True)
            End If
        Catch ex As Exception

        End Try

        '解凍済一覧のクリア
        Pobj解凍一覧.Clear()

    End Sub
#End Region

#Region "OpenDialog"
    ''' <summary>
    ''' The dialog suggests CSdl.zip and lists zip files. On OK the chosen path replaces the file
    ''' box text and is extracted at once; Cancel changes nothing.
    ''' </summary>
    Private Sub Sub_ACT_OpenDialog()

        Dim ofd As New OpenFileDialog

        ofd.FileName = CstrTempFileName & CstrExtension
        ofd.Filter = Csrtファイルの種類

        'ダイアログを表示する
        If ofd.ShowDialog() = DialogResult.OK Then
            gctファイル名.Text = ofd.FileName
            Call Fnc_ACT_解凍()
        End If

        ofd = Nothing

    End Sub
#End Region

#Region "【チェック処理】検索エラーチェック　業務チェック"
    '-----------------------------------------------------------------------------------
    '   機能：エラーチェック処理            
    '   引数：
    '   戻値：
    '-----------------------------------------------------------------------------------
    Private Function Fnc_CHK_Body() As SysConst.Returns

        '中止以外チェックフラグの初期化
        FLG_中止以外 = False

        ' An empty grid is rejected before any row check.
        If 0 >= gmrGrid.Rows.Count Then
            SysMsg.MessageID = SysMsg.ID.C1903
            SysMsg.MessageItem2 = CstrTitleText
            Call SysMsg.MessageDsp()
            Return SysConst.Returns.NG
        End If

        ' Rows are checked in order and the first failure stops the pass. Focus moves to the cell
        ' to fix: 中止 for a row with nothing ticked, 新コード for a bad or missing new code.
        For i As Integer = 0 To gmrGrid.Rows.Count - 1

            'チェックエラー処理からのフォーカス制御用のcell名
            '優先度順に並べてください

            If Fnc_CHK_B明細選択有無(i) <> SysConst.Returns.OK Then
                gmrGrid.Focus()
                gmrGrid.CurrentCell = gmrGrid(i, GridCell名.中止)
                Call ControlSettings.SelectText(Me)
                Return SysConst.Returns.NG
            End If
            ' blnTotal True runs the full-mode checks of Fnc_CHK_B新コード on each row.
            If Fnc_CHK_B新コード(i, True) <> SysConst.Returns.OK Then '全件チェック
                gmrGrid.Focus()
                gmrGrid.CurrentCell = gmrGrid(i, GridCell名.新コード)
                Call ControlSettings.SelectText(Me)
                Return SysConst.Returns.NG
            End If
            ' The update-target test runs only while FLG_中止以外 is unset and Pdtt料理 is Nothing, with
            ' the schedule and menu selections absent or their boxes unticked. Example: on the
            ' schedule list with all tables Nothing, the test runs. On a menu list reached from
            ' kept schedules with the schedule box still ticked, no clause holds and the test is
            ' skipped.
            If FLG_中止以外 = False Then
                If Pdtt献立スケジュール Is Nothing And Pdtt献立 Is Nothing And Pdtt料理 Is Nothing _
                    Or chk献立スケジュール.Checked = False And Pdtt献立 Is Nothing And Pdtt料理 Is Nothing _
                    Or chk献立スケジュール.Checked = False And chk献立.Checked = False And Pdtt料理 Is Nothing Then
                    If Fnc_CHK_B更新対象有無(i) <> SysConst.Returns.OK Then '全件チェック
                        Return SysConst.Returns.NG
                    End If
                End If
            End If
        Next
        Return SysConst.Returns.OK
    End Function
#End Region

#Region "【チェック処理】選択有無チェック　業務チェック"
    '-----------------------------------------------------------------------------------
    '   機能：明細選択有無チェック処理            
    '   引数：ByVal intRow As Integer   : [IN] 行番号
    '   戻値：SysConst.Returns  : [OUT] チェック結果
    '-----------------------------------------------------------------------------------
    Private Function Fnc_CHK_B明細選択有無(ByVal intRow As Integer) As SysConst.Returns
        ' Or evaluates all three values, and a cell value of Nothing converts to False, so a row
        ' passes only with at least one box ticked.
        If CBool(gmrGrid.Rows(intRow)(GridCell名.追加).Value) _
           Or CBool(gmrGrid.Rows(intRow)(GridCell名.中止).Value) _
           Or CBool(gmrGrid.Rows(intRow)(GridCell名.置換).Value) Then
            Return SysConst.Returns.OK
        Else
            SysMsg.MessageID = SysMsg.ID.E1006
            SysMsg.MessageItem1 = "追加・中止・置換のいずれかにチェックをつけてください。"
            SysMsg.MessageItem2 = CstrTitleText
            Call SysMsg.MessageDsp()
            Return SysConst.Returns.NG
        End If

    End Function
#End Region

#Region "【チェック処理】新コードチェック　業務チェック"
    '-----------------------------------------------------------------------------------
    '   機能：新コードチェック            
    '   引数：
    '   戻値：
    '-----------------------------------------------------------------------------------
    Private Function Fnc_CHK_B新コード(ByVal intRow As Integer, Optional ByVal blnTotal As Boolean = False) As SysConst.Returns

        ' Two modes. Single-cell mode (blnTotal False, while editing) checks the typed value: an
        ' integer at non-food levels, food numbering at the food level, then absence from the
        ' master. Full mode (from Fnc_CHK_Body) applies only to rows marked 追加 whose import code
        ' already has a database match. It also requires a value and runs a duplicate check.
        With Me.gmrGrid

            Dim intCODE As Integer
            Dim strCODE As String = SysValope.ObjToStr(.Rows(intRow)(GridCell名.新コード).Value)

            If blnTotal = False Then
                ' At non-food levels a non-empty entry must parse as Integer; an empty entry
                ' passes this test.
                If Pint処理区分 <> Enm処理区分.食品 AndAlso (strCODE <> String.Empty And Not Integer.TryParse(strCODE, intCODE)) Then
                    '数値のみ入力可能です。
                    SysMsg.MessageID = SysMsg.ID.E1006
                    SysMsg.MessageItem1 = "数値のみ入力可能です。"
                    SysMsg.MessageItem2 = CstrTitleText
                    Call SysMsg.MessageDsp()
                    Return SysConst.Returns.NG
                End If

                Dim strNewCODE As String = String.Empty

                If Pint処理区分 = Enm処理区分.食品 And strCODE <> String.Empty Then
                    'コード自動採番処理
                    Using syoku As New ItsCustom.Syokuhin
                        ' At the food level, a failure of Get食品コード自動採番 on the entry rejects it.
                        If syoku.Get食品コード自動採番(strCODE, True, strNewCODE) <> SysConst.Returns.OK Then
                            Return SysConst.Returns.NG
                        End If
                    End Using
                End If

                ' intCODE holds the parsed value at non-food levels; the food lookup uses the
                ' text.
                If Fnc_CHK_Bマスタ存在(strCODE, intCODE) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If

            End If

            ' Only a row marked 追加 whose コード and DBコード are both filled needs a new code. Rows
            ' marked 中止 or 置換, or whose DBコード is empty, pass this part unchecked.
            If blnTotal = True AndAlso (CBool(.Rows(intRow)(GridCell名.追加).Value) And Not SysValope.ObjToStr(.Rows(intRow)(GridCell名.コード).Value) = String.Empty And Not SysValope.ObjToStr(.Rows(intRow)(GridCell名.DBコード).Value) = String.Empty) Then
                If SysValope.ObjToStr(.Rows(intRow)(GridCell名.新コード).Value) = String.Empty Then
                    '入力有コメント
                    SysMsg.MessageID = SysMsg.ID.E1006
                    SysMsg.MessageItem1 = "新コードを入力してください。"
                    SysMsg.MessageItem2 = CstrTitleText
                    Call SysMsg.MessageDsp()
                    Return SysConst.Returns.NG
                ElseIf (Not Pint処理区分 = Enm処理区分.食品 And Not Integer.TryParse(strCODE, intCODE)) AndAlso (strCODE <> String.Empty And Not Integer.TryParse(strCODE, intCODE)) Then '食品の時は採番するので数字じゃない
                    'コードが数字じゃないとき
                    SysMsg.MessageID = SysMsg.ID.E1006
                    ' Reached for a non-empty code that is not an integer at a non-food level. At
                    ' the food level letters pass, because the code is numbered.
                    SysMsg.MessageItem1 = "数値のみ入力可能です。"
                    SysMsg.MessageItem2 = CstrTitleText
                    Call SysMsg.MessageDsp()
                    Return SysConst.Returns.NG
                End If

                Dim strNewCODE As String = String.Empty

                ' The same numbering check as in single-cell mode runs on each qualifying row at
                ' the food level.
                If Pint処理区分 = Enm処理区分.食品 And Not SysValope.ObjToStr(.Rows(intRow)(GridCell名.新コード).Value) = String.Empty Then
                    'コード自動採番処理
                    Using syoku As New ItsCustom.Syokuhin
                        If syoku.Get食品コード自動採番(strCODE, True, strNewCODE) <> SysConst.Returns.OK Then
                            Return SysConst.Returns.NG
                        End If
                    End Using
                End If

                ' The last row has no later rows to compare, so the duplicate scan is skipped for
                ' it.
                If intRow <> .RowCount - 1 Then
                    '追加、置換の一覧の重複チェック
                    If Fnc_CHK_B重複(intRow, strCODE) <> SysConst.Returns.OK Then
                        Return SysConst.Returns.NG
                    End If
                End If

                ' Non-food lookups need the integer form of the code.
                If Pint処理区分 <> Enm処理区分.食品 And Integer.TryParse(strCODE, intCODE) = False Then
                    Return SysConst.Returns.OK
                End If

                If Fnc_CHK_Bマスタ存在(strCODE, intCODE) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If

            End If

            Return SysConst.Returns.OK

        End With

    End Function

    ''' <summary>
    ''' Compares the given new code with the 新コード of each later row only, whatever their checkboxes.
    ''' Example: new codes 101, 102 and 101 on rows 0 to 2 fail when row 0 is checked.
    ''' </summary>
    Private Function Fnc_CHK_B重複(ByVal intRow As Integer, ByVal strコード As String) As SysConst.Returns

        With Me.gmrGrid
            For i As Integer = intRow + 1 To .RowCount - 1
                ' Under Option Compare Text this = ignores letter case, so A1 and a1 count as the
                ' same code.
                If SysValope.ObjToStr(.Rows(i).Cells(GridCell名.新コード).Value) = strコード Then
                    '重複しているコメント
                    SysMsg.MessageID = SysMsg.ID.E1006
                    SysMsg.MessageItem1 = "コードが重複しています。"
                    SysMsg.MessageItem2 = CstrTitleText
                    Call SysMsg.MessageDsp()
                    Return SysConst.Returns.NG
                End If

            Next
        End With

        Return SysConst.Returns.OK

    End Function

    ''' <summary>
    ''' A new code is accepted only if the current level's master lacks it. NG_Target (not found)
    ''' gives OK. A found code raises "already in master" and gives NG, and any other result raises
    ''' a read error and gives NG. Schedules are looked up through the Use_SKYDBase connection.
    ''' Schedules, menus and dishes are looked up by the integer code, foods by the text.
    ''' </summary>
    Private Function Fnc_CHK_Bマスタ存在(ByVal strコード As String, ByVal intコード As Integer) As SysConst.Returns

        Select Case Pint処理区分
            Case Enm処理区分.献立スケジュール
                '試案コードの時のみ試案DB検索
                Using DA As New DataAccess(ItsAppBase.DataAccess.DBConnection.Use_SKYDBase)
                    Using SqlParams As New DataParam_SQLServer
                        SqlParams.Add_In("@i試案コード", intコード)
                        Using dttCheck As New DataTable
                            Select Case DA.SP_GetData("SKYD079SJ00Check試案コード", SqlParams, dttCheck)
                                Case SysConst.Returns.OK
                                    'マスタに存在しているコードは指定できません。
                                    SysMsg.MessageID = SysMsg.ID.E1006
                                    SysMsg.MessageItem1 = "マスタに存在しているコードは指定できません。"
                                    SysMsg.MessageItem2 = CstrTitleText
                                    Call SysMsg.MessageDsp()

                                Case SysConst.Returns.NG_Target
                                    Return SysConst.Returns.OK

                                Case Else
                                    '読込失敗
                                    SysMsg.MessageID = SysMsg.ID.F2013
                                    SysMsg.MessageItem1 = "読込"
                                    Call SysMsg.MessageDsp()

                            End Select
                            ' Every result except NG_Target ends here with NG.
                            Return SysConst.Returns.NG
                        End Using
                    End Using
                End Using
            Case Enm処理区分.献立
                '献立コードの時のみ献立マスタ検索
                Using konflhd As New ItsEntity.KONFLHD
                    Using master As New ItsCustom.Master

                        Select Case master.GetKONFLHD(intコード, True, konflhd)

                            Case SysConst.Returns.OK
                                'マスタに存在しているコードは指定できません。
                                SysMsg.MessageID = SysMsg.ID.E1006
                                SysMsg.MessageItem1 = "マスタに存在しているコードは指定できません。"
                                SysMsg.MessageItem2 = CstrTitleText
                                Call SysMsg.MessageDsp()

                            Case SysConst.Returns.NG_Target
                                Return SysConst.Returns.OK

                            Case Else
                                '読込失敗
                                SysMsg.MessageID = SysMsg.ID.F2013
                                SysMsg.MessageItem1 = "読込"
                                Call SysMsg.MessageDsp()
                        End Select
                        Return SysConst.Returns.NG
                    End Using
                End Using
            Case Enm処理区分.料理
                '料理コードの時のみ料理マスタ検索
                Using ryomstshd As New ItsEntity.RYOMSTHD
                    Using master As New ItsCustom.Master

                        Select Case master.GetRYOMSTHD(intコード, True, ryomstshd)

                            Case SysConst.Returns.OK
                                'マスタに存在しているコードは指定できません。
                                SysMsg.MessageID = SysMsg.ID.E1006
                                SysMsg.MessageItem1 = "マスタに存在しているコードは指定できません。"
                                SysMsg.MessageItem2 = CstrTitleText
                                Call SysMsg.MessageDsp()

                            Case SysConst.Returns.NG_Target
                                Return SysConst.Returns.OK

                            Case Else
                                '読込失敗
                                SysMsg.MessageID = SysMsg.ID.F2013
                                SysMsg.MessageItem1 = "読込"
                                Call SysMsg.MessageDsp()
                        End Select
                        Return SysConst.Returns.NG
                    End Using
                End Using
            Case Enm処理区分.食品
                Using fdfodmst As New ItsEntity.FDFODMST
                    Using master As New ItsCustom.Master
                        Select Case master.GetFDFODMST(strコード, fdfodmst)
                            Case SysConst.Returns.OK
                                'マスタに存在しているコードは指定できません。
                                SysMsg.MessageID = SysMsg.ID.E1006
                                SysMsg.MessageItem1 = "マスタに存在しているコードは指定できません。"
                                SysMsg.MessageItem2 = CstrTitleText
                                Call SysMsg.MessageDsp()

                            Case SysConst.Returns.NG_Target
                                Return SysConst.Returns.OK

                            Case Else
                                '読込失敗
                                SysMsg.MessageID = SysMsg.ID.F2013
                                SysMsg.MessageItem1 = "読込"
                                Call SysMsg.MessageDsp()
                        End Select

                        Return SysConst.Returns.NG
                    End Using
                End Using
        End Select

        ' Reached only when Pint処理区分 matches no level.
        Fnc_CHK_Bマスタ存在 = SysConst.Returns.OK

    End Function

    ''' <summary>
    ''' Sets FLG_中止以外 when the row will be added or replaced. A row with neither raises the
    ''' nothing-to-update message only when it is the last row. Because Fnc_CHK_Body stops calling
    ''' this once the flag is set, the message means no earlier row qualified.
    ''' </summary>
    Private Function Fnc_CHK_B更新対象有無(ByVal intRow As Integer) As SysConst.Returns

        If CBool(gmrGrid.Rows(intRow)(GridCell名.追加).Value) _
        Or CBool(gmrGrid.Rows(intRow)(GridCell名.置換).Value) Then

            FLG_中止以外 = True
            Return SysConst.Returns.OK
        Else
            If intRow = gmrGrid.Rows.Count - 1 Then
                SysMsg.MessageID = SysMsg.ID.C1903
                SysMsg.MessageItem2 = CstrTitleText
                Call SysMsg.MessageDsp()
                Return SysConst.Returns.NG
            End If

            Exit Function
        End If

    End Function
#End Region

#Region "Read処理"

#Region "【入力】スケジュール日付取得"
    '----------------------------------------------------------------------------------------
    '機能 :【入力】スケジュール日付                             　                                
    '引数 : ByRef dttData As DataTable : [OUT]  dataTable(2列分存在する)                        
    '戻値 :                                                                                 
    '----------------------------------------------------------------------------------------
    Private Function Fnc_DB_Readスケジュール日付(ByRef dttData As DataTable) As SysConst.Returns

        ' Sends the SIAYMD column of the schedule header CSV to SKYD079SE00Get絞込スケジュール日付 and
        ' returns its result. Fnc_Cmb_CreateDataSet reads SIAYYYY and SIAMM from each returned row
        ' to build the month choices.
        Dim dttスケジュール日付名 As DataTable = Nothing
        Dim dttvスケジュール日付名 As DataView = New DataView(PdttCsv献立試案HD)
        dttスケジュール日付名 = dttvスケジュール日付名.ToTable(False, Csv献立スケジュールDT列名.SIAYMD)

        Using DA As New DataAccess
            Using param As New DataParam_SQLServer
                param.Add_In("@iDATA", dttスケジュール日付名)

                ' OK and NG_Target pass through unchanged; any other result becomes NG.
                Select Case DA.SP_GetData("SKYD079SE00Get絞込スケジュール日付", param, dttData)
                    Case SysConst.Returns.OK
                        Return SysConst.Returns.OK
                    Case SysConst.Returns.NG_Target
                        '読み込み対象無し
                        Return SysConst.Returns.NG_Target
                    Case Else
                        Return SysConst.Returns.NG
                End Select
            End Using
        End Using

    End Function
#End Region

#Region "一覧情報検索"
    ''' <summary>
    ''' Lists the first ticked kind in the order schedule, menu, dish, food. It projects the needed
    ''' CSV columns, sends them as table parameters with the level number, serial number and pivot,
    ''' sets the grid title and binds the result through Sub_SET_Display. With no box ticked, the
    ''' grid is emptied and OK is returned.
    ''' </summary>
    Private Function Fnc_DB_Read一覧情報() As SysConst.Returns

        Dim enmRtn As SysConst.Returns                      '戻り値

        Dim int種別 As Integer = -1
        Dim intYYYY As Integer
        Dim intMM As Integer

        Dim dttCsv献立試案情報 As DataTable = Nothing 'テーブル（献立試案HD）
        Dim dttCsv献立試案名 As DataTable = Nothing 'テーブル（献立試案名）

        '一覧情報の種別とコード選択肢
        'コードの読み込み状況チェックボックスの値からする
        Select Case True
            ' Select Case True takes the first ticked box, which produces the priority order.
            Case chk献立スケジュール.Checked
                Dim dttvCsv献立試案HD As DataView = New DataView(PdttCsv献立試案HD)
                ' Schedule rows keep both code and date, so the month filter below can apply.
                dttCsv献立試案情報 = dttvCsv献立試案HD.ToTable(False, Csv献立スケジュールDT列名.SIACODE, Csv献立スケジュールDT列名.SIAYMD)
                Dim dttvCsv献立試案名 As DataView = New DataView(PdttCsv献立試案名)
                dttCsv献立試案名 = dttvCsv献立試案名.ToTable(False, Csv献立試案名DT列名.SIANCODE, Csv献立試案名DT列名.SIANNAME)
                int種別 = Enm一覧区分.献立スケジュール
                '選択されているコンボボックスから値を取得する
                Dim bln全件 As Boolean = True
                ' bln全件 stays True for 全表示 (index 0) or for no choice; otherwise the year and
                ' month come back from the chosen row.
                Sub_GET_Cmb選択Value(intYYYY, intMM, bln全件)
                If Not bln全件 Then

                    '日付に絞り込む
                    Dim dtm主対象月の開始日 As DateTime
                    Dim dtm主対象月の終了日 As DateTime

                    '開始日設定
                    If SysValope.V8IntTryToDate(intYYYY, intMM, 1, dtm主対象月の開始日) <> SysConst.Returns.OK Then
                        dtm主対象月の開始日 = CdtmErr_日付
                        dtm主対象月の終了日 = CdtmErr_日付
                    Else ''終了日設定(開始日は前計算)
                        dtm主対象月の終了日 = SysValope.DateGetEndOfMonth(dtm主対象月の開始日)
                    End If

                    Dim dttv As DataView = New DataView(dttCsv献立試案情報)
                    ' The bounds are inserted as quoted text from ObjToStr, and both ends are
                    ' inclusive.
                    dttv.RowFilter = Csv献立スケジュールDT列名.SIAYMD + " >= '" + SysValope.ObjToStr(dtm主対象月の開始日) + "' AND " + _
                                     Csv献立スケジュールDT列名.SIAYMD + " <= '" + SysValope.ObjToStr(dtm主対象月の終了日) + "'"
                    dttCsv献立試案情報 = dttv.ToTable

                End If
            Case chk献立.Checked
                Dim dttvCsv献立情報HD As DataView = New DataView(PdttCsv献立情報HD)
                dttCsv献立試案情報 = dttvCsv献立情報HD.ToTable(False, Csv献立DT列名.KONKCODE, Csv献立DT列名.KONMEISYO1, Csv献立DT列名.KONMEISYO2, Csv献立DT列名.KONMEISYO3)

                int種別 = Enm一覧区分.献立


            Case chk料理.Checked
                Dim dttvCsv料理情報HD As DataView = New DataView(PdttCsv料理情報HD)
                dttCsv献立試案情報 = dttvCsv料理情報HD.ToTable(False, Csv料理DT列名.RYORCODE, Csv料理DT列名.RYOMEISYO)
                int種別 = Enm一覧区分.料理
            Case chk食品.Checked
                Dim dttvCsv食品情報 As DataView = New DataView(PdttCsv食品情報)
                dttCsv献立試案情報 = dttvCsv食品情報.ToTable(False, Csv食品DT列名.FODKEY, Csv食品DT列名.FODNAME)
                int種別 = Enm一覧区分.食品
            Case Else
                '次の段へ移動しないのでnothing
        End Select

        '一覧情報取得
        If int種別 = Enm一覧区分.献立スケジュール Or int種別 = Enm一覧区分.献立 Or int種別 = Enm一覧区分.料理 Or int種別 = Enm一覧区分.食品 Then
            Using DA As New DataAccess
                Using odpa As New DataParam_SQLServer
                    odpa.Add_In("@iKBN", int種別)
                    odpa.Add_In("@iSerialNo", Pstrシリアル番号)
                    odpa.Add_In("@iPivot2", Pstr区分2)
                    odpa.Add_In("@iDATA", dttCsv献立試案情報)
                    ' Only the schedule list also receives the schedule names, as @iDATA2.
                    If int種別 = Enm一覧区分.献立スケジュール Then
                        odpa.Add_In("@iDATA2", dttCsv献立試案名)
                    End If

                    Using dtt As New DataTable

                        Select Case int種別

                            Case Enm一覧区分.献立スケジュール
                                enmRtn = DA.SP_GetData("SKYD079SF00Get献立スケジュール一覧情報", odpa, dtt)
                                ' Header cell chcタイトル_S12 carries the list title; Sub_CLR_Body
                                ' resets it to the generic title.
                                gmrGrid.ColumnHeaders(0)("chcタイトル_S12").Value = "献立スケジュール取込データ一覧"

                            Case Enm一覧区分.献立
                                enmRtn = DA.SP_GetData("SKYD079SG00Get献立一覧情報", odpa, dtt)
                                gmrGrid.ColumnHeaders(0)("chcタイトル_S12").Value = "献立取込データ一覧"

                            Case Enm一覧区分.料理
                                enmRtn = DA.SP_GetData("SKYD079SH00Get料理一覧情報", odpa, dtt)
                                gmrGrid.ColumnHeaders(0)("chcタイトル_S12").Value = "料理取込データ一覧"

                            Case Enm一覧区分.食品
                                enmRtn = DA.SP_GetData("SKYD079SI00Get食品一覧情報", odpa, dtt)
                                gmrGrid.ColumnHeaders(0)("chcタイトル_S12").Value = "食品取込データ一覧"

                        End Select

                        Select Case enmRtn
                            Case SysConst.Returns.OK
                                '表示データ設定
                                Call Sub_SET_Display(dtt)

                            ' NG_Target and failures return before binding, leaving the previous
                            ' list in the grid.
                            Case SysConst.Returns.NG_Target
                                Return SysConst.Returns.NG_Target
                            Case Else
                                Return SysConst.Returns.NG
                        End Select

                    End Using

                End Using
            End Using
        Else
            ' With no box ticked, the bound table is emptied.
            If 0 < gmrGrid.RowCount Then
                Using dtt = CType(gmrGrid.DataSource, DataTable)
                    dtt.Rows.Clear()
                End Using
            End If
        End If

        Return SysConst.Returns.OK

    End Function
#End Region

#Region "献立スケジュール切替情報検索"

    Private Function Fnc_DB_Read献立スケジュール切替情報(ByVal int一覧区分 As Enm一覧区分) As SysConst.Returns

        Dim enmRtn As SysConst.Returns                      '戻り値

        '一覧情報の種別とコード選択肢
        Dim dttCsv献立試案情報 As DataTable = Nothing 'テーブル（一覧情報）
        Dim dtt献立試案情報 As DataTable = Nothing 'テーブル（献立試案HD）
        Dim dtt献立試案明細 As DataTable = Nothing 'テーブル（献立試案MS）
        Select Case int一覧区分
            Case Enm一覧区分.献立
                Dim dttvCsv献立試案情報 As DataView = New DataView(PdttCsv献立情報HD)
                dttCsv献立試案情報 = dttvCsv献立試案情報.ToTable(False, Csv献立DT列名.KONKCODE, Csv献立DT列名.KONMEISYO1, Csv献立DT列名.KONMEISYO2, Csv献立DT列名.KONMEISYO3)
            Case Enm一覧区分.料理
                Dim dttvCsv献立試案情報 As DataView = New DataView(PdttCsv料理情報HD)
                dttCsv献立試案情報 = dttvCsv献立試案情報.ToTable(False, Csv料理DT列名.RYORCODE, Csv料理DT列名.RYOMEISYO)
            Case Enm一覧区分.食品
                Dim dttvCsv献立試案情報 As DataView = New DataView(PdttCsv食品情報)
                dttCsv献立試案情報 = dttvCsv献立試案情報.ToTable(False, Csv食品DT列名.FODKEY, Csv食品DT列名.FODNAME)
        End Select

        Dim dttvCsv補助DT As DataView = New DataView(Pdtt献立スケジュール)

        ' Only the コード column of the kept rows is sent.
        Dim dttv補助DT As DataTable = dttvCsv補助DT.ToTable(False, "コード")


        Dim dttvCsv献立試案HD As DataView = New DataView(PdttCsv献立試案HD)
        dtt献立試案情報 = dttvCsv献立試案HD.ToTable(False, Csv献立スケジュールDT列名.SIACODE, Csv献立スケジュールDT列名.SIAYMD, Csv献立スケジュールDT列名.SIASYOKB, Csv献立スケジュールDT列名.SIATAIKB, Csv献立スケジュールDT列名.SIAKONKB, Csv献立スケジュールDT列名.SIAKCODE)

        Dim dttvCsv献立試案MS As DataView = New DataView(PdttCsv献立試案MS)
        dtt献立試案明細 = dttvCsv献立試案MS.ToTable(False, Csv献立試案MSDT列名.SIMCODE, Csv献立試案MSDT列名.SIMYMD, Csv献立試案MSDT列名.SIMSYOKB, Csv献立試案MSDT列名.SIMTAIKB, Csv献立試案MSDT列名.SIMKONKB, Csv献立試案MSDT列名.SIMRCODE, Csv献立試案MSDT列名.SIMSCODE)


        '一覧情報取得
        Using DA As New DataAccess
            Using odpa As New DataParam_SQLServer
                odpa.Add_In("@iKBN", int一覧区分)
                odpa.Add_In("@iSerialNo", Pstrシリアル番号)
                odpa.Add_In("@iPivot2", Pstr区分2)
                odpa.Add_In("@iDATA", dttCsv献立試案情報)
                odpa.Add_In("@iDATA2", dttv補助DT)
                odpa.Add_In("@iDATAHD", dtt献立試案情報)
                odpa.Add_In("@iDATAMS", dtt献立試案明細)

                Using dtt As New DataTable
                    Select Case int一覧区分
                        Case Enm一覧区分.献立

                            enmRtn = DA.SP_GetData("SKYD079SL00Get献立切替情報", odpa, dtt)
                            gmrGrid.ColumnHeaders(0)("chcタイトル_S12").Value = "献立取込データ一覧"
                        Case Enm一覧区分.料理

                            enmRtn = DA.SP_GetData("SKYD079SM00Get料理切替情報", odpa, dtt)
                            gmrGrid.ColumnHeaders(0)("chcタイトル_S12").Value = "料理取込データ一覧"
                        Case Enm一覧区分.食品

                            enmRtn = DA.SP_GetData("SKYD079SN00Get食品切替情報", odpa, dtt)
                            gmrGrid.ColumnHeaders(0)("chcタイトル_S12").Value = "食品取込データ一覧"
                    End Select

                    Select Case enmRtn
                        Case SysConst.Returns.OK
                            '表示データ設定
                            Call Sub_SET_Display(dtt)

                        Case SysConst.Returns.NG_Target
                            Return SysConst.Returns.NG_Target
                        Case Else
                            Return SysConst.Returns.NG
                    End Select

                End Using

            End Using
        End Using

        Return SysConst.Returns.OK

    End Function

    Private Function Fnc_DB_Read献立切替情報(ByVal int一覧区分 As Enm一覧区分) As SysConst.Returns

        Dim enmRtn As SysConst.Returns                      '戻り値

        '一覧情報の種別とコード選択肢
        Dim dttv献立HD As DataTable = Nothing
        Dim dttv切替情報 As DataTable = Nothing
        Select Case int一覧区分
            Case Enm一覧区分.料理
                Dim dttvCsv献立試案情報 As DataView = New DataView(PdttCsv料理情報HD)
                dttv切替情報 = dttvCsv献立試案情報.ToTable(False, Csv料理DT列名.RYORCODE, Csv料理DT列名.RYOMEISYO)
            Case Enm一覧区分.食品
                Dim dttvCsv献立試案情報 As DataView = New DataView(PdttCsv食品情報)
                dttv切替情報 = dttvCsv献立試案情報.ToTable(False, Csv食品DT列名.FODKEY, Csv食品DT列名.FODNAME)
        End Select

        Dim dttvCsv献立情報MS As DataView = New DataView(PdttCsv献立情報MS)
        dttv献立HD = dttvCsv献立情報MS.ToTable(False, Csv献立DT列名.KONKCODE, Csv献立DT列名.KONRSCD, Csv献立DT列名.KONRSKBN)

        Dim dttv補助DT As DataTable

        Dim dttvCsv補助DT As DataView = New DataView(Pdtt献立)
        dttv補助DT = dttvCsv補助DT.ToTable(False, "コード")

        Using DA As New DataAccess
            Using odpa As New DataParam_SQLServer
                odpa.Add_In("@iKBN", int一覧区分)
                odpa.Add_In("@iSerialNo", Pstrシリアル番号)
                odpa.Add_In("@iPivot2", Pstr区分2)
                odpa.Add_In("@iDATA0", dttv献立HD)
                odpa.Add_In("@iDATA1", dttv切替情報)
                'Pdtt献立で取り込む献立コード
                odpa.Add_In("@iDATA2", dttv補助DT)
                '一覧表示用データを作成
                Using dtt As New DataTable
                    Select Case int一覧区分
                        Case Enm一覧区分.料理

                            enmRtn = DA.SP_GetData("SKYD079SO00Get料理切替情報", odpa, dtt)
                            gmrGrid.ColumnHeaders(0)("chcタイトル_S12").Value = "料理取込データ一覧"

                        Case Enm一覧区分.食品
                            enmRtn = DA.SP_GetData("SKYD079SP00Get食品切替情報", odpa, dtt)
                            gmrGrid.ColumnHeaders(0)("chcタイトル_S12").Value = "食品取込データ一覧"

                    End Select


                    Select Case enmRtn
                        Case SysConst.Returns.OK
                            '表示データ設定
                            Call Sub_SET_Display(dtt)

                        Case SysConst.Returns.NG_Target
                            Return SysConst.Returns.NG_Target
                        Case Else
                            Return SysConst.Returns.NG
                    End Select

                End Using

            End Using
        End Using

        Return SysConst.Returns.OK

    End Function

    Private Function Fnc_DB_Read料理切替情報(ByVal int食品区分 As Enm食品区分) As SysConst.Returns
        Dim intMode As Integer
        Dim enmRtn As SysConst.Returns                      '戻り値
        Dim dttvCsv料理情報MS As DataTable = Nothing
        Dim dttvCsv献立情報MS As DataTable = Nothing
        Dim dttvCsv献立試案MS As DataTable = Nothing
        Dim dttvCsv献立試案HD As DataTable = Nothing
        Dim dttvCsv食品情報 As DataTable = Nothing
        Dim dttvCsv補助DT料理 As DataTable = Nothing
        Dim dttvCsv補助試案情報DT As DataTable = Nothing
        '料理情報MS検索
        Dim dttvView料理情報MS As DataView = New DataView(PdttCsv料理情報MS)
        dttvCsv料理情報MS = dttvView料理情報MS.ToTable(False, Csv料理DT列名.RYORCODE, Csv料理DT列名.RYOSCODE)

        '献立マスタCSV情報の検索
        Dim dttvView献立情報MS As DataView = New DataView(PdttCsv献立情報MS)
        dttvCsv献立情報MS = dttvView献立情報MS.ToTable(False, Csv献立DT列名.KONKCODE, Csv献立DT列名.KONRSCD, Csv献立DT列名.KONRSKBN)

        '献立試案情報の検索
        Dim dttvView献立試案HD As DataView = New DataView(PdttCsv献立試案HD)
        dttvCsv献立試案HD = dttvView献立試案HD.ToTable(False, Csv献立スケジュールDT列名.SIACODE, Csv献立スケジュールDT列名.SIAYMD, Csv献立スケジュールDT列名.SIASYOKB, Csv献立スケジュールDT列名.SIATAIKB, Csv献立スケジュールDT列名.SIAKONKB, Csv献立スケジュールDT列名.SIAKCODE)

        '試案明細情報の検索
        Dim dttvView献立試案MS As DataView = New DataView(PdttCsv献立試案MS)
        dttvCsv献立試案MS = dttvView献立試案MS.ToTable(False, Csv献立試案MSDT列名.SIMCODE, Csv献立試案MSDT列名.SIMYMD, Csv献立試案MSDT列名.SIMSYOKB, Csv献立試案MSDT列名.SIMTAIKB, Csv献立試案MSDT列名.SIMKONKB, Csv献立試案MSDT列名.SIMRCODE, Csv献立試案MSDT列名.SIMSCODE)

        Dim dttvView食品情報 As DataView = New DataView(PdttCsv食品情報)
        dttvCsv食品情報 = dttvView食品情報.ToTable(False, Csv食品DT列名.FODKEY, Csv食品DT列名.FODNAME)

        Dim dttvCsv補助DT As DataView = New DataView(Pdtt料理)
        dttvCsv補助DT料理 = dttvCsv補助DT.ToTable(False, "コード")

        'Pdtt献立またはPdtt献立スケジュールで取り込むコード
        If Not Pdtt献立 Is Nothing Then
            Dim dttvCsv補助DT2 As DataView = New DataView(Pdtt献立)
            dttvCsv補助試案情報DT = dttvCsv補助DT2.ToTable(False, "コード")
            intMode = 1
        ElseIf Not Pdtt献立スケジュール Is Nothing Then
            Dim dttvCsv補助DT2 As DataView = New DataView(Pdtt献立スケジュール)
            dttvCsv補助試案情報DT = dttvCsv補助DT2.ToTable(False, "コード")
            intMode = 0
        End If
        ' Fixed to the food level.
        Dim int区分 As Enm一覧区分 = Enm一覧区分.食品
        Using DA As New DataAccess
            Using odpa As New DataParam_SQLServer
                odpa.Add_In("@i食品区分", int食品区分)
                odpa.Add_In("@iKBN", int区分)
                odpa.Add_In("@iSerialNo", Pstrシリアル番号)
                odpa.Add_In("@iPivot2", Pstr区分2)
                odpa.Add_In("@i献立", intMode)
                odpa.Add_In("@iDATA0", dttvCsv料理情報MS)
                odpa.Add_In("@iDATA1", dttvCsv献立情報MS)
                odpa.Add_In("@iDATA2", dttvCsv献立試案HD)
                odpa.Add_In("@iDATA3", dttvCsv献立試案MS)
                odpa.Add_In("@iDATA4", dttvCsv食品情報)
                odpa.Add_In("@iDATA5", dttvCsv補助DT料理)
                odpa.Add_In("@iDATA6", dttvCsv補助試案情報DT)

                Using dtt As New DataTable
                    enmRtn = DA.SP_GetData("SKYD079SQ00Get食品切替情報", odpa, dtt)
                    gmrGrid.ColumnHeaders(0)("chcタイトル_S12").Value = "食品取込データ一覧"

                    Select Case enmRtn
                        Case SysConst.Returns.OK
                            '表示データ設定
                            Call Sub_SET_Display(dtt)

                        Case SysConst.Returns.NG_Target
                            Return SysConst.Returns.NG_Target
                        Case Else
                            Return SysConst.Returns.NG
                    End Select

                End Using
            End Using
        End Using

        Return SysConst.Returns.OK

    End Function
#End Region
    ''' <summary>
    ''' Turns each selection table into a flag (1 when not Nothing) and sends the flags, the four
    ''' selection tables and all twelve CSV tables to SKYD079SR00Set更新. It then exports through
    ''' Fnc_ACT_抽出 on the same connection. Example: a chain that kept schedules and foods but
    ''' skipped menus and dishes sends KSKBN 1, KKBN 0, RKBN 0 and SKBN 1. The export then rebuilds
    ''' the four food files and 献立試案名 from the database and copies 料理情報HD, 工程 and 献立情報HD.
    ''' </summary>
    Private Function Fnc_DB_Set更新データ() As SysConst.Returns

        Dim intSKBN As Integer = 0
        If Not Pdtt食品 Is Nothing Then
            intSKBN = 1
        End If
        Dim intRKBN As Integer = 0
        If Not Pdtt料理 Is Nothing Then
            intRKBN = 1
        End If

        Dim intKKBN As Integer = 0
        If Not Pdtt献立 Is Nothing Then
            intKKBN = 1
        End If

        Dim intKSKBN As Integer = 0
        If Not Pdtt献立スケジュール Is Nothing Then
            intKSKBN = 1
        End If


        Using DA As New DataAccess

            ' The update and the export share one transaction. A failure in either returns NG
            ' before CommitTran, and the Finally block rolls back.
            DA.BeginTran()
            Try
                Using SqlParam As New DataParam_SQLServer
                    SqlParam.Add_In("@iSKBN", intSKBN)
                    SqlParam.Add_In("@iRKBN", intRKBN)
                    SqlParam.Add_In("@iKKBN", intKKBN)
                    SqlParam.Add_In("@iKSKBN", intKSKBN)
                    ' A Nothing table is sent for each level that was not processed; the matching
                    ' flag is then 0.
                    SqlParam.Add_In("@iDSP_SDATA", Pdtt食品)
                    SqlParam.Add_In("@iDSP_RDATA", Pdtt料理)
                    SqlParam.Add_In("@iDSP_KDATA", Pdtt献立)
                    SqlParam.Add_In("@iDSP_KSDATA", Pdtt献立スケジュール)
                    SqlParam.Add_In("@iFOD_DATA", PdttCsv食品情報)
                    SqlParam.Add_In("@iKIK_DATA", PdttCsv規格情報)
                    SqlParam.Add_In("@iBUN_DATA", PdttCsv食品分解)
                    SqlParam.Add_In("@iNEN_DATA", PdttCsv学年別供給)
                    SqlParam.Add_In("@iRHD_DATA", PdttCsv料理情報HD)
                    SqlParam.Add_In("@iRMS_DATA", PdttCsv料理情報MS)
                    SqlParam.Add_In("@iKOU_DATA", PdttCsv工程)
                    SqlParam.Add_In("@iKHD_DATA", PdttCsv献立情報HD)
                    SqlParam.Add_In("@iKMS_DATA", PdttCsv献立情報MS)
                    SqlParam.Add_In("@iKSHD_DATA", PdttCsv献立試案HD)
                    SqlParam.Add_In("@iKSMS_DATA", PdttCsv献立試案MS)
                    SqlParam.Add_In("@iKSME_DATA", PdttCsv献立試案名)


                    'マスタ一括更新実行
                    If DA.SP_Execute("SKYD079SR00Set更新", SqlParam) <> SysConst.Returns.OK Then
                        ' A failed update returns before the export is attempted.
                        Return SysConst.Returns.NG
                    End If

                    ' The export reads the updated tables through the same connection while the
                    ' transaction is still open.
                    If Fnc_ACT_抽出(intSKBN, intRKBN, intKKBN, intKSKBN, DA) <> SysConst.Returns.OK Then
                        Return SysConst.Returns.NG
                    End If

                End Using

                'コミット
                DA.CommitTran()

            Finally
                'ロールバック
                DA.RollbackTran()
            End Try
        End Using
        Return SysConst.Returns.OK

    End Function

#End Region

#End Region

#Region "表示・クリア"

    ''' <summary>
    ''' Returns the form to its pre-import state. The grid is emptied, the level goes back to
    ''' schedule, the title becomes generic and all CSV and selection tables are dropped. The kind
    ''' boxes are enabled but unticked, the month combo is grayed, the select-all flags are set, and
    ''' the file box is unlocked and focused with its guide shown. blnFST True, used only at
    ''' startup, also resets the file name and rereads the serial number and pivot.
    ''' </summary>
    Private Sub Sub_CLR_Body(ByVal blnFST As Boolean)
        '一覧部のデータソースをクリアする
        If 0 < gmrGrid.RowCount Then
            Using dtt = CType(gmrGrid.DataSource, DataTable)
                dtt.Rows.Clear()
            End Using
        End If
        ' The level goes back to schedule, the first level of a chain.
        Pint処理区分 = Enm処理区分.献立スケジュール

        gmrGrid.ColumnHeaders(0)("chcタイトル_S12").Value = "取込データ一覧"

        '取り込み要素の格納用テーブル初期化
        PdttCsv食品情報 = Nothing
        PdttCsv規格情報 = Nothing
        PdttCsv食品分解 = Nothing
        PdttCsv学年別供給 = Nothing
        PdttCsv料理情報HD = Nothing
        PdttCsv料理情報MS = Nothing
        PdttCsv工程 = Nothing
        PdttCsv献立情報HD = Nothing
        PdttCsv献立情報MS = Nothing
        PdttCsv献立試案HD = Nothing
        PdttCsv献立試案MS = Nothing
        PdttCsv献立試案名 = Nothing

        Pdtt献立スケジュール = Nothing
        Pdtt献立 = Nothing
        Pdtt料理 = Nothing
        Pdtt食品 = Nothing

        chk献立スケジュール.Enabled = True
        chk献立.Enabled = True
        chk料理.Enabled = True
        chk食品.Enabled = True
        chk献立スケジュール.Checked = False
        chk献立.Checked = False
        chk料理.Checked = False
        chk食品.Checked = False

        cmb日付群.Enabled = False
        cmb日付群.DisabledForeColor = Color_DisableForeColor

        ' True makes the first header click on each column tick the whole column.
        FLG_全選択追加 = True
        FLG_全選択中止 = True
        FLG_全選択置換 = True

        If blnFST Then
            gctファイル名.Text = Pstrファイル名初期値
            Pstrシリアル番号 = ItsAppBase.SysFile.SerialNo
            Pstr区分2 = ItsAppBase.SysFile.Pivot2
        End If
        gctファイル名.Enabled = True
        gctファイル名.DisabledForeColor = Nothing
        gctファイル名.Focus()
        gcf操作案内1.Text = OpeGuide.CST_MSG8
        gcf操作案内2.Text = ""
        ' With no zip loaded, the extraction folder goes back to WORK.
        PstrZip解凍先 = PstrWorkPath
    End Sub

    ''' <summary>
    ''' Binds the result and sets each row's three checkboxes from its 追加, 中止 and 置換 columns, where
    ''' 0 means unticked. A 置換 value of 1 ticks the box without changing its enabled state.
    ''' </summary>
    Private Sub Sub_SET_Display(ByVal dttData As DataTable)
        'データソースを差し替え後処理を行う
        gmrGrid.DataSource = dttData

        ' Grid row i is paired with DataTable row i, read right after binding.
        For intRow As Integer = 0 To gmrGrid.RowCount - 1

            Dim DataTable操作対象行 As DataRow = dttData.Rows(intRow)
            Try
                DataTable操作対象行.BeginEdit()
                'データソースの値からチェックボックスの値を設定する

                If SysValope.ObjToInt(DataTable操作対象行("追加")) = ItsAppBase.SysConst.ZERO Then
                    gmrGrid.Rows(intRow)("chk追加").Value = False
                Else
                    gmrGrid.Rows(intRow)("chk追加").Value = True
                End If


                If SysValope.ObjToInt(DataTable操作対象行("中止")) = ItsAppBase.SysConst.ZERO Then
                    gmrGrid.Rows(intRow)("chk中止").Value = False
                Else
                    gmrGrid.Rows(intRow)("chk中止").Value = True
                End If

                If SysValope.ObjToInt(DataTable操作対象行("置換")) = ItsAppBase.SysConst.ZERO Then
                    gmrGrid.Rows(intRow)("chk置換").Value = False
                    If SysValope.ObjToStr(DataTable操作対象行("DBコード")) = String.Empty Then
                        ' With 置換 0 and an empty DBコード, the box is disabled and unselectable.
                        ' Sub_ACT_チェック有無 also skips such rows on a header click, so 置換 stays off
                        ' there.
                        gmrGrid.Rows(intRow)("chk置換").Enabled = False
                        gmrGrid.Rows(intRow)("chk置換").Selectable = False
                    Else
                        gmrGrid.Rows(intRow)("chk置換").Enabled = True
                        gmrGrid.Rows(intRow)("chk置換").Selectable = True
                    End If

                Else
                    gmrGrid.Rows(intRow)("chk置換").Value = True
                End If
            Finally
                DataTable操作対象行.EndEdit()
            End Try
        Next
    End Sub

#End Region

#Region "cmb選択肢用テーブル作成処理"
    ''' <summary>
    ''' データテーブル作成クラスを呼び出し、テーブルを作成します
    ''' </summary>
    ''' <param name="blnFST">初期起動時かどうか</param>
    ''' <remarks></remarks>
    Private Function Fnc_Set_ComboBox(ByVal blnFST As Boolean) As SysConst.Returns

        ' FLG_ComboBox初期化 is True for the whole rebinding and cleared in Finally, so selection
        ' events raised by the new DataSource do not read the list. An empty choice table returns
        ' NG_Target and keeps the old binding, and an exception returns NG. Columns, format and
        ' the initial selection are set only on the startup call; later calls rebind the data and
        ' reuse the column added then.
        Try
            FLG_ComboBox初期化 = True

            'データ読込用のDataSetの作成
            Dim dssトリプル As DataSet
            dssトリプル = Me.Fnc_Cmb_CreateDataSet(blnFST)


            'カウントチェック
            If dssトリプル.Tables(CmbBox設定.TableName).Rows.Count = 0 Then
                'カウント数０のため、表示は行わない
                Return SysConst.Returns.NG_Target
            End If

            Me.cmb日付群.AutoGenerateColumns = False
            Me.cmb日付群.DataSource = dssトリプル
            Me.cmb日付群.DataMember = CmbBox設定.TableName

            '列名の定義
            Dim Column_No1 As New GrapeCity.Win.Editors.ListColumn(CmbBox設定.ColName01)
            '列の設定を行います
            Column_No1.DataPropertyName = CmbBox設定.ColName01
            Column_No1.AutoWidth = True

            ' Adding the single 選択肢 column only on the startup call keeps the list to one column
            ' across later rebinds.
            If blnFST Then
                '全表示のみの時は１列でOKです
                Me.cmb日付群.ListColumns.Add(Column_No1)
                Me.cmb日付群.TextFormat = "[0]"
                Me.cmb日付群.SelectedIndex = 0
                Me.cmb日付群.DropDown.Direction = CType(2, GrapeCity.Win.Editors.DropDownDirection)
            End If

            Return SysConst.Returns.OK

        Catch ex As Exception
            Return SysConst.Returns.NG

        Finally
            FLG_ComboBox初期化 = False
        End Try

    End Function

    ''' <summary>
    ''' データセットを作成します
    ''' </summary>
    ''' <param name="blnFST">初期起動時かどうか</param>
    ''' <remarks></remarks>
    Private Function Fnc_Cmb_CreateDataSet(ByVal blnFST As Boolean) As DataSet

        'データセット定義
        Dim dssSource As New DataSet

        'データテーブル
        Dim dtbSource As New DataTable(CmbBox設定.TableName)
        ' Builds the table CmbTable with 選択肢 text and integer SIAYYYY and SIAMM columns. Startup
        ' adds only the 全表示 row. After an import, one row follows it for each year-month returned
        ' for the schedule dates.
        dssSource.Tables.Add(dtbSource)
        'データカラム作成
        dtbSource.Columns.Add(CmbBox設定.ColName01, GetType(String))
        dtbSource.Columns.Add(CmbBox設定.ColName02, GetType(Integer))
        dtbSource.Columns.Add(CmbBox設定.ColName03, GetType(Integer))

        Dim intMaxYYYY As Integer = 0
        Dim intMinYYYY As Integer = 0

        '初期起動の時は全表示のみを追加します
        '初期起動でない場合は献立試案の日付から年月を追加します

        If blnFST Then
            '年月データの追加
            Dim _NewRow As DataRow = dtbSource.NewRow
            ' The 全表示 row carries year and month 0, and Sub_GET_Cmb選択Value treats its index 0 as
            ' the no-filter choice.
            _NewRow(CmbBox設定.ColName01) = "全表示"
            _NewRow(CmbBox設定.ColName02) = ItsAppBase.SysConst.ZERO
            _NewRow(CmbBox設定.ColName03) = ItsAppBase.SysConst.ZERO

            dtbSource.Rows.Add(_NewRow)
        Else
            ' PdttCsv献立試案HD must already be loaded, which is why Fnc_Inports_Csv rebuilds the
            ' combo right after reading that file. With no schedule rows, or when the date read
            ' fails, the table stays empty and Fnc_Set_ComboBox keeps the previous choices.
            If PdttCsv献立試案HD.Rows.Count > 0 Then
                Dim ret As SysConst.Returns                      '戻り値

                Using dtt As New DataTable
                    ret = Fnc_DB_Readスケジュール日付(dtt)

                    If ret <> SysConst.Returns.OK Then
                        Return dssSource
                    End If

                    Dim _NewRow As DataRow = dtbSource.NewRow
                    _NewRow(CmbBox設定.ColName01) = "全表示"
                    _NewRow(CmbBox設定.ColName02) = ItsAppBase.SysConst.ZERO
                    _NewRow(CmbBox設定.ColName03) = ItsAppBase.SysConst.ZERO

                    dtbSource.Rows.Add(_NewRow)

                    For i As Integer = 0 To dtt.Rows.Count - 1
                        Dim drRow2 As DataRow = dtt.Rows(i)
                        ' intMinYYYY takes the year column and intMaxYYYY the month column of the
                        ' result row. Example: SIAYYYY 1234 and SIAMM 4 become the text 1234年 4月,
                        ' with 1234 and 4 stored for filtering.
                        intMinYYYY = ItsAppBase.SysValope.ObjToInt(drRow2(CmbBox設定.ColName02))
                        intMaxYYYY = ItsAppBase.SysValope.ObjToInt(drRow2(CmbBox設定.ColName03))
                        _NewRow = dtbSource.NewRow
                        _NewRow(CmbBox設定.ColName01) = intMinYYYY.ToString.Trim + "年 " + intMaxYYYY.ToString.Trim + "月"
                        _NewRow(CmbBox設定.ColName02) = intMinYYYY
                        _NewRow(CmbBox設定.ColName03) = intMaxYYYY
                        '年月データの追加
                        dtbSource.Rows.Add(_NewRow)
                    Next
                End Using
            End If
        End If
        Return dssSource

    End Function

    ''' <summary>
    ''' コンボボックスから値を取得する
    ''' </summary>
    ''' <param name="int年">年</param>
    ''' <param name="int月">月</param>
    ''' <param name="bln全件">全件表示かどうか</param>
    ''' <remarks></remarks>
    Private Sub Sub_GET_Cmb選択Value(ByRef int年 As Integer, ByRef int月 As Integer, ByRef bln全件 As Boolean)

        ' Index 0 is 全表示, so bln全件 is cleared only from index 1 on; with no choice (-1) the ByRef
        ' values are left as passed. Year and month are read from the bound table row of the same
        ' index, which relies on the list order matching the table.
        Dim int選択しているインデックス = cmb日付群.SelectedIndex

        If int選択しているインデックス > CintErrCmbIndex Then
            If int選択しているインデックス > 0 Then
                bln全件 = False
            End If

            Dim dtb As DataTable = CType(cmb日付群.DataSource, DataSet).Tables(CmbBox設定.TableName)
            int年 = SysValope.ObjToInt(dtb.Rows(int選択しているインデックス)(CmbBox設定.ColName02))
            int月 = SysValope.ObjToInt(dtb.Rows(int選択しているインデックス)(CmbBox設定.ColName03))
        End If

    End Sub

#End Region

#Region "Export処理"

#Region "【Export処理】"
    '============================================================================
    '*  機能   : CSV出力処理                                        　
    '*  戻り値 : 0：正常　0以外：異常                                      　
    '*  備考   : 指定されたデータテーブルを指定されたパスにCSV出力する
    '============================================================================
    Private Function Fnc_Export_Csv(ByVal strFileName As String, ByVal dttCsvData As DataTable) As SysConst.Returns

        ' Writes comma-separated text without quoting, with column names as the first line, no
        ' message display and OverWrite mode. Any result other than OK becomes NG.
        Using csv As New ItsEditFile.Csv
            '出力処理を行う
            If csv.ExportCsv(strFileName, dttCsvData, CstrDelimiter, ItsEditFile.Csv.DoubleQuotation.Off, ItsEditFile.Csv.FirstLine.ColumnName, ItsEditFile.Csv.MsgDsp.Off, ItsEditFile.Csv.SaveMode.OverWrite) <> SysConst.Returns.OK Then
                Return SysConst.Returns.NG
            End If

        End Using

        Return SysConst.Returns.OK

    End Function
#End Region

#Region "【読込処理】"
    '============================================================================
    '*  機能   : テキスト読込処理                                        　
    '*  戻り値 : 0：正常　0以外：異常                                      　
    '*  備考   : 一時フォルダからインポート実行                       
    '============================================================================
    Private Function Fnc_Inports_Csv() As SysConst.Returns
        'メンバー変数の初期化！
        PdttCsv食品情報 = Nothing
        ' All twelve tables are dropped first, so a failed import cannot leave tables from an
        ' earlier zip beside those of the new one.
        PdttCsv規格情報 = Nothing
        PdttCsv食品分解 = Nothing
        PdttCsv学年別供給 = Nothing
        PdttCsv料理情報HD = Nothing
        PdttCsv料理情報MS = Nothing
        PdttCsv工程 = Nothing
        PdttCsv献立情報HD = Nothing
        PdttCsv献立情報MS = Nothing
        PdttCsv献立情報MS = Nothing
        PdttCsv献立試案HD = Nothing
        PdttCsv献立試案MS = Nothing
        PdttCsv献立試案名 = Nothing

        Dim strTableFileName As String

        ' Reads the twelve extracted files in turn. The first missing or unreadable one returns
        ' NG, leaving the tables read so far set and the rest Nothing. Each result is copied
        ' because the table it was read into is disposed at End Using.
        Using Zip As New ItsV8Zip.Zip

            strTableFileName = System.IO.Path.Combine(PstrZip解凍先, テーブルファイル名.食品情報)
            Using dtt As New DataTable
                If Zip.ImportCsv(strTableFileName, dtt) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
                PdttCsv食品情報 = dtt.Copy
            End Using


            strTableFileName = System.IO.Path.Combine(PstrZip解凍先, テーブルファイル名.規格情報)
            Using dtt As New DataTable
                If Zip.ImportCsv(strTableFileName, dtt) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
                PdttCsv規格情報 = dtt.Copy
            End Using

            Using dtt As New DataTable
                strTableFileName = System.IO.Path.Combine(PstrZip解凍先, テーブルファイル名.食品分解)
                If Zip.ImportCsv(strTableFileName, dtt) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
                PdttCsv食品分解 = dtt.Copy
            End Using

            Using dtt As New DataTable
                strTableFileName = System.IO.Path.Combine(PstrZip解凍先, テーブルファイル名.学年別供給)
                If Zip.ImportCsv(strTableFileName, dtt) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
                PdttCsv学年別供給 = dtt.Copy
            End Using

            Using dtt As New DataTable
                strTableFileName = System.IO.Path.Combine(PstrZip解凍先, テーブルファイル名.料理情報HD)
                If Zip.ImportCsv(strTableFileName, dtt) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
                PdttCsv料理情報HD = dtt.Copy
            End Using

            Using dtt As New DataTable
                strTableFileName = System.IO.Path.Combine(PstrZip解凍先, テーブルファイル名.料理情報MS)
                If Zip.ImportCsv(strTableFileName, dtt) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
                PdttCsv料理情報MS = dtt.Copy
            End Using

            Using dtt As New DataTable

                strTableFileName = System.IO.Path.Combine(PstrZip解凍先, テーブルファイル名.工程)
                If Zip.ImportCsv(strTableFileName, dtt) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
                PdttCsv工程 = dtt.Copy
            End Using

            Using dtt As New DataTable
                strTableFileName = System.IO.Path.Combine(PstrZip解凍先, テーブルファイル名.献立情報HD)
                If Zip.ImportCsv(strTableFileName, dtt) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
                PdttCsv献立情報HD = dtt.Copy
            End Using

            Using dtt As New DataTable
                strTableFileName = System.IO.Path.Combine(PstrZip解凍先, テーブルファイル名.献立情報MS)
                If Zip.ImportCsv(strTableFileName, dtt) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
                PdttCsv献立情報MS = dtt.Copy
            End Using

            Using dtt As New DataTable
                strTableFileName = System.IO.Path.Combine(PstrZip解凍先, テーブルファイル名.献立試案HD)
                If Zip.ImportCsv(strTableFileName, dtt) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
                PdttCsv献立試案HD = dtt.Copy
            End Using

            ' Rebuilt here because Fnc_Cmb_CreateDataSet reads PdttCsv献立試案HD, which has just been
            ' loaded; the result is not checked.
            Fnc_Set_ComboBox(False)


            Using dtt As New DataTable
                strTableFileName = System.IO.Path.Combine(PstrZip解凍先, テーブルファイル名.献立試案MS)
                If Zip.ImportCsv(strTableFileName, dtt) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
                PdttCsv献立試案MS = dtt.Copy
            End Using

            Using dtt As New DataTable
                strTableFileName = System.IO.Path.Combine(PstrZip解凍先, テーブルファイル名.献立試案名)
                If Zip.ImportCsv(strTableFileName, dtt) <> SysConst.Returns.OK Then
                    Return SysConst.Returns.NG
                End If
                PdttCsv献立試案名 = dtt.Copy
            End Using

        End Using
        ' Each kind box is enabled and ticked exactly when its main CSV has rows: 献立試案HD, 献立情報HD,
        ' 料理情報HD or 食品情報. The schedule box also enables or grays the month combo.
        If PdttCsv献立試案HD.Rows.Count = 0 Then
            chk献立スケジュール.Enabled = False
            chk献立スケジュール.Checked = False
            cmb日付群.Enabled = False
            cmb日付群.DisabledForeColor = Color_DisableForeColor
        Else
            chk献立スケジュール.Enabled = True
            chk献立スケジュール.Checked = True
            cmb日付群.Enabled = True
            cmb日付群.DisabledForeColor = Nothing
        End If

        If PdttCsv献立情報HD.Rows.Count = 0 Then
            chk献立.Enabled = False
            chk献立.Checked = False
        Else
            chk献立.Enabled = True
            chk献立.Checked = True
        End If

        If PdttCsv料理情報HD.Rows.Count = 0 Then
            chk料理.Enabled = False
            chk料理.Checked = False
        Else
            chk料理.Enabled = True
            chk料理.Checked = True
        End If

        If PdttCsv食品情報.Rows.Count = 0 Then
            chk食品.Enabled = False
            chk食品.Checked = False
        Else
            chk食品.Enabled = True
            chk食品.Checked = True
        End If

        Return SysConst.Returns.OK

    End Function

#End Region

#Region "Csvのコピー操作系"
    ''' <summary>
    ''' Copies one extracted file unchanged from PstrZip解凍先 to the export path, creating the export
    ''' folder when it is absent. File.Copy with True overwrites an existing file, and an exception
    ''' is logged and returned as NG.
    ''' </summary>
    Private Function Fnc_Copy_Csv(ByVal strFileName As String, ByVal strTableFileName As String) As SysConst.Returns
        Dim strファイルパス As String = String.Empty

        strファイルパス = System.IO.Path.Combine(PstrZip解凍先, strTableFileName)

        'csvファイルコピー
        Try
            '出力先フォルダが無い場合は作成する
            If Not System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(strFileName)) Then
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strFileName))
            End If
            System.IO.File.Copy(strファイルパス, strFileName, True)
        Catch ex As Exception
            ItsAppBase.Common.OutAppLog(ex)
            Return SysConst.Returns.NG
        End Try

        Return SysConst.Returns.OK

    End Function
#End Region

#End Region

End Class
