' Fills the menu screen from a single-menu DataTable. Sub_SET_Body copies the header fields from
' row 0 into Pobjヘッダー and shows them on the header controls. Sub_SET_Grid binds the dish/food grid
' to the whole table and places the cursor. Sub_SET_Body3 reads row 0 for price and weight totals
' and for actual nutrients in four meal slots, loads target values from Fnc_DB_GetFDKIJUN, and
' stores actual minus target in Pobj差. The arrays Pobj成分, Pobj目標 and Pobj差 are shared state
' indexed 0 to 3, and Pobj差 is computed only after both of its inputs are filled.
Imports ItsAppBase
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.MultiRow

Partial Public Class SKYD020_MainF0
    Inherits System.Windows.Forms.Form

#Region "●項目定義"

    ' 1:朝、2:昼、3:夕、4:その他

#End Region

#Region "●データ表示処理"

#Region "○ヘッダー部表示処理"

    ''' <summary>
    ''' ヘッダー部データ設定処理
    ''' </summary>
    ''' <param name="dttDT"></param>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Body(ByVal dttDT As DataTable)

#Region "ヘッダー情報退避"

        ' Only row 0 is read, so an empty table throws here; callers must pass at least one row.
        Dim dtrRow As DataRow = dttDT.Rows(0)
        ' Both the kanji and the hiragana names are kept in Pobjヘッダー, so the display choice below
        ' does not lose either value.
        With Pobjヘッダー
            .str献立名称1 = SysValope.ObjToStr(dtrRow.Item("KONMEISYO1"))
            .str献立名称2 = SysValope.ObjToStr(dtrRow.Item("KONMEISYO2"))
            .strひらがな献立名1 = SysValope.ObjToStr(dtrRow.Item("KONHIRAGANA1"))
            .strひらがな献立名2 = SysValope.ObjToStr(dtrRow.Item("KONHIRAGANA2"))
            .str食事区分 = SysValope.ObjToStr(dtrRow.Item("KONSYOKKB"))
            .int主食カウンタ = SysValope.ObjToInt(dtrRow.Item("KONSHUSK"))
            .str注意事項 = SysValope.ObjToStr(dtrRow.Item("KONYOBIS1"))
        End With
        ''外来食／欠食のひらがな献立名表示設定
        If FLG_ひらがな表示 = True Then
            ' When FLG_ひらがな表示 is set the two name boxes show the hiragana names; otherwise they
            ' show the kanji names.
            gctB1献立名称1.Text = Pobjヘッダー.strひらがな献立名1
            gctB1献立名称2.Text = Pobjヘッダー.strひらがな献立名2
        Else
            gctB1献立名称1.Text = Pobjヘッダー.str献立名称1
            gctB1献立名称2.Text = Pobjヘッダー.str献立名称2
        End If

#End Region

#Region "画面表示"

        ' Every item whose text starts with the KONBRKBN value becomes the selection in turn, so
        ' the last match wins. For example, if the value is "1" and the items are "1:…" and
        ' "10:…", the "10:…" item ends up selected. If nothing matches, the previous selection is
        ' left in place.
        For Each objLI As ListItem In cmb主食区分.Items
            If objLI.Text.StartsWith(SysValope.ObjToStr(dttDT.Rows(0).Item("KONBRKBN"))) Then
                cmb主食区分.SelectedItem = objLI
            End If
        Next

        With dttDT.Rows(0)
            ' The code is stored before the check runs, so Fnc_CHK_B1献立分類コード validates the value
            ' just loaded from the table.
            Me.gcnB1献立分類コード.Value = SysValope.ObjToInt(.Item("KONSUUJI1"))
        End With
        '献立分類チェック => 値が異常の時には値をクリアする(変更できるのは栄養チェック画面なので対応不要)
        Call Fnc_CHK_B1献立分類コード(False)

#End Region

    End Sub

#End Region

#Region "○料理部・食品部表示処理"

    ''' <summary>
    ''' Binds the grid to the column layout from Fnc_SET_GridColumns, then runs the cell tag and
    ''' input-control setup (each passed -1), then calls Sub_Insert_NewRow with the table's row
    ''' count and Enm料理区分.新規行. The cursor's starting column depends on KONRSKBN in row 0: if it
    ''' equals Enm料理区分.料理, the cursor goes to gcn料理コード in grid row 0; any other value sends it to
    ''' gct食品コード.
    ''' </summary>
    Private Sub Sub_SET_Grid(ByVal dttDT As DataTable)

        '********************************************************************************
        ' グリッド カラムスタイル設定
        '********************************************************************************

        '料理食品表示 GRIDに表示するカラムスタイル設定

        gmrGrid1_料理食品一覧.DataSource = Fnc_SET_GridColumns(dttDT)

        '********************************************************************************
        ' グリッドセルタグ　初期設定
        '********************************************************************************
        Call Sub_SET_GridCellTag(-1, False)

        '********************************************************************************
        ' グリッドセル入力制御　初期設定
        '********************************************************************************
        Call Sub_SET_GridCellEnabled(-1)

        '********************************************************************************
        ' グリッド　データ部表示処理
        '********************************************************************************

        Call Sub_Insert_NewRow(dttDT.Rows.Count, Enm料理区分.新規行)

        ' 表示データを1行目に設定
        If SysValope.ObjToInt(dttDT.Rows(0).Item("KONRSKBN")) = Enm料理区分.料理 Then         '1行目は料理データ
            '料理コードに移動
            gmrGrid1_料理食品一覧.CurrentCellPosition = New CellPosition(0, "gcn料理コード")
        Else                                                                   '1行目は食品データ
            '食品コードに移動
            gmrGrid1_料理食品一覧.CurrentCellPosition = New CellPosition(0, "gct食品コード")
        End If

    End Sub

#End Region

#Region "○合計部表示処理"
    ''' <summary>
    ''' 合計部表示処理
    ''' </summary>
    ''' <param name="dttDT"></param>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Body3(ByVal dttDT As DataTable)

        ' Works in four stages on row 0: price and weight totals into the total grid, actual
        ' nutrients into Pobj成分, targets into Pobj目標, and the differences into Pobj差. Sub_SET_成分
        ' runs last, after all four slots of Pobj差 are filled.
        With dttDT.Rows(0)

            '----------------------------------------------------------
            '献立単価・献立重量
            '----------------------------------------------------------
            For intCc As Integer = 1 To 4

                ' The suffix "1" to "4" is shared by the grid column and the DB column. For
                ' example, intCc = 2 copies KONNEDAN2 into gcn献立価格2 and KONGYURO2 into gcn献立重量2.
                Dim str添字 As String = intCc.ToString("0")

                ' All four price/weight pairs go into the single first row of gmrGrid2_合計.
                With gmrGrid2_合計.Rows(0)
                    .Item("gcn献立価格" & str添字).Value = SysValope.ObjToDec(dttDT.Rows(0).Item("KONNEDAN" & str添字))
                    .Item("gcn献立重量" & str添字).Value = SysValope.ObjToDec(dttDT.Rows(0).Item("KONGYURO" & str添字))
                End With

            Next
        End With

        '----------------------------------------------------------
        '各食事区分の「献立分類＋栄養価」を合計する
        '----------------------------------------------------------

        For intCc As Integer = 0 To 3
            '成分計（実際の栄養量）
            With Pobj成分(intCc)
                Dim dttDTRow As DataRow = dttDT.Rows(0)
                ' Array index 0 to 3 maps to column group 1 to 4. For example, intCc = 2 builds
                ' the prefix KONSEIBN3, matching slot 3 in the meal list at the top of the class.
                Dim strColumnNamePart As String = "KONSEIBN" & (intCc + 1).ToString("0")

                ' The nutrient number is appended directly to the prefix. For example, prefix
                ' KONSEIBN1 plus "10" gives KONSEIBN110, and prefix KONSEIBN4 plus "1" gives
                ' KONSEIBN41. Nutrient 23 is never read.
                .dec1エネルギー = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "1"))
                .dec2水分 = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "2"))
                .dec3蛋白質_植物性 = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "3"))       '＝蛋白質(植物性)
                .dec4蛋白質_動物性 = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "4"))       '＝蛋白質(動物性)

                .dec5脂質_動物性 = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "5"))         '＝脂質（動物性）
                .dec6脂質_植物性 = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "6"))         '＝脂質（植物性）
                .dec7炭水化物_糖質 = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "7"))       '＝炭水化物（糖質）
                .dec8炭水化物_繊維 = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "8"))       '＝炭水化物（繊維）
                .dec9灰分 = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "9"))                '＝灰分（無機質計）
                .dec10無機質_カルシウム = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "10")) '＝無機質（カルシウム）
                .dec11無機質_リン = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "11"))       '＝無機質（リン）
                .dec12無機質_鉄 = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "12"))         '＝無機質（鉄）
                .dec13無機質_ナトリウム = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "13")) '＝無機質（ナトリウム）

                .dec14レチノール = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "14"))        '＝ビタミン（レチノール）
                .dec15カロテン = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "15"))          '＝ビタミン（カロテン）
                .dec16レチノール当量 = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "16"))    '＝ビタミン（レチノール当量）
                .dec17ビタミン_Ｂ１ = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "17"))     '＝ビタミン（Ｂ１）
                .dec18ビタミン_Ｂ２ = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "18"))     '＝ビタミン（Ｂ２）
                .dec19ビタミン_Ｃ = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "19"))       '＝ビタミン（Ｃ）
                .dec20塩分相当量 = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "20"))        '＝塩分相当量
                .dec21植物繊維_水溶性 = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "21"))   '＝植物繊維（水溶性）
                .dec22植物繊維_不溶性 = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "22"))   '＝植物繊維（不溶性）
                .dec24その他 = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "24"))             '＝その他（ポリフェノール）
                .dec25マグネシウム = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "25"))       '＝無機質（マグネシウム
                .dec26亜鉛 = SysValope.ObjToDec(dttDTRow.Item(strColumnNamePart & "26"))               '＝無機質（亜鉛）

            End With
        Next

        '----------------------------------------------------------
        '各食事区分の「基準値(目標)」を合計する
        '----------------------------------------------------------
        Using dttDS As New DataTable
            ' Targets are refreshed only when the fetch returns OK. Otherwise Pobj目標 keeps
            ' whatever it already held, and the differences below are computed from those older
            ' values.
            If Fnc_DB_GetFDKIJUN(dttDS) = ItsAppBase.SysConst.Returns.OK Then

                For Each dtrRowL As DataRow In dttDS.Rows

                    ' KIJCODE is 1-based and becomes a 0-based slot, so KIJCODE 1 fills Pobj目標(0).
                    ' The index is not range-checked here, so each KIJCODE must correspond to an
                    ' existing slot. If two rows share a KIJCODE, the later row overwrites the
                    ' earlier one.
                    Dim i As Integer = SysValope.ObjToInt(dtrRowL.Item("KIJCODE")) - 1
                    Dim strColumnName As String = "KIJSEIBN"

                    With Pobj目標(i)
                        .dec1エネルギー = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "1"))
                        .dec2水分 = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "2"))
                        '蛋白質は統計との整合上入れ替え
                        .dec3蛋白質_植物性 = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "4"))       '＝蛋白質(植物性)
                        ' Because of the swap, the protein differences computed below pair
                        ' KONSEIBN?3 with KIJSEIBN?4 and KONSEIBN?4 with KIJSEIBN?3.
                        .dec4蛋白質_動物性 = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "3"))       '＝蛋白質(動物性)

                        .dec5脂質_動物性 = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "5"))         '＝脂質（動物性）
                        .dec6脂質_植物性 = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "6"))         '＝脂質（植物性）
                        .dec7炭水化物_糖質 = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "7"))       '＝炭水化物（糖質）
                        .dec8炭水化物_繊維 = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "8"))       '＝炭水化物（繊維）
                        .dec9灰分 = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "9"))                '＝灰分（無機質計）
                        .dec10無機質_カルシウム = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "10")) '＝無機質（カルシウム）
                        .dec11無機質_リン = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "11"))       '＝無機質（リン）
                        .dec12無機質_鉄 = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "12"))         '＝無機質（鉄）
                        .dec13無機質_ナトリウム = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "13")) '＝無機質（ナトリウム）

                        .dec14レチノール = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "14"))        '＝ビタミン（レチノール）
                        .dec15カロテン = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "15"))          '＝ビタミン（カロテン）
                        .dec16レチノール当量 = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "16"))    '＝ビタミン（レチノール当量）
                        .dec17ビタミン_Ｂ１ = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "17"))     '＝ビタミン（Ｂ１）
                        .dec18ビタミン_Ｂ２ = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "18"))     '＝ビタミン（Ｂ２）
                        .dec19ビタミン_Ｃ = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "19"))       '＝ビタミン（Ｃ）
                        .dec20塩分相当量 = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "20"))        '＝塩分相当量
                        .dec21植物繊維_水溶性 = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "21"))   '＝植物繊維（水溶性）
                        .dec22植物繊維_不溶性 = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "22"))   '＝植物繊維（不溶性）
                        .dec24その他 = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "24"))             '＝その他（ポリフェノール）
                        .dec25マグネシウム = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "25"))       '＝無機質（マグネシウム
                        .dec26亜鉛 = SysValope.ObjToDec(dtrRowL.Item(strColumnName & "26"))               '＝無機質（亜鉛）

                    End With

                Next
            End If
        End Using

        '----------------------------------------------------------
        '実際の栄養量と基準量を引く
        '----------------------------------------------------------
        For intCc As Integer = 0 To 3
            ' Each field is actual minus target for the same slot, so a positive value means above
            ' target. For example, 650 actual energy against a 700 target stores -50.
            With Pobj差(intCc)
                .dec1エネルギー = Pobj成分(intCc).dec1エネルギー - Pobj目標(intCc).dec1エネルギー
                .dec2水分 = Pobj成分(intCc).dec2水分 - Pobj目標(intCc).dec2水分
                .dec3蛋白質_植物性 = Pobj成分(intCc).dec3蛋白質_植物性 - Pobj目標(intCc).dec3蛋白質_植物性       '＝蛋白質(植物性)
                .dec4蛋白質_動物性 = Pobj成分(intCc).dec4蛋白質_動物性 - Pobj目標(intCc).dec4蛋白質_動物性       '＝蛋白質(動物性)

                .dec5脂質_動物性 = Pobj成分(intCc).dec5脂質_動物性 - Pobj目標(intCc).dec5脂質_動物性         '＝脂質（動物性）
                .dec6脂質_植物性 = Pobj成分(intCc).dec6脂質_植物性 - Pobj目標(intCc).dec6脂質_植物性         '＝脂質（植物性）
                .dec7炭水化物_糖質 = Pobj成分(intCc).dec7炭水化物_糖質 - Pobj目標(intCc).dec7炭水化物_糖質       '＝炭水化物（糖質）
                .dec8炭水化物_繊維 = Pobj成分(intCc).dec8炭水化物_繊維 - Pobj目標(intCc).dec8炭水化物_繊維       '＝炭水化物（繊維）
                .dec9灰分 = Pobj成分(intCc).dec9灰分 - Pobj目標(intCc).dec9灰分                '＝灰分（無機質計）
                .dec10無機質_カルシウム = Pobj成分(intCc).dec10無機質_カルシウム - Pobj目標(intCc).dec10無機質_カルシウム '＝無機質（カルシウム）
                .dec11無機質_リン = Pobj成分(intCc).dec11無機質_リン - Pobj目標(intCc).dec11無機質_リン       '＝無機質（リン）
                .dec12無機質_鉄 = Pobj成分(intCc).dec12無機質_鉄 - Pobj目標(intCc).dec12無機質_鉄         '＝無機質（鉄）
                .dec13無機質_ナトリウム = Pobj成分(intCc).dec13無機質_ナトリウム - Pobj目標(intCc).dec13無機質_ナトリウム '＝無機質（ナトリウム）

                .dec14レチノール = Pobj成分(intCc).dec14レチノール - Pobj目標(intCc).dec14レチノール        '＝ビタミン（レチノール）
                .dec15カロテン = Pobj成分(intCc).dec15カロテン - Pobj目標(intCc).dec15カロテン          '＝ビタミン（カロテン）
                .dec16レチノール当量 = Pobj成分(intCc).dec16レチノール当量 - Pobj目標(intCc).dec16レチノール当量    '＝ビタミン（レチノール当量）
                .dec17ビタミン_Ｂ１ = Pobj成分(intCc).dec17ビタミン_Ｂ１ - Pobj目標(intCc).dec17ビタミン_Ｂ１     '＝ビタミン（Ｂ１）
                .dec18ビタミン_Ｂ２ = Pobj成分(intCc).dec18ビタミン_Ｂ２ - Pobj目標(intCc).dec18ビタミン_Ｂ２     '＝ビタミン（Ｂ２）
                .dec19ビタミン_Ｃ = Pobj成分(intCc).dec19ビタミン_Ｃ - Pobj目標(intCc).dec19ビタミン_Ｃ       '＝ビタミン（Ｃ）
                .dec20塩分相当量 = Pobj成分(intCc).dec20塩分相当量 - Pobj目標(intCc).dec20塩分相当量        '＝塩分相当量
                .dec21植物繊維_水溶性 = Pobj成分(intCc).dec21植物繊維_水溶性 - Pobj目標(intCc).dec21植物繊維_水溶性   '＝植物繊維（水溶性）
                .dec22植物繊維_不溶性 = Pobj成分(intCc).dec22植物繊維_不溶性 - Pobj目標(intCc).dec22植物繊維_不溶性   '＝植物繊維（不溶性）
                .dec24その他 = Pobj成分(intCc).dec24その他 - Pobj目標(intCc).dec24その他             '＝その他（ポリフェノール）
                .dec25マグネシウム = Pobj成分(intCc).dec25マグネシウム - Pobj目標(intCc).dec25マグネシウム       '＝無機質（マグネシウム
                ' Zinc is the last field filled, and all three arrays skip nutrient 23, so it has
                ' no actual, target or difference value.
                .dec26亜鉛 = Pobj成分(intCc).dec26亜鉛 - Pobj目標(intCc).dec26亜鉛               '＝無機質（亜鉛）

            End With

        Next

        '----------------------------------------------------------
        '表示
        '----------------------------------------------------------
        Call Sub_SET_成分()

    End Sub

#End Region

#End Region

End Class
