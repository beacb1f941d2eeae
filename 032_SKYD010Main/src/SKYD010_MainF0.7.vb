' Drives a dish-entry form that edits a dish record, its list of ingredient rows and four parallel
' sets of prices, weights and nutrient values. Button availability follows which header control
' has focus, whether row-move mode is on, and whether the record is new or being edited. Loading
' goes from the dish row into the body fields and header/kettle structures (Sub_SET_Body1), the
' ingredient rows into the grid (Sub_SET_Grid), and the totals and nutrient sets into the grid and
' labels (Sub_SET_Body3). Grid rows carry a 1-based sequence number that is renumbered after each
' insert. Each cell's Style.Tag holds a value snapshot taken on load or a default set for a new
' row.
Option Compare Text
Option Explicit On

Imports ItsAppBase
Imports GrapeCity.Win.MultiRow

Partial Public Class SKYD010_MainF0
    Inherits System.Windows.Forms.Form

#Region " 定数（文字列・数値・色 etc） "

    '------------------------------------------------------------------------
    '　料理情報書式設定
    '------------------------------------------------------------------------
    Private Class 書式設定
        ''' <summary>
        ''' Format string for sequence cells: whole number, no group separators.
        ''' </summary>
        Public Const セル連番 As String = "0"       'シーケンス項目
        ''' <summary>
        ''' Three-section format (positive;negative;zero): a value such as 12.5 shows as "12.500",
        ''' and a zero value shows as a single space, so empty nutrients look blank.
        ''' </summary>
        Public Const 成分 As String = "###0.000;; " '栄養計算項目

    End Class

    '------------------------------------------------------------------------
    '　料理情報テーブル列名マスター定数（アプリケーションでのマジックナンバー撲滅）
    '------------------------------------------------------------------------
    Private Class 料理情報列名
        Public Const 料理コード As String = "RYORCODE"
        Public Const 料理名称 As String = "RYOMEISYO"
        Public Const ひらがな料理名 As String = "RYOHIRAGANA"
        Public Const 料理カナ名 As String = "RYOYOBIS1"
        Public Const 配布用料理名 As String = "RYOTEXT1"
        '
        Public Const 料理分類キー As String = "RYOYOBII1"
        Public Const 全体加熱区分 As String = "RYOKUBUN1"
        Public Const 旧コード As String = "RYOOLDCOD"
        Public Const 使用頻度 As String = "RYOHINDO"
        Public Const 料理略名 As String = "RYOYOBIS2"
        '
        Public Const 料理価格 As String = "RYONEDAN"
        Public Const 料理重量 As String = "RYOGYURO"
        '
        Public Const 成分 As String = "RYOSEIBN"
        Public Const 使用釜数 As String = "RYOYOBII2"
        '
        Public Const 出来上り量1 As String = "RYOSEIBN140"
        Public Const 出来上り量2 As String = "RYOSEIBN240"
        Public Const 出来上り量3 As String = "RYOSEIBN340"
        Public Const 出来上り量4 As String = "RYOSEIBN440"

    End Class

    '------------------------------------------------------------------------
    '  食品一覧データテーブル列名マスター定数
    '------------------------------------------------------------------------
    Private Class GridDT列名
        Public Const シーケンスNo As String = "RYORSNO"
        '
        Public Const 食品コード As String = "RYOSCODE"
        Public Const 食品名 As String = "FODNAME"
        '
        Public Const 倍率 As String = "RYOBIRIT"
        Public Const 個数 As String = "RYOKOSUU"
        Public Const 単位 As String = "TANI"
        Public Const 使用量 As String = "RYOGRSUU"
        '
        Public Const 加熱区分 As String = "RYONETKB"
        Public Const 個数規格 As String = "RYOTANKK"
        '
        Public Const 下処理 As String = "RYOSITASYORI"
        Public Const 作り方調理方法 As String = "RYOTUKURIKATA"
        '
        Public Const 新規フラグ As String = "FLG_NEW"


    End Class

    Private Class GridCell名
        Public Const 対象名称 As String = "gcc対象名称"
        Public Const 対象掛率 As String = "gcn対象掛率"

        Public Const 食品コード As String = "gct食品コード"
        Public Const 食品名 As String = "gct食品名"
        Public Const 倍率 As String = "gcn倍率"
        ''' <summary>
        ''' 個数 and 使用量 cell names take a 1 to 4 suffix; Sub_SET_GridCellTag relies on the 個数 prefix
        ''' to find count cells.
        ''' </summary>
        Public Const 個数 As String = "gcn個数"
        Public Const 使用量 As String = "gcn使用量"

        Public Const 料理価格 As String = "gcn料理価格"
        Public Const 料理重量 As String = "gcn料理重量"

    End Class


    '------------------------------------------------------------------------------------
    '“コントロールEntry/Leave時のResetキーテキスト“
    '------------------------------------------------------------------------------------

    Private Const CdecTagErr_数量金額 As Decimal = 0
    '
    Private Const CdecMax使用量 As Decimal = 999.99

#End Region

    ''' <summary>
    ''' Enables or disables buttons in four exclusive states, checked in order: dish code focused,
    ''' reference code focused, row-move mode (shown by the move button's selection back colour),
    ''' and otherwise body editing.
    ''' </summary>
    Private Sub Sub_SET_Buttons()

        ' Key entry: list, auto-create, next/previous and exit are available; saving and body
        ' actions are not, since no dish is loaded yet.
        If Me.ActiveControl Is gcnH料理コード Then

            Me.gcb一覧表示_S1.Enabled = True
            Me.gcb標準料理_S1.Enabled = False '　複写用正規表現コード入力（記載見送り）
            Me.gcb自動作成_S1.Enabled = True

            Me.gcb次表示_S2.Enabled = True
            Me.gcb前表示_S2.Enabled = True

            Me.gcb食品作成_S3.Enabled = False
            Me.gcb規格作成_S3.Enabled = False

            Me.gcb登録_S1.Enabled = False
            Me.gcb削除_S4.Enabled = False
            Me.gcb取消_S4.Enabled = False
            Me.gcb終了_S4.Enabled = True

            Me.gcb工程入力_S3.Enabled = False
            Me.gcb指示書入力_S3.Enabled = False
            Me.gcb出来上り量釜数_S3.Enabled = False
            Me.gcb画面印刷.Enabled = False
            Me.gcb対象切替.Enabled = False

            Me.cntBody3.Enabled = False
            Me.cntButtons2.Enabled = False

        ElseIf Me.ActiveControl Is gcnH参照コード Then

            Me.gcb一覧表示_S1.Enabled = True
            Me.gcb標準料理_S1.Enabled = True '　複写用正規表現コード入力（記載見送り）
            Me.gcb自動作成_S1.Enabled = False

            Me.gcb次表示_S2.Enabled = True
            Me.gcb前表示_S2.Enabled = True

            Me.gcb食品作成_S3.Enabled = False
            Me.gcb規格作成_S3.Enabled = False

            Me.gcb登録_S1.Enabled = False
            Me.gcb削除_S4.Enabled = False
            Me.gcb取消_S4.Enabled = True
            Me.gcb終了_S4.Enabled = True

            Me.gcb工程入力_S3.Enabled = False
            Me.gcb指示書入力_S3.Enabled = False
            Me.gcb出来上り量釜数_S3.Enabled = False
            Me.gcb画面印刷.Enabled = False
            Me.gcb対象切替.Enabled = False

            Me.cntBody3.Enabled = False
            Me.cntButtons2.Enabled = False

        ElseIf Me.gcb行移動_S2.BackColor = ItsAppBase.SysColor.SelectionItemBackColorR Then
            '行リンク（制約表示）モード時
            Me.gcb一覧表示_S1.Enabled = False
            Me.gcb標準料理_S1.Enabled = False '　複写用正規表現コード入力（記載見送り）
            Me.gcb自動作成_S1.Enabled = False '　自動作成用正規表現コード入力（記載見送り）

            Me.gcb次表示_S2.Enabled = False
            Me.gcb前表示_S2.Enabled = False

            Me.gcb食品作成_S3.Enabled = False
            Me.gcb規格作成_S3.Enabled = False

            Me.gcb登録_S1.Enabled = False
            Me.gcb削除_S4.Enabled = False
            Me.gcb取消_S4.Enabled = True
            Me.gcb終了_S4.Enabled = False

            Me.gcb工程入力_S3.Enabled = False
            Me.gcb指示書入力_S3.Enabled = False
            Me.gcb出来上り量釜数_S3.Enabled = False
            Me.gcb画面印刷.Enabled = False
            Me.gcb対象切替.Enabled = False

            Me.cntBody3.Enabled = False
            Me.cntButtons2.Enabled = False

        Else

            Me.gcb一覧表示_S1.Enabled = False
            Me.gcb標準料理_S1.Enabled = False '　複写用正規表現コード入力（記載見送り）
            Me.gcb自動作成_S1.Enabled = False '　自動作成用正規表現コード入力（記載見送り）

            Me.gcb次表示_S2.Enabled = True
            Me.gcb前表示_S2.Enabled = True

            ' Food creation applies only while the ingredient grid itself has focus.
            If Me.ActiveControl Is Me.gmrGrid1_食品一覧 Then
                Me.gcb食品作成_S3.Enabled = True
            Else
                Me.gcb食品作成_S3.Enabled = False
            End If
            Me.gcb規格作成_S3.Enabled = False

            Me.gcb登録_S1.Enabled = True

            ' Delete requires an existing record being modified, not a new one.
            If Penm処理区分 = Enm処理区分.修正 Then
                Me.gcb削除_S4.Enabled = True
            Else
                Me.gcb削除_S4.Enabled = False
            End If

            Me.gcb取消_S4.Enabled = True
            Me.gcb終了_S4.Enabled = True

            Me.gcb工程入力_S3.Enabled = True
            Me.gcb指示書入力_S3.Enabled = True
            ' The yield/kettle-count button follows the FLG_釜数入力 setting.
            If Me.FLG_釜数入力 Then
                Me.gcb出来上り量釜数_S3.Enabled = True
            Else
                Me.gcb出来上り量釜数_S3.Enabled = False
            End If
            Me.gcb画面印刷.Enabled = True

            Me.gcb対象切替.Enabled = True

            Me.cntBody3.Enabled = False
            Me.cntButtons2.Enabled = True


        End If

    End Sub

#Region " 構造体Clear "
    ''' <summary>
    ''' Resets the header. The dish code is zeroed only when blnClearKEY is True, so a caller can
    ''' keep the key while clearing the rest; the reference code is always emptied and locked.
    ''' </summary>
    Private Sub Sub_CLR_Head(ByVal blnClearKEY As Boolean)

        If blnClearKEY Then
            Me.gcnH料理コード.Value = 0
        End If
        Me.gcnH料理コード.Enabled = True
        Me.gcnH参照コード.Value = Nothing
        Me.gcnH参照コード.Enabled = False

    End Sub

    ''' <summary>
    ''' Blanks every body field, header structure, grid row, total cell, nutrient set, process table
    ''' and kettle value so the next dish starts empty.
    ''' </summary>
    Private Sub Sub_CLR_Body()

        Me.gctB1料理名称.Text = String.Empty
        Me.gctB1ひらがな料理名.Text = String.Empty
        Me.gctB1料理カナ名.Text = String.Empty
        Me.gctB1配布用料理名.Text = String.Empty

        Me.gcnB1料理分類コード.Value = 0
        Me.gcfB1料理分類名.Text = String.Empty

        With Me.Pobjヘッダー
            .str全体加熱区分 = "0"
            .str旧コード = String.Empty
            .int使用頻度 = 0
            .str料理略名 = String.Empty
        End With

        ' The grid's DataTable is emptied in place rather than replaced, so the bound columns stay
        ' intact.
        If Me.gmrGrid1_食品一覧.RowCount > 0 Then
            Using dttList As DataTable = DirectCast(Me.gmrGrid1_食品一覧.DataSource, DataTable)
                dttList.Rows.Clear()
            End Using
        End If

        ' Totals cells are named with suffixes 1 to 4, e.g. "gcn料理価格1".
        For intCT As Integer = 1 To 4
            Dim strCT As String = intCT.ToString("0")
            With Me.gmrGrid2_合計
                .Rows(0).Item("gcn料理価格" & strCT).Value = 0
                .Rows(0).Item("gcn料理重量" & strCT).Value = 0
            End With
        Next intCT

        ' Upper bound 3 creates four fresh nutrient sets (indices 0 to 3), then redisplays them so
        ' the labels show blanks.
        Me.Pobj成分 = New 成分Info(3) {}
        Sub_SET_成分()

        Me.PdttFDKOUTEI.Clear()

        With Me.Pobj釜数関連
            .int使用釜数 = 0
            .dec出来上り量1 = 0
            .dec出来上り量2 = 0
            .dec出来上り量3 = 0
            .dec出来上り量4 = 0
        End With

    End Sub
#End Region

#Region " DTからの構造体SetおよびOKボタンエラーチェック時のDisplay反映 "

    ''' <summary>
    ''' Requires at least one row in dttDT, since Rows(0) is read without a check; only the first
    ''' row is used.
    ''' </summary>
    Private Sub Sub_SET_Body1(ByVal dttDT As DataTable)

        Dim dtrDT As DataRow = dttDT.Rows(0)

        Me.gctB1料理名称.Text = SysValope.ObjToStr(dtrDT(料理情報列名.料理名称))
        Me.gctB1ひらがな料理名.Text = SysValope.ObjToStr(dtrDT(料理情報列名.ひらがな料理名))
        Me.gctB1料理カナ名.Text = SysValope.ObjToStr(dtrDT(料理情報列名.料理カナ名))
        Me.gctB1配布用料理名.Text = SysValope.ObjToStr(dtrDT(料理情報列名.配布用料理名))

        Me.gcnB1料理分類コード.Value = SysValope.ObjToInt(dtrDT(料理情報列名.料理分類キー))
        ' The category check runs right after the code is loaded, passing False.
        Me.Fnc_CHK_B1料理分類コード(False)

        With Me.Pobjヘッダー
            .str全体加熱区分 = SysValope.ObjToStr(dtrDT(料理情報列名.全体加熱区分))
            .str旧コード = SysValope.ObjToStr(dtrDT(料理情報列名.旧コード))
            .int使用頻度 = SysValope.ObjToInt(dtrDT(料理情報列名.使用頻度))
            .str料理略名 = SysValope.ObjToStr(dtrDT(料理情報列名.料理略名))
        End With

        '　釜数情報
        Me.PdttFDKOUTEI.Clear()
        With Me.Pobj釜数関連
            .int使用釜数 = SysValope.ObjToInt(dtrDT(料理情報列名.使用釜数))
            .dec出来上り量1 = SysValope.ObjToDec(dtrDT(料理情報列名.出来上り量1))
            .dec出来上り量2 = SysValope.ObjToDec(dtrDT(料理情報列名.出来上り量2))
            .dec出来上り量3 = SysValope.ObjToDec(dtrDT(料理情報列名.出来上り量3))
            .dec出来上り量4 = SysValope.ObjToDec(dtrDT(料理情報列名.出来上り量4))
        End With

    End Sub

    ''' <summary>
    ''' Binds the ingredient list to the grid, then adds one blank row at the end for new entry.
    ''' </summary>
    Private Sub Sub_SET_Grid(ByVal dttDT As DataTable)

        With Me.gmrGrid1_食品一覧

            ' A single row whose sequence number is DBNull stands for a dish with no ingredients;
            ' removing it leaves the grid empty instead of showing a phantom row.
            If dttDT.Rows.Count = 1 Then
                If dttDT.Rows(0)(GridDT列名.シーケンスNo) Is DBNull.Value Then
                    dttDT.Rows.RemoveAt(0)
                End If
            End If

            ' Only columns known to the grid schema are kept in the bound copy.
            .DataSource = Me.Fnc_SET_GridColumns(dttDT)

            ' Tags snapshot the loaded values of every row before the blank row is added.
            Call Sub_SET_GridCellTag(-1, False)

            ' The row count equals the index just past the last row, so the new row is appended;
            ' with no ingredients it lands at index 0.
            Call Me.Sub_Insert_NewRow(dttDT.Rows.Count)

        End With

        Me.gmrGrid1_食品一覧.CurrentCellPosition = New CellPosition(0, GridCell名.食品コード)

    End Sub

    ''' <summary>
    ''' Fills the four price/weight total pairs and the four nutrient sets from the first row, then
    ''' shows the active set.
    ''' </summary>
    Private Sub Sub_SET_Body3(ByVal dttDT As DataTable)
        Dim dtrDT As DataRow = dttDT.Rows(0)
        Dim strCNO As String

        With Me.gmrGrid2_合計
            For intCT As Integer = 1 To 4
                strCNO = intCT.ToString("0")
                ' Column names are built by suffix, e.g. slot 2 reads "RYONEDAN2" and "RYOGYURO2".
                .Rows(0).Item("gcn料理価格" & strCNO).Value = SysValope.ObjToDec(dtrDT(料理情報列名.料理価格 & strCNO))
                .Rows(0).Item("gcn料理重量" & strCNO).Value = SysValope.ObjToDec(dtrDT(料理情報列名.料理重量 & strCNO))
            Next intCT
        End With

        ' Array index is zero-based while column set numbers start at 1: index 0 reads
        ' "RYOSEIBN1n".
        For intCT As Integer = 0 To 3
            strCNO = (intCT + 1).ToString("0")
            With Me.Pobj成分(intCT)
                .dec1エネルギー = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "1"))
                .dec2水分 = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "2"))
                .dec3蛋白質_植物性 = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "3"))
                .dec4蛋白質_動物性 = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "4"))
                .dec5脂質_動物性 = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "5"))
                .dec6脂質_植物性 = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "6"))
                .dec7炭水化物_糖質 = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "7"))
                .dec8炭水化物_繊維 = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "8"))
                .dec9灰分 = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "9"))
                .dec10無機質_カルシウム = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "10"))
                .dec11無機質_リン = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "11"))
                .dec12無機質_鉄 = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "12"))
                .dec13無機質_ナトリウム = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "13"))
                .dec14レチノール = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "14"))
                .dec15カロテン = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "15"))
                .dec16レチノール当量 = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "16"))
                .dec17ビタミン_Ｂ１ = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "17"))
                .dec18ビタミン_Ｂ２ = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "18"))
                .dec19ビタミン_Ｃ = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "19"))
                .dec20塩分相当量 = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "20"))
                .dec21植物繊維_水溶性 = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "21"))
                .dec22植物繊維_不溶性 = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "22"))
                ' Nutrient number 23 is not read; 24 to 26 follow.
                .dec24その他 = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "24"))
                .dec25マグネシウム = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "25"))
                .dec26亜鉛 = SysValope.ObjToDec(dtrDT(料理情報列名.成分 & strCNO & "26"))
            End With

        Next intCT

        Me.Sub_SET_成分()
    End Sub

    ''' <summary>
    ''' Shows the nutrient set picked by Pint対象フラグ, which must be 0 to 3 for the array index to be
    ''' valid.
    ''' </summary>
    Private Sub Sub_SET_成分()
        With Me.Pobj成分(Me.Pint対象フラグ)
            Me.gclB3エネルギー.Text = .dec1エネルギー.ToString(書式設定.成分)
            Me.gcrB4水分.Text = .dec2水分.ToString(書式設定.成分)
            ' Modes 0 and 1 show animal and vegetable protein separately; mode 2 shows their sum
            ' in the first label and blanks the second. Any other mode leaves both labels
            ' unchanged.
            Select Case Me.Pint栄養価表示方法 '2015-06-13（栄養価表示方法設定により計算）
                Case 0
                    Me.gclB3蛋白1.Text = .dec4蛋白質_動物性.ToString(書式設定.成分)
                    Me.gclB3蛋白2.Text = .dec3蛋白質_植物性.ToString(書式設定.成分)
                Case 1
                    '2017-05-24［2014版については他Case記述文トップダウン］
                    Me.gclB3蛋白1.Text = .dec4蛋白質_動物性.ToString(書式設定.成分)
                    Me.gclB3蛋白2.Text = .dec3蛋白質_植物性.ToString(書式設定.成分)
                Case 2
                    Me.gclB3蛋白1.Text = (.dec4蛋白質_動物性 + .dec3蛋白質_植物性).ToString(書式設定.成分)
                    Me.gclB3蛋白2.Text = String.Empty
            End Select
            ' Fat is always shown as the animal plus vegetable total.
            Me.gclB3脂質.Text = (.dec5脂質_動物性 + .dec6脂質_植物性).ToString(書式設定.成分)
            ' Carbohydrate includes fibre: sugar 3.2 plus fibre 1.5 shows "4.700".
            Me.gcrB4炭水化物.Text = (.dec7炭水化物_糖質 + .dec8炭水化物_繊維).ToString(書式設定.成分) '2015-06-13（「炭水化物」に繊維も含む）
            Me.gcrB4灰分.Text = .dec9灰分.ToString(書式設定.成分)
            Me.gclB3カルシウム.Text = .dec10無機質_カルシウム.ToString(書式設定.成分)
            Me.gcrB4リン.Text = .dec11無機質_リン.ToString(書式設定.成分)
            Me.gclB3鉄.Text = .dec12無機質_鉄.ToString(書式設定.成分)
            Me.gcrB4ナトリウム.Text = .dec13無機質_ナトリウム.ToString(書式設定.成分)
            Me.gcrB4レチノール.Text = .dec14レチノール.ToString(書式設定.成分)
            Me.gcrB4βカロテン当量.Text = .dec15カロテン.ToString(書式設定.成分)
            Me.gclB3レチノール当量.Text = .dec16レチノール当量.ToString(書式設定.成分)
            Me.gclB3ビタミンB1.Text = .dec17ビタミン_Ｂ１.ToString(書式設定.成分)
            Me.gclB3ビタミンB2.Text = .dec18ビタミン_Ｂ２.ToString(書式設定.成分)
            Me.gclB3ビタミンC.Text = .dec19ビタミン_Ｃ.ToString(書式設定.成分)
            Me.gclB3塩分.Text = .dec20塩分相当量.ToString(書式設定.成分)
            ' Fibre is split only in mode 0; modes 1 and 2 show soluble plus insoluble in the
            ' first label and blank the second.
            Select Case Me.Pint栄養価表示方法 '2015-06-13（栄養価表示方法設定により計算）
                Case 0
                    Me.gclB3繊維1.Text = .dec21植物繊維_水溶性.ToString(書式設定.成分)
                    Me.gclB3繊維2.Text = .dec22植物繊維_不溶性.ToString(書式設定.成分)
                Case 1, 2
                    Me.gclB3繊維1.Text = (.dec21植物繊維_水溶性 + .dec22植物繊維_不溶性).ToString(書式設定.成分)
                    Me.gclB3繊維2.Text = String.Empty
            End Select
            Me.gclB3マグネシウム.Text = .dec25マグネシウム.ToString(書式設定.成分)
            Me.gclB3亜鉛.Text = .dec26亜鉛.ToString(書式設定.成分)
        End With
    End Sub

#End Region

#Region " GridDataTable作成 "

    ''' <summary>
    ''' グリッド用DataTableを構築・再現作成する
    ''' </summary>
    Private Function Fnc_Create_GridDataTable() As DataTable

        ' Defines the grid schema with columns only and no rows; Fnc_SET_GridColumns uses it as
        ' the list of allowed column names.
        Using dttTemp As New DataTable

            'データテーブル構築（列定義のみ、行データなし）
            With dttTemp.Columns
                .Add(GridDT列名.シーケンスNo, GetType(Integer))
                .Add(GridDT列名.食品コード, GetType(String))
                .Add(GridDT列名.食品名, GetType(String))
                .Add(GridDT列名.倍率, GetType(Decimal))
                ' Three columns per slot: RYOKOSUU1, TANI1, RYOGRSUU1 through RYOGRSUU4.
                For intCT As Integer = 1 To 4
                    Dim strCT As String = intCT.ToString("0")
                    .Add(GridDT列名.個数 & strCT, GetType(Decimal))
                    .Add(GridDT列名.単位 & strCT, GetType(String))
                    .Add(GridDT列名.使用量 & strCT, GetType(Decimal))
                Next intCT
                .Add(GridDT列名.加熱区分, GetType(Integer))
                .Add(GridDT列名.個数規格, GetType(Integer))
                .Add(GridDT列名.下処理, GetType(String))
                .Add(GridDT列名.作り方調理方法, GetType(String))
                .Add(GridDT列名.新規フラグ, GetType(Integer))
            End With

            ' A copy is returned because the Using block disposes the original table on exit.
            Return dttTemp.Copy

        End Using

    End Function

    ''' <summary>
    ''' Returns a copy of the input without columns the schema does not define. Schema columns
    ''' missing from the input are not added.
    ''' </summary>
    Private Function Fnc_SET_GridColumns(ByVal dttCheckDT As DataTable) As DataTable
        Using dttData As DataTable = dttCheckDT.Copy
            Using dttScheme As DataTable = Fnc_Create_GridDataTable()
                ' The loop walks the untouched input's columns while removing from the copy, so
                ' removals do not shift the indexes being iterated.
                For intCT As Integer = 0 To dttCheckDT.Columns.Count - 1
                    If dttScheme.Columns.Contains(dttCheckDT.Columns(intCT).ColumnName) Then
                    Else
                        dttData.Columns.Remove(dttCheckDT.Columns(intCT).ColumnName)
                    End If
                Next intCT
            End Using
            Return dttData.Copy
        End Using
    End Function

#End Region

    ''' <summary>
    ''' GridDTに1行追加処理
    ''' </summary>
    Private Sub Sub_Insert_NewRow(ByVal intRow As Integer)

        ' Builds a default row, inserts it at intRow, then renumbers all rows and sets the new
        ' row's initial tags.
        Using dttData As DataTable = DirectCast(Me.gmrGrid1_食品一覧.DataSource, DataTable)

            Dim dtrNew As DataRow = dttData.NewRow
            With dtrNew

                .BeginEdit()
                Try
                    .Item(GridDT列名.シーケンスNo) = 0
                    .Item(GridDT列名.食品コード) = String.Empty
                    .Item(GridDT列名.食品名) = String.Empty
                    .Item(GridDT列名.倍率) = 0
                    For intCT As Integer = 1 To 4
                        Dim strCT As String = intCT.ToString("0")
                        .Item(GridDT列名.個数 & strCT) = 0
                        .Item(GridDT列名.単位 & strCT) = String.Empty
                        .Item(GridDT列名.使用量 & strCT) = 0
                    Next intCT
                    .Item(GridDT列名.加熱区分) = 0
                    .Item(GridDT列名.個数規格) = 0
                    .Item(GridDT列名.下処理) = String.Empty
                    .Item(GridDT列名.作り方調理方法) = String.Empty
                    ' Flag 1 marks a row added on screen rather than loaded.
                    .Item(GridDT列名.新規フラグ) = 1 '新規フラグを立てる

                Finally
                    .EndEdit()
                End Try
            End With
            ' Rows from intRow onward move down one place, so their sequence numbers are stale
            ' until the renumbering below.
            dttData.Rows.InsertAt(dtrNew, intRow)
        End Using

        '　行追加・削除がありうるので、一覧表全体に対し適正なシーケンスを更新する
        Call Me.Sub_SET_GridシーケンスNo()

        ' Tags are set on the new row only, using initial values rather than a snapshot.
        Call Me.Sub_SET_GridCellTag(intRow, True)

    End Sub

    ''' <summary>
    ''' Writes each row's position plus one into RYORSNO. For example, inserting at index 2 in five
    ''' rows numbers the new row 3 and the shifted rows 4 to 6.
    ''' </summary>
    Private Sub Sub_SET_GridシーケンスNo()

        With Me.gmrGrid1_食品一覧

            Using dttData As DataTable = DirectCast(.DataSource, DataTable)
                For Each dttRow As DataRow In dttData.Rows
                    dttRow.BeginEdit()
                    Try
                        dttRow.Item("RYORSNO") = dttData.Rows.IndexOf(dttRow) + 1

                    Finally
                        dttRow.EndEdit()
                    End Try
                Next dttRow
            End Using

        End With

    End Sub

    ''' <summary>
    ''' intRIndex = -1 covers every row; any other value covers that single row. With an empty grid
    ''' the -1 range is 0 to -1, so nothing runs.
    ''' </summary>
    Private Sub Sub_SET_GridCellTag(ByVal intRIndex As Integer, ByVal bln初期値 As Boolean)

        Dim intStrIndex As Integer = 0
        Dim intEndIndex As Integer = 0
        Dim intCT As Integer = 0

        If intRIndex = -1 Then
            intStrIndex = 0
            intEndIndex = Me.gmrGrid1_食品一覧.RowCount - 1
        Else
            intStrIndex = intRIndex
            intEndIndex = intRIndex
        End If

        ' Nine cells per row take tags: food code, then count and amount for slots 1 to 4.
        Dim arListColumns As New ArrayList
        arListColumns.Add(GridCell名.食品コード)
        For intCT2 As Integer = 1 To 4
            Dim strCNO As String = intCT2.ToString("0")
            arListColumns.Add(GridCell名.個数 & strCNO)
            arListColumns.Add(GridCell名.使用量 & strCNO)
        Next intCT2

        For intCT = intStrIndex To intEndIndex

            Dim strChk As String = String.Empty
            For Each strChk In arListColumns
                With Me.gmrGrid1_食品一覧.Rows(intCT)(strChk)
                    ' Count cells have their value converted to Double before any tag is taken.
                    If strChk.StartsWith(GridCell名.個数) Then
                        .Value = SysValope.ObjToDbl(.Value)
                    End If
                    ' For a new row, the food code tag gets the string error marker and the
                    ' numeric cells get a decimal zero. Otherwise each tag copies the cell's
                    ' current value.
                    If bln初期値 Then
                        '　行追加後の初期値（エラーチェックタグで）
                        If strChk = GridCell名.食品コード Then
                            .Style.Tag = CstrTagErr_文字列
                        Else
                            .Style.Tag = 0D 'Cell123タグをゼロでセット、個数や使用量の掛率計算に
                        End If
                    Else
                        .Style.Tag = .Value
                    End If
                End With

            Next strChk

        Next intCT

    End Sub

    ''' <summary>
    ''' Removes count and amount cells from the tab order for any slot whose target rate is zero,
    ''' e.g. rate 0 for slot 3 skips gcn個数3 and gcn使用量3.
    ''' </summary>
    Private Sub Sub_SET_GridCellTabStop()
        Dim blnTAB As Boolean
        With Me.gmrGrid1_食品一覧
            Dim objTemplate As Template = .Template
            Dim strCNO As String = String.Empty

            For intCT As Integer = 1 To 4
                strCNO = intCT.ToString("0")
                If Me.Pobj対象(intCT - 1).dec掛率 = 0 Then
                    blnTAB = False
                Else
                    blnTAB = True
                End If
                objTemplate.Row.Item("gcn個数" & strCNO).TabStop = blnTAB
                objTemplate.Row.Item("gcn使用量" & strCNO).TabStop = blnTAB
            Next intCT

            ' The edited template is applied to the grid again so the new TabStop settings take
            ' effect.
            .Template = objTemplate

            ' Tags of every row are snapshotted again once the template has been applied.
            Call Sub_SET_GridCellTag(-1, False)

        End With

    End Sub

End Class
