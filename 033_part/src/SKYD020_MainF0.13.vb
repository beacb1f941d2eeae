' Part of the menu-edit form that defines the database column names, grid DataTable columns, grid
' cell names, enums and structures, and the helpers for the dish/food list grid and the
' staple-food combo. Each grid row is a food (食品), a dish (料理), a food inside a dish (料理内食品,
' placed directly below its dish) or a new row (新規行) whose category is read from its combo cell.
' The helpers find a row's parent dish, find the last of a dish's child rows, and total the
' children's 使用量 into the dish row. They also set each row's cell visibility, read-only state and
' style-tag snapshot. Sub_SET_GridCellTabStop reapplies the grid template from the Pobj対象 rates
' and then re-runs the tag and enable routines for every row.
Option Compare Text
Option Explicit On
Option Strict On

Imports ItsAppBase
Imports ItsEntityV30
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Editors

Partial Class SKYD020_MainF0
    Inherits System.Windows.Forms.Form

    ' ========================================
    ' private宣言(基本)
    ' ========================================
#Region "private宣言(基本)"

    ''' <summary>
    ''' Initial style tag given to the 個数 and 使用量 cells when Sub_SET_GridCellTag runs with bln初期値 =
    ''' True.
    ''' </summary>
    Private Const CdecTagErr_数量金額 As Decimal = 0D
    Private Const CdecMax使用量 As Decimal = 9999.99D

    ''' <summary>
    ''' Format strings for display: 料理コード pads to seven digits, which Sub_SET_GridCellEnabled also
    ''' relies on when it takes the first three digits of a parent dish code.
    ''' </summary>
    Private Class 書式設定
        Public Const セル連番 As String = "0"
        Public Const 料理コード As String = "0000000"
        ''' <summary>
        ''' Custom numeric format: the empty second section makes negative values use the first
        ''' section, and the third section makes zero display as a single space instead of 0.000.
        ''' </summary>
        Public Const 成分 As String = "###0.000;; "
    End Class

    ''' <summary>
    ''' Column names of the menu header record; パン米飯区分 is the same name as the value column of the
    ''' staple-food combo table.
    ''' </summary>
    Private Class 献立情報列名
        Public Const 献立コード As String = "KONKCODE"
        Public Const 献立名称1 As String = "KONMEISYO1"
        Public Const 献立名称2 As String = "KONMEISYO2"
        Public Const ひらがな献立名1 As String = "KONHIRAGANA1"
        Public Const ひらがな献立名2 As String = "KONHIRAGANA2"
        Public Const パン米飯区分 As String = "KONBRKBN"
        Public Const 献立分類 As String = "KONSUUJI1"
        Public Const 食事区分 As String = "KONSYOKKB"
        Public Const 主食カウンタ As String = "KONSHUSK"
        Public Const 注意事項 As String = "KONYOBIS1"
        Public Const 献立価格 As String = "KONNEDAN"
        Public Const 献立重量 As String = "KONGYURO"
        Public Const 成分 As String = "KONSEIBN"
    End Class

    ''' <summary>
    ''' Column names of a dish's ingredient lines.
    ''' </summary>
    Private Class 料理情報列名
        Public Const 食品コード As String = "RYOSCODE"
        Public Const 倍率 As String = "RYOBIRIT"
        Public Const 個数 As String = "RYOKOSUU"
        Public Const 使用量 As String = "RYOGRSUU"
        Public Const 加熱区分 As String = "RYONETKB"
        Public Const 個数規格 As String = "RYOTANKK"
        Public Const 下処理 As String = "RYOSITASYORI"
        Public Const 作り方調理方法 As String = "RYOTUKURIKATA"
    End Class

    ''' <summary>
    ''' Column names of the DataTable bound to gmrGrid1_料理食品一覧; 使用量 is used as a prefix with a slot
    ''' number 1 to 4 appended, as in Sub_SET_G料理使用量.
    ''' </summary>
    Private Class GridDT列名
        Public Const シーケンスNo As String = "KONRSNO"
        Public Const 料理区分名 As String = "KONRSKBNMEI"
        Public Const 料理コード As String = "KONRCD"
        Public Const 料理名 As String = "KONRYORIMEI"
        Public Const ひらがな料理名 As String = "KONRYORIHIRAGANA"
        Public Const 食品コード As String = "KONSCD"
        Public Const 食品名 As String = "FODNAME"
        Public Const 主食マーク As String = "KONSHUSKMARK"
        Public Const 調理形態 As String = "KONCYORI"
        Public Const 直送区分 As String = "KONCHOKB"
        Public Const 倍率 As String = "KONBIRIT"
        Public Const 個数 As String = "KONKOSU"
        Public Const 単位 As String = "TANI"
        Public Const 使用量 As String = "KONGSUU"
        Public Const 料理食品コード As String = "KONRSCD"
        ''' <summary>
        ''' Holds an Enm料理区分 value as an integer; -1 marks a row whose category has not yet been
        ''' stored and is taken from the combo cell instead.
        ''' </summary>
        Public Const 料理区分 As String = "KONRSKBN"
        Public Const 加熱区分 As String = "KONNETKB"
        Public Const 個数規格 As String = "KONKIKAK"
        Public Const 下処理 As String = "KONSITASYORI"
        Public Const 作り方調理方法 As String = "KONTUKURIKATA"
        Public Const 料理掛率 As String = "KONRYORITU"
        Public Const 新規フラグ As String = "FLG_NEW"
    End Class

    ''' <summary>
    ''' Cell names in the MultiRow template; the 個数 and 使用量 cells also exist per slot as gcn個数1 to
    ''' gcn個数4 and gcn使用量1 to gcn使用量4.
    ''' </summary>
    Private Class GridCell名
        Public Const 対象名称 As String = "gcc対象名称"
        Public Const 対象掛率 As String = "gcn対象掛率"
        Public Const 行No As String = "gcn行No"
        Public Const 料理区分名テキスト As String = "gct料理区分名"
        Public Const 料理区分名コンボ As String = "cmb料理区分名"
        Public Const 料理コード As String = "gcn料理コード"
        Public Const 料理名 As String = "gct料理名"
        Public Const ひらがな料理名 As String = "gctひらがな料理名"
        Public Const 食品コード As String = "gct食品コード"
        Public Const 食品名 As String = "gct食品名"
        Public Const 主食マーク As String = "chk主食マーク"
        Public Const 空白 As String = "gct空白"
        Public Const 調理形態 As String = "gcn調理形態"
        Public Const 直送区分 As String = "chk直送区分"
        Public Const 倍率 As String = "gcn倍率"
        Public Const 個数 As String = "gcn個数"
        Public Const 単位 As String = "gct単位"
        Public Const 使用量 As String = "gcn使用量"
        Public Const 献立価格 As String = "gcn献立価格"
        Public Const 献立重量 As String = "gcn献立重量"
    End Class

    ''' <summary>
    ''' Combo table layout: ColName01 is the text shown in the list, ColName02 the code value.
    ''' </summary>
    Private Class CmbBox設定
        Public Const TableName As String = "CmbTable"
        Public Const ColName01 As String = "選択肢"
        Public Const ColName02 As String = "KONBRKBN"
    End Class

    Private Enum Enm処理区分 As Integer
        新規 = 0
        参照 = 1
        修正 = 3
    End Enum

    Private Enum Enm参照区分 As Integer
        通常 = 0
        参照 = 1
    End Enum

    ''' <summary>
    ''' The enum member names are also the texts shown in the 料理区分名 cells: the code compares cell
    ''' text with Enm料理区分.食品.ToString and Enm料理区分.料理.ToString.
    ''' </summary>
    Private Enum Enm料理区分 As Integer
        食品 = 0
        料理 = 1
        料理内食品 = 2
        新規行 = -1
    End Enum

    ''' <summary>
    ''' 報告書区分の種類（調理形態は料理コードの上 3 桁の区分）
    ''' </summary>
    Private Enum Enm報告書種類区分 As Integer
        調理形態 = 4
        献立分類 = 15
    End Enum

    ''' <summary>
    ''' 明細の対象の繰返し（gcn個数1～4 など）の最後の番号
    ''' </summary>
    Private Enum Enm繰返数 As Integer
        ''' <summary>
        ''' Equals the upper bound of the 1 To 4 loops over the 個数 and 使用量 slots below.
        ''' </summary>
        P = 4
    End Enum

    Private Enum _Enm_KeySel As Integer
        no = 0
        Yes = 1
    End Enum

    Private Enum Enm読込区分 As Integer
        カレントコード = 0
        前コード = 1
        次コード = 2
    End Enum

    Private Enum ProcessMode As Integer
        [End] = 0
        Begin = 1
    End Enum

    Private Enum ProcessState As Integer
        Off = 0
        [On] = 1
    End Enum

    Private Structure ヘッダーInfo
        Public str献立名称1 As String
        Public str献立名称2 As String
        Public strひらがな献立名1 As String
        Public strひらがな献立名2 As String
        Public str食事区分 As String
        Public int主食カウンタ As Integer
        Public str注意事項 As String
    End Structure

    ''' <summary>
    ''' One target column's name and rate; a rate of zero removes that slot's 個数 and 使用量 cells from
    ''' tabbing in Sub_SET_GridCellTabStop.
    ''' </summary>
    Private Structure 対象Info
        Public str名称 As String
        Public dec掛率 As Decimal
    End Structure

    ''' <summary>
    ''' Nutrient values, with fields numbered 1 to 26 except 23.
    ''' </summary>
    Private Structure 成分Info
        Public dec1エネルギー As Decimal
        Public dec2水分 As Decimal
        Public dec3蛋白質_植物性 As Decimal
        Public dec4蛋白質_動物性 As Decimal
        Public dec5脂質_動物性 As Decimal
        Public dec6脂質_植物性 As Decimal
        Public dec7炭水化物_糖質 As Decimal
        Public dec8炭水化物_繊維 As Decimal
        Public dec9灰分 As Decimal
        Public dec10無機質_カルシウム As Decimal
        Public dec11無機質_リン As Decimal
        Public dec12無機質_鉄 As Decimal
        Public dec13無機質_ナトリウム As Decimal
        Public dec14レチノール As Decimal
        Public dec15カロテン As Decimal
        Public dec16レチノール当量 As Decimal
        Public dec17ビタミン_Ｂ１ As Decimal
        Public dec18ビタミン_Ｂ２ As Decimal
        Public dec19ビタミン_Ｃ As Decimal
        Public dec20塩分相当量 As Decimal
        Public dec21植物繊維_水溶性 As Decimal
        Public dec22植物繊維_不溶性 As Decimal
        Public dec24その他 As Decimal
        Public dec25マグネシウム As Decimal
        Public dec26亜鉛 As Decimal
    End Structure

#End Region


    ' ========================================
    ' Grid PRIVATE
    ' ========================================
#Region "Grid PRVATE"

    ''' <summary>
    ''' Sets the style tag of the code, 調理形態, 個数 and 使用量 cells, either to per-type initial values
    ''' (bln初期値 = True) or to a snapshot of each cell's current value.
    ''' </summary>
    Private Sub Sub_SET_GridCellTag(ByVal intRIndex As Integer, ByVal bln初期値 As Boolean)

        Dim int開始Row As Integer = 0
        Dim int終了Row As Integer = 0
        Dim i As Integer = 0

        ' -1 means every row; on an empty grid the end row becomes -1 and the loop body never
        ' runs.
        If (intRIndex = -1) Then
            int開始Row = 0
            int終了Row = gmrGrid1_料理食品一覧.RowCount - 1
        Else
            int開始Row = intRIndex
            int終了Row = intRIndex
        End If

        ' Eleven cells per row: the two codes, 調理形態, and 個数1-4 and 使用量1-4.
        Dim Lst_CName As New ArrayList

        Lst_CName.Add("gcn料理コード")
        Lst_CName.Add("gct食品コード")
        Lst_CName.Add("gcn調理形態")
        For i = 1 To 4
            Dim strRNo As String = i.ToString("0")
            Lst_CName.Add("gcn個数" & strRNo)
            Lst_CName.Add("gcn使用量" & strRNo)
        Next

        For i = int開始Row To int終了Row
            Dim strCName As String
            For Each strCName In Lst_CName
                Dim Cel As GrapeCity.Win.MultiRow.Cell
                Cel = gmrGrid1_料理食品一覧.Rows(i)(strCName)

                ' 個数 values are converted to Double before the tag is set, so in snapshot mode the
                ' tag holds the converted number rather than the raw cell value.
                If strCName.StartsWith("gcn個数") = True Then
                    Cel.Value = ItsAppBase.SysValope.ObjToDbl(Cel.Value)
                End If

                ' Initial mode: the codes and 調理形態 get -9, the food code gets the string tag
                ' constant, and every quantity cell gets 0.
                If bln初期値 = True Then
                    Select Case strCName
                        Case "gcn料理コード", "gcn調理形態"
                            Cel.Style.Tag = -9
                        Case "gct食品コード"
                            Cel.Style.Tag = CstrTagErr_文字列
                        Case Else
                            Cel.Style.Tag = CdecTagErr_数量金額
                    End Select
                Else
                    Cel.Style.Tag = Cel.Value
                End If
            Next
        Next
    End Sub


    ''' <summary>
    ''' Applies per-row visibility and read-only state from the row's category, and clears values
    ''' that belong to the other category so a row never keeps both a dish code and a food code.
    ''' </summary>
    Private Sub Sub_SET_GridCellEnabled(ByVal intRIndex As Integer)

        Dim int開始Row As Integer = 0
        Dim int終了Row As Integer = 0
        Dim i As Integer = 0

        If (intRIndex = -1) Then
            int開始Row = 0
            int終了Row = gmrGrid1_料理食品一覧.RowCount - 1
        Else
            int開始Row = intRIndex
            int終了Row = intRIndex
        End If

        For i = int開始Row To int終了Row
            Dim Row As GrapeCity.Win.MultiRow.Row = gmrGrid1_料理食品一覧.Rows(i)
            Dim drw As DataRowView = DirectCast(Row.DataBoundItem, DataRowView)
            Dim intRSKBN As Integer = ItsAppBase.SysValope.ObjToInt(drw(SKYD020_MainF0.GridDT列名.料理区分))

            Dim strRSKBN As String = String.Empty
            ' A new row shows the category combo instead of the fixed text, and its category is
            ' whatever the combo currently holds.
            If intRSKBN = SKYD020_MainF0.Enm料理区分.新規行 Then
                Row("gct料理区分名").Visible = False
                Row("cmb料理区分名").Visible = True
                strRSKBN = ItsAppBase.SysValope.ObjToStr(Me.gmrGrid1_料理食品一覧(i, "cmb料理区分名").Value)
            Else
                Row("gct料理区分名").Visible = True
                Row("cmb料理区分名").Visible = False
                strRSKBN = ItsAppBase.SysValope.ObjToStr(Me.gmrGrid1_料理食品一覧(i, "gct料理区分名").Value)
            End If

            ' The category text is matched against the enum names; a new row with no combo choice
            ' yet falls into Case Else.
            Select Case strRSKBN
                Case SKYD020_MainF0.Enm料理区分.食品.ToString
                    Row("gcn料理コード").Visible = False
                    Row("gct料理名").Visible = False
                    Row("gctひらがな料理名").Visible = False
                    Row("gct食品コード").Visible = True
                    ' Food rows show the food code without indent; food-in-dish rows below get a
                    ' left padding of 7, so they sit visually under their dish.
                    Row("gct食品コード").Style.Padding = New Padding(-1)
                    Row("gct食品名").Visible = True
                    Row("chk主食マーク").Visible = True
                    Row("gct空白").Visible = False

                    Row("gcn料理コード").Value = 0
                    Row("gct料理名").Value = String.Empty
                    Row("gctひらがな料理名").Value = String.Empty

                Case SKYD020_MainF0.Enm料理区分.料理.ToString
                    Row("gcn料理コード").Visible = True
                    ' Exactly one of the two dish-name cells is visible, chosen by FLG_ひらがな表示.
                    Row("gct料理名").Visible = Not FLG_ひらがな表示
                    Row("gctひらがな料理名").Visible = FLG_ひらがな表示
                    Row("gct食品コード").Visible = False
                    Row("gct食品名").Visible = False
                    Row("chk主食マーク").Visible = True
                    Row("gct空白").Visible = False

                    Row("gct食品コード").Value = String.Empty
                    Row("gct食品名").Value = String.Empty

                ' Covers 料理内食品 rows and any unrecognized text: they look like food rows but hide
                ' the staple mark and show the blank cell.
                Case Else
                    Row("gcn料理コード").Visible = False
                    Row("gct料理名").Visible = False
                    Row("gctひらがな料理名").Visible = False
                    Row("gct食品コード").Visible = True
                    Row("gct食品コード").Style.Padding = New Padding(7, 0, 0, 0)
                    Row("gct食品名").Visible = True
                    Row("chk主食マーク").Visible = False
                    Row("gct空白").Visible = True

                    Row("gcn料理コード").Value = 0
                    Row("gct料理名").Value = String.Empty
                    Row("gctひらがな料理名").Value = String.Empty

                    ' The current row keeps its own colour; every other child row gets the special
                    ' background.
                    If (Row IsNot gmrGrid1_料理食品一覧.CurrentRow) Then
                        Row.BackColor = ItsAppBase.SysColor.SpecialBackColor2
                    End If
            End Select

            ' A new row is read-only everywhere except its category combo, which is not changed
            ' here, until its category is stored; the 調理形態 update below is skipped for it.
            If intRSKBN = SKYD020_MainF0.Enm料理区分.新規行 Then
                Row("gct料理名").ReadOnly = True
                Row("gctひらがな料理名").ReadOnly = True
                Row("chk主食マーク").ReadOnly = True
                Row("gcn調理形態").ReadOnly = True
                Row("chk直送区分").ReadOnly = True
                Row("gcn倍率").ReadOnly = True

                Dim i個数 As Integer
                For i個数 = 1 To 4
                    Dim strRNo As String = i個数.ToString("0")
                    Row("gcn個数" & strRNo).ReadOnly = True
                    Row("gcn使用量" & strRNo).ReadOnly = True
                Next
            Else
                Select Case strRSKBN
                    Case SKYD020_MainF0.Enm料理区分.食品.ToString
                        Row("gct料理名").ReadOnly = True
                        Row("gctひらがな料理名").ReadOnly = True
                        Row("chk主食マーク").ReadOnly = False
                        Row("gcn調理形態").ReadOnly = False
                        Row("chk直送区分").ReadOnly = False
                        Row("gcn倍率").ReadOnly = False

                        Dim i個数 As Integer
                        For i個数 = 1 To 4
                            Dim strRNo As String = i個数.ToString("0")
                            Row("gcn個数" & strRNo).ReadOnly = False
                            Row("gcn使用量" & strRNo).ReadOnly = False
                        Next

                    ' A dish row cannot edit 調理形態, 倍率, 個数 or 使用量; its 使用量 slots are what
                    ' Sub_SET_G料理使用量 writes as the sum of its child rows.
                    Case SKYD020_MainF0.Enm料理区分.料理.ToString
                        Row("gct料理名").ReadOnly = False
                        Row("gctひらがな料理名").ReadOnly = False
                        Row("chk主食マーク").ReadOnly = False
                        Row("gcn調理形態").ReadOnly = True
                        Row("chk直送区分").ReadOnly = False
                        Row("gcn倍率").ReadOnly = True

                        Dim i個数 As Integer
                        For i個数 = 1 To 4
                            Dim strRNo As String = i個数.ToString("0")
                            Row("gcn個数" & strRNo).ReadOnly = True
                            Row("gcn使用量" & strRNo).ReadOnly = True
                        Next

                    Case Else
                        Row("gct料理名").ReadOnly = True
                        Row("gctひらがな料理名").ReadOnly = True
                        Row("chk主食マーク").ReadOnly = True
                        Row("gcn調理形態").ReadOnly = True
                        Row("chk直送区分").ReadOnly = False
                        Row("gcn倍率").ReadOnly = False

                        Dim i個数 As Integer
                        For i個数 = 1 To 4
                            Dim strRNo As String = i個数.ToString("0")
                            Row("gcn個数" & strRNo).ReadOnly = False
                            Row("gcn使用量" & strRNo).ReadOnly = False
                        Next

                        ' A child row's 調理形態 is the first three digits of the parent dish code
                        ' padded to seven digits, e.g. 1230045 gives "123" and 4567 gives "000";
                        ' with no parent found the code is 0 and the result is "000".
                        Dim int親料理コード As Integer = Fnc_Get_G親料理コード(i)
                        ' 調理形態を更新
                        Row("gcn調理形態").Value = int親料理コード.ToString("0000000").Substring(0, 3)
                End Select
            End If
        Next

    End Sub

    ''' <summary>
    ''' Enables tabbing into each slot's 個数 and 使用量 cells only when that slot's target rate is
    ''' non-zero, e.g. Pobj対象(2).dec掛率 = 0 removes gcn個数3 and gcn使用量3 from tabbing.
    ''' </summary>
    Private Sub Sub_SET_GridCellTabStop()

        Dim bln数量 As Boolean
        Dim Template As GrapeCity.Win.MultiRow.Template = gmrGrid1_料理食品一覧.Template

        Dim i数量 As Integer
        For i数量 = 1 To 4
            Dim strRNo As String = i数量.ToString("0")
            If Pobj対象(i数量 - 1).dec掛率 = 0 Then
                bln数量 = False
            Else
                bln数量 = True
            End If
            Template.Row("gcn個数" & strRNo).TabStop = bln数量
            Template.Row("gcn使用量" & strRNo).TabStop = bln数量
        Next

        ' The edited template is assigned back so the grid uses the new TabStop settings.
        gmrGrid1_料理食品一覧.Template = Template

        ' The tag snapshot and then the visibility and read-only states are applied again to all
        ' rows after the template is set.
        Sub_SET_GridCellTag(-1, False)

        Sub_SET_GridCellEnabled(-1)
    End Sub

    ''' <summary>
    ''' Returns the dish code that owns the row: 0 for a food row, the row's own code for a dish,
    ''' and the nearest dish above it for a food-in-dish row.
    ''' </summary>
    Private Function Fnc_Get_G親料理コード(ByVal intRow As Integer) As Integer
        ' The grid row index is used directly as the DataTable row index, so both must be in the
        ' same order.
        Dim dtb As DataTable = DirectCast(gmrGrid1_料理食品一覧.DataSource, DataTable)
        Dim drw As DataRow = dtb.Rows(intRow)
        Dim intRSKBN As Integer = ItsAppBase.SysValope.ObjToInt(drw(SKYD020_MainF0.GridDT列名.料理区分))
        ' For a new row the category comes from the combo text; any text other than the two enum
        ' names is treated as 料理内食品.
        If intRSKBN = SKYD020_MainF0.Enm料理区分.新規行 Then
            Dim str料理区分 As String = ItsAppBase.SysValope.ObjToStr(Me.gmrGrid1_料理食品一覧.Rows(intRow)(SKYD020_MainF0.GridCell名.料理区分名コンボ).Value)
            If str料理区分 = SKYD020_MainF0.Enm料理区分.食品.ToString Then
                intRSKBN = SKYD020_MainF0.Enm料理区分.食品
            ElseIf str料理区分 = SKYD020_MainF0.Enm料理区分.料理.ToString Then
                intRSKBN = SKYD020_MainF0.Enm料理区分.料理
            Else
                intRSKBN = SKYD020_MainF0.Enm料理区分.料理内食品
            End If
        End If
        Select Case intRSKBN
            Case SKYD020_MainF0.Enm料理区分.食品   '食品？
                Return 0
            Case SKYD020_MainF0.Enm料理区分.料理   '料理？
                Return ItsAppBase.SysValope.ObjToInt(drw(SKYD020_MainF0.GridDT列名.料理コード))
            Case SKYD020_MainF0.Enm料理区分.料理内食品   '料理内食品
                ' The upward scan reads only the stored 料理区分 column, so a new row whose combo says
                ' 料理 is not taken as a parent.
                For i As Integer = intRow - 1 To 0 Step -1
                    If ItsAppBase.SysValope.ObjToInt(dtb.Rows(i)(SKYD020_MainF0.GridDT列名.料理区分)) = SKYD020_MainF0.Enm料理区分.料理 Then
                        Return ItsAppBase.SysValope.ObjToInt(dtb.Rows(i)(SKYD020_MainF0.GridDT列名.料理コード))
                    End If
                Next
        End Select
        ' Reached when no dish row exists above a child row.
        Return 0
    End Function

    ''' <summary>
    ''' Same category resolution as Fnc_Get_G親料理コード, but returns a row index: -1 for a food row, the
    ''' row itself for a dish, and the nearest dish row above for a child row.
    ''' </summary>
    Private Function Fnc_Get_G親料理Index(ByVal intRow As Integer) As Integer
        Dim dtb As DataTable = DirectCast(gmrGrid1_料理食品一覧.DataSource, DataTable)
        Dim intRSKBN As Integer = ItsAppBase.SysValope.ObjToInt(dtb.Rows(intRow)(SKYD020_MainF0.GridDT列名.料理区分))
        If intRSKBN = SKYD020_MainF0.Enm料理区分.新規行 Then
            Dim str料理区分 As String = ItsAppBase.SysValope.ObjToStr(Me.gmrGrid1_料理食品一覧.Rows(intRow)(SKYD020_MainF0.GridCell名.料理区分名コンボ).Value)
            If str料理区分 = SKYD020_MainF0.Enm料理区分.食品.ToString Then
                intRSKBN = SKYD020_MainF0.Enm料理区分.食品
            ElseIf str料理区分 = SKYD020_MainF0.Enm料理区分.料理.ToString Then
                intRSKBN = SKYD020_MainF0.Enm料理区分.料理
            Else
                intRSKBN = SKYD020_MainF0.Enm料理区分.料理内食品
            End If
        End If
        Select Case intRSKBN
            Case SKYD020_MainF0.Enm料理区分.食品   '食品？
                Return -1
            Case SKYD020_MainF0.Enm料理区分.料理   '料理？
                Return intRow
            Case SKYD020_MainF0.Enm料理区分.料理内食品   '料理内食品
                For i As Integer = intRow - 1 To 0 Step -1
                    If ItsAppBase.SysValope.ObjToInt(dtb.Rows(i)(SKYD020_MainF0.GridDT列名.料理区分)) = SKYD020_MainF0.Enm料理区分.料理 Then
                        Return i
                    End If
                Next
        End Select
        ' Reached when a child row has no dish above it; the result is then 0.
        Return 0
    End Function

    ''' <summary>
    ''' Returns the index of the last consecutive 料理内食品 row after a dish or child row; e.g. with
    ''' rows 0 dish, 1 child, 2 child, 3 food, row 0 gives 2, and a dish with no children gives its
    ''' own index.
    ''' </summary>
    Private Function Fnc_Get_G料理内食品LastIndex(ByVal intRow As Integer) As Integer
        Dim dtb As DataTable = DirectCast(gmrGrid1_料理食品一覧.DataSource, DataTable)
        Dim intRSKBN As Integer = ItsAppBase.SysValope.ObjToInt(dtb.Rows(intRow)(SKYD020_MainF0.GridDT列名.料理区分))
        ' Only the stored category is checked here, so new rows and food rows return intRow
        ' unchanged.
        If intRSKBN = SKYD020_MainF0.Enm料理区分.料理 OrElse intRSKBN = SKYD020_MainF0.Enm料理区分.料理内食品 Then
            For i As Integer = intRow + 1 To dtb.Rows.Count - 1
                If ItsAppBase.SysValope.ObjToInt(dtb.Rows(i)(SKYD020_MainF0.GridDT列名.料理区分)) <> SKYD020_MainF0.Enm料理区分.料理内食品 Then
                    Return i - 1
                End If
            Next
            ' The children run to the end of the table.
            Return dtb.Rows.Count - 1
        End If
        Return intRow
    End Function

    ''' <summary>
    ''' Writes into the dish row at intRow the total of each 使用量 slot over its child rows; e.g.
    ''' children with 使用量1 of 12.5 and 30 give the dish 42.5.
    ''' </summary>
    Private Sub Sub_SET_G料理使用量(ByVal intRow As Integer)
        Dim dtb As DataTable = DirectCast(gmrGrid1_料理食品一覧.DataSource, DataTable)
        Dim drw As DataRow = dtb.Rows(intRow)
        Dim i最終行 As Integer = Fnc_Get_G料理内食品LastIndex(intRow)
        ' BeginEdit and EndEdit group the four column writes into one row edit, and Finally ends
        ' the edit even if a write throws.
        drw.BeginEdit()
        Try
            For i数量 As Integer = 1 To 4
                Dim strRNo As String = i数量.ToString("0")
                Dim dec使用量 As Decimal = 0
                ' With no child rows the last index equals intRow, the inner loop is skipped and
                ' each slot is set to 0.
                For i As Integer = intRow + 1 To i最終行
                    dec使用量 += ItsAppBase.SysValope.ObjToDec(dtb.Rows(i)(SKYD020_MainF0.GridDT列名.使用量 & strRNo))
                Next
                drw(SKYD020_MainF0.GridDT列名.使用量 & strRNo) = dec使用量
            Next
        Finally
            drw.EndEdit()
        End Try
    End Sub
#End Region


    ' ========================================
    ' ComboBox PRIVATE
    ' ========================================
#Region "ComboBox PRIVATE"

    ''' <summary>
    ''' Binds the staple-food combo to the table from Fnc_Cmb_CreateDataSet, with one list column
    ''' showing the 選択肢 text.
    ''' </summary>
    Private Sub Sub_Set_ComboBox()
        Dim dst As DataSet = Fnc_Cmb_CreateDataSet()
        cmb主食区分.AutoGenerateColumns = False
        cmb主食区分.DataSource = dst
        cmb主食区分.DataMember = CmbBox設定.TableName
        Dim lstCol As New ListColumn(CmbBox設定.ColName01)
        lstCol.DataPropertyName = CmbBox設定.ColName01
        lstCol.AutoWidth = True
        cmb主食区分.ListColumns.Add(lstCol)
        ' The text area shows column 0, the 選択肢 text, of the selected item.
        cmb主食区分.TextFormat = "[0]"
        ' The combo starts with nothing selected.
        cmb主食区分.SelectedIndex = -1
        cmb主食区分.DropDown.Direction = CType(2, DropDownDirection)
    End Sub

    ''' <summary>
    ''' Builds the combo data: display text "code:label" plus the code alone in the KONBRKBN column,
    ''' for codes 1, 2, 3, 4 and 7.
    ''' </summary>
    Private Function Fnc_Cmb_CreateDataSet() As DataSet
        Dim dst As New DataSet
        Dim dtb As New DataTable(CmbBox設定.TableName)
        dst.Tables.Add(dtb)
        dtb.Columns.Add(CmbBox設定.ColName01, GetType(String))
        dtb.Columns.Add(CmbBox設定.ColName02, GetType(String))
        dtb.Rows.Add(New Object() {"1:パン", "1"})
        dtb.Rows.Add(New Object() {"2:米飯", "2"})
        dtb.Rows.Add(New Object() {"3:麺", "3"})
        dtb.Rows.Add(New Object() {"4:その他", "4"})
        dtb.Rows.Add(New Object() {"7:主食なし", "7"})
        Return dst
    End Function
#End Region

End Class
