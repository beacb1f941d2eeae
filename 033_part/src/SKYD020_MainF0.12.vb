' Fills the nutrition evaluation panel of the menu form and maintains the menu grid's row table.
' Sub_SET_成分 takes the actual, target and difference records for the current Pint対象フラグ, writes
' them into labels and derives energy ratios. It writes the target and difference labels before
' calling Sub_SET_成分Color, because that method reads those numbers back from the label text to
' choose each actual value's colour; Sub_SET_成分色ガイド draws the matching legend. The name methods
' append a dish name to one of two header name slots, and the grid methods define the row schema,
' insert default rows and renumber KONRSNO.
Option Compare Text

Imports GrapeCity.Win.MultiRow
Imports ItsAppBase.SysValope
Imports SKYD020_E
Imports Com01_E
Imports ItsEntityV30
Imports ItsCustomV30
Imports ItsSearchV30
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.PlusPak
Imports ItsControlsV30
Imports ItsAppBaseV30
Imports ItsPrintBaseV30
Imports System.Data.Common

Partial Public Class SKYD020_MainF0
    Inherits Form

#Region "献立の栄養評価、差"

    ''' <summary>
    ''' Each value uses the format "###0.000;; ": positives and negatives get three decimals, and
    ''' zero falls to the third section, a single space, so zero cells look blank. A nonzero value
    ''' that rounds to zero at three decimals, such as 0.0004, also shows blank.
    ''' </summary>
    Private Sub Sub_SET_成分()

        '--- 栄養評価、差 エネルギー、水分 ---
        With Pobj成分(Pint対象フラグ)
            gclB3エネルギー.Text = .dec1エネルギー.ToString("###0.000;; ")
            gcrB4水分.Text = .dec2水分.ToString("###0.000;; ")

            ' Modes 0 and 1 show animal and plant protein separately, and mode 2 shows their sum
            ' in the first label and clears the second. With any other mode value, neither label
            ' is written and both keep their previous text.
            Select Case Pint栄養価表示方法
                Case 0, 1
                    gclB3蛋白1.Text = .dec4蛋白質_動物性.ToString("###0.000;; ")
                    gclB3蛋白2.Text = .dec3蛋白質_植物性.ToString("###0.000;; ")
                Case 2
                    gclB3蛋白1.Text = (.dec4蛋白質_動物性 + .dec3蛋白質_植物性).ToString("###0.000;; ")
                    gclB3蛋白2.Text = String.Empty
            End Select

            gclB3脂質.Text = (.dec5脂質_動物性 + .dec6脂質_植物性).ToString("###0.000;; ")
            gcrB4炭水化物.Text = (.dec7炭水化物_糖質 + .dec8炭水化物_繊維).ToString("###0.000;; ")
            gcrB4灰分.Text = .dec9灰分.ToString("###0.000;; ")
            gclB3カルシウム.Text = .dec10無機質_カルシウム.ToString("###0.000;; ")
            gcrB4リン.Text = .dec11無機質_リン.ToString("###0.000;; ")
            gclB3鉄.Text = .dec12無機質_鉄.ToString("###0.000;; ")
            gcrB4ナトリウム.Text = .dec13無機質_ナトリウム.ToString("###0.000;; ")
            gcrB4レチノール.Text = .dec14レチノール.ToString("###0.000;; ")
            gcrB4βカロテン当量.Text = .dec15カロテン.ToString("###0.000;; ")
            gclB3レチノール当量.Text = .dec16レチノール当量.ToString("###0.000;; ")
            gclB3ビタミンB1.Text = .dec17ビタミン_Ｂ１.ToString("###0.000;; ")
            gclB3ビタミンB2.Text = .dec18ビタミン_Ｂ２.ToString("###0.000;; ")
            gclB3ビタミンC.Text = .dec19ビタミン_Ｃ.ToString("###0.000;; ")
            gclB3塩分.Text = .dec20塩分相当量.ToString("###0.000;; ")

            ' Fibre follows a different split from protein: only mode 0 keeps soluble and
            ' insoluble separate, and modes 1 and 2 show the sum with the second label cleared.
            Select Case Pint栄養価表示方法
                Case 0
                    gclB3繊維1.Text = .dec21植物繊維_水溶性.ToString("###0.000;; ")
                    gclB3繊維2.Text = .dec22植物繊維_不溶性.ToString("###0.000;; ")
                Case 1, 2
                    gclB3繊維1.Text = (.dec21植物繊維_水溶性 + .dec22植物繊維_不溶性).ToString("###0.000;; ")
                    gclB3繊維2.Text = String.Empty
            End Select

            gcrB4その他.Text = .dec24その他.ToString("###0.000;; ")
            gclB3マグネシウム.Text = .dec25マグネシウム.ToString("###0.000;; ")
            gclB3亜鉛.Text = .dec26亜鉛.ToString("###0.000;; ")

            '--- エネルギー比 ---
            Dim dec蛋白エネルギー比 As Decimal = 0
            ' All three ratios start at 0 so that zero energy leaves them at 0, which displays
            ' blank, instead of dividing by zero.
            Dim dec脂質エネルギー比 As Decimal = 0
            Dim dec炭水化物エネルギー比 As Decimal = 0

            ' Protein counts 4 per gram and fat 9, each as a percentage of total energy. Example:
            ' energy 600, protein 30 and fat 20 give 30*4/600*100 = 20 and 20*9/600*100 = 30.
            If Not .dec1エネルギー = 0 Then
                'エネルギー比計算蛋白1×4／Ｈ（エネルギー）×１００
                '2010.2.27 蛋白1と蛋白2を加算して計算する
                dec蛋白エネルギー比 = (.dec4蛋白質_動物性 + .dec3蛋白質_植物性) * 4 / .dec1エネルギー * 100

                'エネルギー比計算脂質×9／Ｈ（エネルギー）×１００
                dec脂質エネルギー比 = (.dec5脂質_動物性 + .dec6脂質_植物性) * 9 / .dec1エネルギー * 100

                ' Carbohydrate is not computed from its own grams; it takes whatever is left of
                ' 100, so the example above gives 100 - (20 + 30) = 50.
                dec炭水化物エネルギー比 = 100 - (dec蛋白エネルギー比 + dec脂質エネルギー比)
            End If

            gcrB3蛋白エネルギー比.Text = dec蛋白エネルギー比.ToString("###0.000;; ")
            gcrB3脂質エネルギー比.Text = dec脂質エネルギー比.ToString("###0.000;; ")
            gcrB4炭水化物エネルギー比.Text = dec炭水化物エネルギー比.ToString("###0.000;; ")
        End With

        ' Target values apply the same display-mode splits as the actual values, so each actual
        ' label lines up with its target label.
        With Pobj目標(Pint対象フラグ)
            gcrB3エネルギー目標.Text = .dec1エネルギー.ToString("###0.000;; ")

            Select Case Pint栄養価表示方法
                Case 0, 1
                    gcrB3蛋白1目標.Text = .dec4蛋白質_動物性.ToString("###0.000;; ")
                    gcrB3蛋白2目標.Text = .dec3蛋白質_植物性.ToString("###0.000;; ")
                Case 2
                    gcrB3蛋白1目標.Text = (.dec4蛋白質_動物性 + .dec3蛋白質_植物性).ToString("###0.000;; ")
                    gcrB3蛋白2目標.Text = String.Empty
            End Select

            gcrB3脂質目標.Text = (.dec5脂質_動物性 + .dec6脂質_植物性).ToString("###0.000;; ")
            gcrB3カルシウム目標.Text = .dec10無機質_カルシウム.ToString("###0.000;; ")
            gcrB3鉄目標.Text = .dec12無機質_鉄.ToString("###0.000;; ")
            gcrB3レチノール当量目標.Text = .dec16レチノール当量.ToString("###0.000;; ")
            gcrB3ビタミンB1目標.Text = .dec17ビタミン_Ｂ１.ToString("###0.000;; ")
            gcrB3ビタミンB2目標.Text = .dec18ビタミン_Ｂ２.ToString("###0.000;; ")
            gcrB3ビタミンC目標.Text = .dec19ビタミン_Ｃ.ToString("###0.000;; ")
            gcrB3塩分目標.Text = .dec20塩分相当量.ToString("###0.000;; ")

            Select Case Pint栄養価表示方法
                Case 0
                    gcrB3繊維1目標.Text = .dec21植物繊維_水溶性.ToString("###0.000;; ")
                    gcrB3繊維2目標.Text = .dec22植物繊維_不溶性.ToString("###0.000;; ")
                Case 1, 2
                    gcrB3繊維1目標.Text = (.dec21植物繊維_水溶性 + .dec22植物繊維_不溶性).ToString("###0.000;; ")
                    gcrB3繊維2目標.Text = String.Empty
            End Select

            gcrB3マグネシウム目標.Text = .dec25マグネシウム.ToString("###0.000;; ")
            gcrB3亜鉛目標.Text = .dec26亜鉛.ToString("###0.000;; ")
        End With

        ' Differences pass through NumRound_Down with 3 before formatting, unlike the actual and
        ' target values, which are formatted directly.
        With Pobj差(Pint対象フラグ)
            gcrB3エネルギー差.Text = NumRound_Down(.dec1エネルギー, 3).ToString("###0.000;; ")

            Select Case Pint栄養価表示方法
                Case 0, 1
                    gcrB3蛋白1差.Text = NumRound_Down(.dec4蛋白質_動物性, 3).ToString("###0.000;; ")
                    gcrB3蛋白2差.Text = NumRound_Down(.dec3蛋白質_植物性, 3).ToString("###0.000;; ")
                Case 2
                    gcrB3蛋白1差.Text = NumRound_Down(.dec4蛋白質_動物性 + .dec3蛋白質_植物性, 3).ToString("###0.000;; ")
                    gcrB3蛋白2差.Text = String.Empty
            End Select

            gcrB3脂質差.Text = NumRound_Down(.dec5脂質_動物性 + .dec6脂質_植物性, 3).ToString("###0.000;; ")
            gcrB3カルシウム差.Text = NumRound_Down(.dec10無機質_カルシウム, 3).ToString("###0.000;; ")
            gcrB3鉄差.Text = NumRound_Down(.dec12無機質_鉄, 3).ToString("###0.000;; ")
            gcrB3レチノール当量差.Text = NumRound_Down(.dec16レチノール当量, 3).ToString("###0.000;; ")
            gcrB3ビタミンB1差.Text = NumRound_Down(.dec17ビタミン_Ｂ１, 3).ToString("###0.000;; ")
            gcrB3ビタミンB2差.Text = NumRound_Down(.dec18ビタミン_Ｂ２, 3).ToString("###0.000;; ")
            gcrB3ビタミンC差.Text = NumRound_Down(.dec19ビタミン_Ｃ, 3).ToString("###0.000;; ")
            gcrB3塩分差.Text = NumRound_Down(.dec20塩分相当量, 3).ToString("###0.000;; ")
            Select Case Pint栄養価表示方法
                Case 0
                    gcrB3繊維1差.Text = NumRound_Down(.dec21植物繊維_水溶性, 3).ToString("###0.000;; ")
                    gcrB3繊維2差.Text = NumRound_Down(.dec22植物繊維_不溶性, 3).ToString("###0.000;; ")
                Case 1, 2
                    gcrB3繊維1差.Text = NumRound_Down(.dec21植物繊維_水溶性 + .dec22植物繊維_不溶性, 3).ToString("###0.000;; ")
                    gcrB3繊維2差.Text = String.Empty
            End Select
            gcrB3マグネシウム差.Text = NumRound_Down(.dec25マグネシウム, 3).ToString("###0.000;; ")
            gcrB3亜鉛差.Text = NumRound_Down(.dec26亜鉛, 3).ToString("###0.000;; ")
        End With

        ' Coloring must run after the target and difference labels above are filled, since it
        ' reads their displayed text rather than the records. Energy ratios, water and the other
        ' items without targets get no colour.
        Sub_SET_成分Color(gclB3エネルギー, gcrB3エネルギー目標, gcrB3エネルギー差)

        Sub_SET_成分Color(gclB3蛋白1, gcrB3蛋白1目標, gcrB3蛋白1差)
        Sub_SET_成分Color(gclB3蛋白2, gcrB3蛋白2目標, gcrB3蛋白2差)

        Sub_SET_成分Color(gclB3脂質, gcrB3脂質目標, gcrB3脂質差)

        Sub_SET_成分Color(gclB3カルシウム, gcrB3カルシウム目標, gcrB3カルシウム差)
        Sub_SET_成分Color(gclB3鉄, gcrB3鉄目標, gcrB3鉄差)
        Sub_SET_成分Color(gclB3レチノール当量, gcrB3レチノール当量目標, gcrB3レチノール当量差)
        Sub_SET_成分Color(gclB3ビタミンB1, gcrB3ビタミンB1目標, gcrB3ビタミンB1差)
        Sub_SET_成分Color(gclB3ビタミンB2, gcrB3ビタミンB2目標, gcrB3ビタミンB2差)
        Sub_SET_成分Color(gclB3ビタミンC, gcrB3ビタミンC目標, gcrB3ビタミンC差)
        Sub_SET_成分Color(gclB3塩分, gcrB3塩分目標, gcrB3塩分差)
        Sub_SET_成分Color(gclB3繊維1, gcrB3繊維1目標, gcrB3繊維1差)
        Sub_SET_成分Color(gclB3繊維2, gcrB3繊維2目標, gcrB3繊維2差)
        Sub_SET_成分Color(gclB3マグネシウム, gcrB3マグネシウム目標, gcrB3マグネシウム差)
        Sub_SET_成分Color(gclB3亜鉛, gcrB3亜鉛目標, gcrB3亜鉛差)

    End Sub

    ''' <summary>
    ''' Colours only the actual-value label. The colour is chosen from the difference as a
    ''' percentage of the target, and the actual value itself is never read.
    ''' </summary>
    Private Sub Sub_SET_成分Color(ByVal gcl成分 As GrapeCity.Win.Buttons.GcLabel, _
            ByVal gcl目標 As GrapeCity.Win.Buttons.GcLabel, ByVal gcl差 As GrapeCity.Win.Buttons.GcLabel)

        ' Values come from the formatted label text, so they carry the three-decimal display
        ' rounding.
        Dim dec目標 As Decimal = ObjToDec(gcl目標.Text)
        Dim dec差 As Decimal = ObjToDec(gcl差.Text)
        Dim dec差目標比 As Decimal = 0

        ' With a target of zero or below the ratio stays 0, which lands in the black band.
        If dec目標 > 0 Then
            dec差目標比 = dec差 / dec目標 * 100
        End If

        Dim col成分色 As Color
        ' Bands: above 50 blue, 10 to 50 teal, between -10 and 10 black, -50 to -10 magenta, -50
        ' or lower red. Example: target 20, difference -3 gives -15, so magenta.
        If dec差目標比 > 50 Then
            col成分色 = Color.Blue
        ElseIf dec差目標比 >= 10 Then
            col成分色 = Color.Teal
        ElseIf dec差目標比 > -10 Then
            col成分色 = Color.Black
        ElseIf dec差目標比 > -50 Then
            col成分色 = Color.Magenta
        Else
            col成分色 = Color.Red
        End If

        gcl成分.ForeColor = col成分色
        gcl成分.DisabledForeColor = col成分色

    End Sub

    ''' <summary>
    ''' Draws a legend bitmap whose colours and tick labels match the bands used by Sub_SET_成分Color.
    ''' </summary>
    Private Sub Sub_SET_成分色ガイド()

        ' The bitmap is sized to the picture box, so anything beyond its width or height is cut
        ' off.
        Dim bmpGuide As New Bitmap(pic色ガイド.Width, pic色ガイド.Height)

        '描画先とするImageオブジェクトを作成する
        Using g As Graphics = Graphics.FromImage(bmpGuide)
            ' Pen width 7 is also the line's y position and left start, which keeps the round caps
            ' inside the top and left edges; 40 pixels is one scale unit.
            Dim intWidth As Integer = 7
            Dim intXNum As Integer = 40

            Using myPen As New System.Drawing.Pen(System.Drawing.Color.Black, intWidth)
                'myPenの両端の形状を丸くする
                myPen.StartCap = Drawing2D.LineCap.Round
                myPen.EndCap = Drawing2D.LineCap.Round

                myPen.Color = Color.Blue
                ' Segments on one horizontal line, left to right: red 7-40, magenta 40-120, black
                ' 120-160, teal 160-240, blue 240-280. Each later segment's round cap paints over
                ' the end of the one drawn before it at the shared join.
                g.DrawLine(myPen, intXNum * 6, intWidth, intXNum * 7, intWidth)
                myPen.Color = Color.Teal
                g.DrawLine(myPen, intXNum * 4, intWidth, intXNum * 6, intWidth)
                myPen.Color = Color.Black
                g.DrawLine(myPen, intXNum * 3, intWidth, intXNum * 4, intWidth)
                myPen.Color = Color.Magenta
                g.DrawLine(myPen, intXNum * 1, intWidth, intXNum * 3, intWidth)
                myPen.Color = Color.Red
                ' The red segment starts at 7 rather than 0 so its round cap stays inside the
                ' image.
                g.DrawLine(myPen, intWidth, intWidth, intXNum * 1, intWidth)
            End Using

            ' Text sits one pen width below the line; each x offset shifts its label left so it
            ' falls under the band boundary it marks.
            Dim intTextY As Integer = intWidth * 2

            Using myFont As New Font("MS UI Gothic", 9)
                g.DrawString("％", myFont, Brushes.Black, intXNum * 7 - 10, intTextY)
                g.DrawString("５０", myFont, Brushes.Black, intXNum * 6 - 15, intTextY)
                g.DrawString("１０", myFont, Brushes.Black, intXNum * 4 - 5, intTextY)
                g.DrawString("－１０", myFont, Brushes.Black, intXNum * 3 - 30, intTextY)
                g.DrawString("－５０", myFont, Brushes.Black, intXNum * 1 - 20, intTextY)
            End Using

        End Using

        ' The picture box keeps the bitmap, so it is not disposed here.
        pic色ガイド.Image = bmpGuide
    End Sub

    ''' <summary>
    ''' Appends strName to the header's regular menu name. It writes to slot 2 whenever slot 2
    ''' already has text, and otherwise to slot 1.
    ''' </summary>
    Private Sub Sub_SET_B1献立名(ByVal strName As String)
        Dim strYobimei As String = String.Empty
        Dim intFlg As Integer = 1

        With Pobjヘッダー
            ' The four branches come down to one test: an empty slot 2 selects slot 1, and a
            ' filled slot 2 selects slot 2.
            If .str献立名称1.Trim = String.Empty And .str献立名称2.Trim = String.Empty Then
                intFlg = 1
            ElseIf Not .str献立名称1.Trim = String.Empty And .str献立名称2.Trim = String.Empty Then
                intFlg = 1
            ElseIf .str献立名称1.Trim = String.Empty And Not .str献立名称2.Trim = String.Empty Then
                intFlg = 2
            ElseIf Not .str献立名称1.Trim = String.Empty And Not .str献立名称2.Trim = String.Empty Then
                intFlg = 2
            End If

            If intFlg = 1 Then
                strYobimei = .str献立名称1.Trim
            ElseIf intFlg = 2 Then
                strYobimei = .str献立名称2.Trim
            End If

            If strYobimei = String.Empty Then
                strYobimei = strName
            Else
                strYobimei = strYobimei & "　" & strName
            End If

            '更新
            If StrLenB(strYobimei) <= gctB1献立名称1.MaxLength Then
                ' Both slots are checked against the first name control's MaxLength, using the
                ' length StrLenB reports.
                If intFlg = 1 Then
                    .str献立名称1 = strYobimei
                ElseIf intFlg = 2 Then
                    .str献立名称2 = strYobimei
                End If
            Else
                ' When slot 1 would overflow, slot 2 is overwritten with strName alone. When slot
                ' 2 would overflow, neither slot changes and the name is not stored.
                If intFlg = 1 Then
                    .str献立名称2 = strName
                ElseIf intFlg = 2 Then

                End If
            End If

            ' The header is always updated, but the controls show regular names only while the
            ' hiragana display flag is off.
            If FLG_ひらがな表示 = False Then
                '表示
                gctB1献立名称1.Text = .str献立名称1
                gctB1献立名称2.Text = .str献立名称2
            End If
        End With

    End Sub

    ''' <summary>
    ''' Works like Sub_SET_B1献立名 on the hiragana name slots. It writes the controls only while the
    ''' hiragana display flag is on, so the two methods share the same two text boxes.
    ''' </summary>
    Private Sub Sub_SET_B1ひらがな献立名(ByVal strName As String)
        Dim strYobimei As String = String.Empty
        Dim intFlg As Integer = 1

        With Pobjヘッダー
            ' Slot choice works as in the regular version: slot 2 if it already has text, else
            ' slot 1.
            If .strひらがな献立名1.Trim = String.Empty And .strひらがな献立名2.Trim = String.Empty Then
                intFlg = 1
            ElseIf Not .strひらがな献立名1.Trim = String.Empty And .strひらがな献立名2.Trim = String.Empty Then
                intFlg = 1
            ElseIf .strひらがな献立名1.Trim = String.Empty And Not .strひらがな献立名2.Trim = String.Empty Then
                intFlg = 2
            ElseIf Not .strひらがな献立名1.Trim = String.Empty And Not .strひらがな献立名2.Trim = String.Empty Then
                intFlg = 2
            End If

            If intFlg = 1 Then
                strYobimei = .strひらがな献立名1.Trim
            ElseIf intFlg = 2 Then
                strYobimei = .strひらがな献立名2.Trim
            End If

            If strYobimei = String.Empty Then
                strYobimei = strName
            Else
                strYobimei = strYobimei & "　" & strName
            End If

            '更新
            If StrLenB(strYobimei) <= gctB1献立名称1.MaxLength Then
                ' Hiragana names are limited by the regular name control's MaxLength, the same
                ' limit used for the regular names.
                If intFlg = 1 Then
                    .strひらがな献立名1 = strYobimei
                ElseIf intFlg = 2 Then
                    .strひらがな献立名2 = strYobimei
                End If
            Else
                If intFlg = 1 Then
                    .strひらがな献立名2 = strName
                ElseIf intFlg = 2 Then

                End If
            End If

            ' Mirrors the display condition of Sub_SET_B1献立名 in reverse, so only the active name
            ' kind reaches the text boxes.
            If FLG_ひらがな表示 = True Then
                '表示
                gctB1献立名称1.Text = .strひらがな献立名1
                gctB1献立名称2.Text = .strひらがな献立名2
            End If
        End With

    End Sub

#End Region

    ''' <summary>
    ''' Defines the grid's row schema with no rows. Sub_Insert_NewRow assigns every one of these
    ''' columns by name, and Fnc_SET_GridColumns uses the schema as its allowed list.
    ''' </summary>
    Private Function Fnc_Create_GridDataTable() As DataTable
        Using dttGrid As New DataTable
            dttGrid.Columns.Add("KONRSNO", GetType(Integer))
            dttGrid.Columns.Add("KONRSKBNMEI", GetType(String))
            dttGrid.Columns.Add("KONRCD", GetType(Integer))
            dttGrid.Columns.Add("KONRYORIMEI", GetType(String))
            dttGrid.Columns.Add("KONRYORIHIRAGANA", GetType(String))
            dttGrid.Columns.Add("KONSCD", GetType(String))
            dttGrid.Columns.Add("FODNAME", GetType(String))
            dttGrid.Columns.Add("KONSHUSKMARK", GetType(Integer))
            dttGrid.Columns.Add("KONCYORI", GetType(Integer))
            dttGrid.Columns.Add("KONCHOKB", GetType(Integer))
            dttGrid.Columns.Add("KONBIRIT", GetType(Decimal))
            ' Creates four numbered groups: KONKOSU1-4, TANI1-4 and KONGSUU1-4.
            For i As Integer = 1 To 4
                dttGrid.Columns.Add("KONKOSU" & i.ToString("0"), GetType(Decimal))
                dttGrid.Columns.Add("TANI" & i.ToString("0"), GetType(String))
                dttGrid.Columns.Add("KONGSUU" & i.ToString("0"), GetType(Decimal))
            Next
            dttGrid.Columns.Add("KONRSCD", GetType(String))
            dttGrid.Columns.Add("KONRSKBN", GetType(Integer))
            dttGrid.Columns.Add("KONNETKB", GetType(Integer))
            dttGrid.Columns.Add("KONKIKAK", GetType(Integer))
            dttGrid.Columns.Add("KONSITASYORI", GetType(String))
            dttGrid.Columns.Add("KONTUKURIKATA", GetType(String))
            dttGrid.Columns.Add("KONRYORITU", GetType(Decimal))
            dttGrid.Columns.Add("FLG_NEW", GetType(Integer))

            ' A copy is returned because the Using block disposes dttGrid when the function exits;
            ' the copy carries the columns but no rows.
            Return dttGrid.Copy
        End Using
    End Function

    ''' <summary>
    ''' Trims a table down to the columns known to the grid schema. Columns in the schema but
    ''' missing from the input are not added.
    ''' </summary>
    Private Function Fnc_SET_GridColumns(ByVal dttCheckDT As DataTable) As DataTable
        Using dttReturnDT As DataTable = dttCheckDT.Copy
            Using dttStandardDT As DataTable = Fnc_Create_GridDataTable()
                ' The loop walks the input's columns while removing from the copy, so removals do
                ' not shift the loop index.
                For ii As Integer = 0 To (dttCheckDT.Columns.Count - 1)
                    If dttStandardDT.Columns.Contains(dttCheckDT.Columns(ii).ColumnName) = False Then
                        dttReturnDT.Columns.Remove(dttCheckDT.Columns(ii).ColumnName)
                    End If
                Next
            End Using

            ' Returns another copy because dttReturnDT is disposed when the Using block ends.
            Return dttReturnDT.Copy
        End Using
    End Function

#Region "Gridメソッド"

    ''' <summary>
    ''' Button_食品・料理・食品(料理内)挿入時
    ''' </summary>
    ''' <param name="intRow">挿入列</param>
    ''' <remarks></remarks>
    Private Sub Sub_Insert_NewRow(intRow As Integer, enm区分 As Enm料理区分)
        ' The row is created from the grid's own DataSource, so it has exactly that table's
        ' columns. Every name assigned below must exist there, or the assignment fails.
        Using srcTable As DataTable = gmrGrid1_料理食品一覧.DataSource

            'DataTableの新レコードの生成
            Dim itemRow As DataRow = srcTable.NewRow()


            '現在コレクションのある行の編集を開始するコードの一例
            itemRow.BeginEdit()
            Try
                '各レコードの更新
                itemRow("KONRSNO") = 0
                ' The displayed category is the enum member's name, except food inside a dish,
                ' which shows "↑" to tie it to the dish row above.
                Select Case enm区分
                    Case Enm料理区分.食品
                        itemRow("KONRSKBNMEI") = Enm料理区分.食品.ToString
                    Case Enm料理区分.料理
                        itemRow("KONRSKBNMEI") = Enm料理区分.料理.ToString
                    Case Enm料理区分.料理内食品
                        itemRow("KONRSKBNMEI") = "↑"
                    Case Else
                        itemRow("KONRSKBNMEI") = String.Empty
                End Select
                itemRow("KONRCD") = 0
                itemRow("KONRYORIMEI") = String.Empty
                itemRow("KONRYORIHIRAGANA") = String.Empty
                itemRow("KONSCD") = String.Empty
                itemRow("FODNAME") = String.Empty
                itemRow("KONSHUSKMARK") = 0
                itemRow("KONCYORI") = 0
                itemRow("KONCHOKB") = 0
                itemRow("KONBIRIT") = 0
                For i As Integer = 1 To 4
                    itemRow("KONKOSU" & i.ToString("0")) = 0
                    itemRow("TANI" & i.ToString("0")) = String.Empty
                    itemRow("KONGSUU" & i.ToString("0")) = 0
                Next
                itemRow("KONRSCD") = String.Empty
                ' The numeric category is kept beside its display text; FLG_NEW = 1 below marks
                ' the row as added on this screen.
                itemRow("KONRSKBN") = enm区分
                itemRow("KONNETKB") = 0
                itemRow("KONKIKAK") = 0
                itemRow("KONSITASYORI") = String.Empty
                itemRow("KONTUKURIKATA") = String.Empty
                itemRow("KONRYORITU") = 0
                ' KONRSNO was set to 0 above only as a placeholder; Sub_SET_GridシーケンスNo renumbers
                ' it after the insert.
                itemRow("FLG_NEW") = 1
            Finally
                '現在コレクションのある行の編集を終了するコードの一例
                itemRow.EndEdit()
            End Try

            'DataTableの新レコードの挿入
            srcTable.Rows.InsertAt(itemRow, intRow)

        End Using

        ' Numbering runs before the cell setup so that the new row and every row after it already
        ' hold their final KONRSNO.
        Sub_SET_GridシーケンスNo()

        'セル情報の取得
        Sub_SET_GridCellTag(intRow, True)

        'セル制御
        Sub_SET_GridCellEnabled(intRow)

    End Sub

    ''' <summary>
    ''' Renumbers KONRSNO from 1 in table order. Example: inserting at index 1 into three rows gives
    ''' 1, 2, 3, 4, with the new row as 2.
    ''' </summary>
    Private Sub Sub_SET_GridシーケンスNo()
        Using srcTable As DataTable = gmrGrid1_料理食品一覧.DataSource

            ' IndexOf is looked up for each row, so numbering follows the row's current position
            ' even after InsertAt.
            For Each itemRow As DataRow In srcTable.Rows

                '現在コレクションのある行の編集を開始するコードの一例
                itemRow.BeginEdit()
                Try
                    '各レコードの更新
                    itemRow("KONRSNO") = srcTable.Rows.IndexOf(itemRow) + 1

                Finally
                    '現在コレクションのある行の編集を終了するコードの一例
                    itemRow.EndEdit()
                End Try
            Next

        End Using

    End Sub

#End Region

End Class
