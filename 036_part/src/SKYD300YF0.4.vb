' Clears and redraws a leftover-food entry form, sets its function-key buttons and guide text, and
' recalculates leftover weights in its detail grid. Header group 1 (date, school and menu) is
' checked and loaded first. Header group 4 then takes an optional leftover total. After that the
' grid moves through the input groups held in Pint入力群: 1 for the exclusion flag, then 2 (water
' flag and kilograms) or 3 (water flag and percentage), and 0 once the grid is closed. Pint入力群 and
' FLG_Grid処理中 are shared state: Sub_SET_GridCellEnabled turns cells on from Pint入力群, and
' Sub_SET_Buttom reads that back from the first grid row to choose buttons and guidance. Header
' group 3 takes the print range and sends the data to Excel, preview or print according to
' Pint処理区分, and every calculation writes straight into the DataTable bound to the grid.
Partial Public Class SKYD300YF0
    Inherits System.Windows.Forms.Form

#Region "IControlFlowData の実装 ※クリア処理/初期処理"

#Region "［画面クリア］Sub_CLR_Head(int)"
    ''' <summary>
    '''   ［画面クリア］Sub_CLR_Head(int)
    ''' </summary>
    ''' <param name="int画面クリア区分">画面クリア区分</param>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Head(ByVal int画面クリア区分 As enm画面クリア区分)
        '-------------------------------------------------------------------------------
        '   画面クリア・初期表示
        '-------------------------------------------------------------------------------
        '   初回/戻り_Head
        '   登録_Head
        '-------------------------------------------------------------------------------
        Select Case int画面クリア区分
            ' A first display and a cancel both restore every header, body and footer field. The
            ' date comes from the target year and month plus the default day, school and menu are
            ' emptied, meal class goes back to 2, and the print range reopens to 0 through 999999.
            Case enm画面クリア区分.初回,
                 enm画面クリア区分.取消

                'ヘッダー
                Me.gcn献立実施年.Value = CDec(Me.PintPAR対象年)
                Me.gcn献立実施月.Value = CDec(Me.PintPAR対象月)
                Me.gcn献立実施日.Value = CDec(Me.Pint日初期値)
                Me.gcn学校コード.Value = 0
                Me.gct学校名.Text = String.Empty
                Me.gcn献立コード.Value = 0
                Me.gct献立名1.Text = String.Empty
                Me.gct献立名2.Text = String.Empty
                Me.gcn食事区分.Value = 2
                ' The label shows the name of the enm食事区分 member whose value equals the meal class
                ' just set, so the text matches the number 2 above.
                Me.gct食事区分名.Text = System.Enum.GetName(GetType(enm食事区分), ItsAppBase.SysValope.ObjToInt(Me.gcn食事区分.Value))
                Me.gcn献立区分.Value = 0
                Me.gcn連番.Value = 0
                Me.gcn実施人員.Value = 0

                'ボディ
                Me.gcn印刷範囲FR.Value = 0
                Me.gcn印刷範囲TO.Value = 999999
                Me.chk合計作成.Checked = False

                'フッダー
                Me.gcn残菜合計.Value = 0

            ' After registration the date and school are kept, so the next menu for the same
            ' school and day can be entered at once. Menu details, meal class, attendance, print
            ' range and leftover total are reset.
            Case enm画面クリア区分.登録後
                '入力したデータをクリアする項目
                '(登録後も初期表示を行う場合もある。画面の仕様による)
                'ヘッダー
                Me.gcn献立コード.Value = 0    '前の値に連番を+1したものを表示したい時はここでクリア
                Me.gct献立名1.Text = String.Empty    '前の値に連番を+1したものを表示したい時はここでクリア
                Me.gct献立名2.Text = String.Empty    '前の値に連番を+1したものを表示したい時はここでクリア
                Me.gcn食事区分.Value = 2
                Me.gct食事区分名.Text = System.Enum.GetName(GetType(enm食事区分), ItsAppBase.SysValope.ObjToInt(Me.gcn食事区分.Value))
                Me.gcn献立区分.Value = 0
                Me.gcn連番.Value = 0    '前の値に連番を+1したものを表示したい時はここでクリア
                Me.gcn実施人員.Value = 0                             '前の値を保存したいときはここでクリア

                'ボディ
                Me.gcn印刷範囲FR.Value = 0    '前の値を保持したいときはコメント
                Me.gcn印刷範囲TO.Value = 999999    '前の値を保持したいときはコメント
                Me.chk合計作成.Checked = False

                'フッダー
                Me.gcn残菜合計.Value = 0

            ' Same as after registration, except that the meal class and its label are left as
            ' entered and the output choice in Pint処理区分 is kept (see the end of this method).
            Case enm画面クリア区分.登録後印刷前
                '入力したデータをクリアする項目
                '(登録後も初期表示を行う場合もある。画面の仕様による)
                'ヘッダー
                Me.gcn献立コード.Value = 0    '前の値に連番を+1したものを表示したい時はここでクリア
                Me.gct献立名1.Text = String.Empty    '前の値に連番を+1したものを表示したい時はここでクリア
                Me.gct献立名2.Text = String.Empty    '前の値に連番を+1したものを表示したい時はここでクリア
                Me.gcn献立区分.Value = 0
                Me.gcn連番.Value = 0    '前の値に連番を+1したものを表示したい時はここでクリア
                Me.gcn実施人員.Value = 0                             '前の値を保存したいときはここでクリア

                'ボディ
                Me.gcn印刷範囲FR.Value = 0    '前の値を保持したいときはコメント
                Me.gcn印刷範囲TO.Value = 999999    '前の値を保持したいときはコメント
                Me.chk合計作成.Checked = False

                'フッダー
                Me.gcn残菜合計.Value = 0

            ' After printing, only the meal class and the total checkbox are reset. Date, school,
            ' menu and print range stay on screen for another run.
            Case enm画面クリア区分.印刷後
                '食事区分を表示
                Me.gcn食事区分.Value = 2
                Me.gct食事区分名.Text = System.Enum.GetName(GetType(enm食事区分), ItsAppBase.SysValope.ObjToInt(Me.gcn食事区分.Value))
                Me.chk合計作成.Checked = False
            ' Any other mode changes no fields but still gets the guide text and the Pint処理区分
            ' reset below.
            Case Else
        End Select

        '--- オペレーションガイド　初期処理　--------------------------------------------------------------------
        Me.gcf操作案内1.Text = "献立実施日と学校コードを入力して下さい。"
        Me.gcf操作案内2.Text = "ﾌﾟﾚﾋﾞｭｰ→Ｆ４　　　印刷→Ｆ５      終了→Ｆ１０"

        ' Pint処理区分 selects the output in Sub_Head3_最終項目Entter (1 Excel, 2 preview, 3 print). Every
        ' mode except registration-before-print clears it to 0.
        If int画面クリア区分 <> enm画面クリア区分.登録後印刷前 Then
            Me.Pint処理区分 = 0
        End If

    End Sub
#End Region

#Region "［画面クリア］Sub_CLR_Body()"
    ''' <summary>
    '''   ［画面クリア］正常描画後の表示状態　→　Sub_CLR_Body()
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Body()
        '-------------------------------------------------------------------------------
        '   画面クリア・初期表示
        '-------------------------------------------------------------------------------

        '一覧表クリア
        If Me.gmrGrid.RowCount > 0 Then
            ' Removes the rows of the DataTable bound to the grid instead of rebinding, so the
            ' grid keeps its columns. An empty grid skips this step.
            Using dttGrid As DataTable = CType(gmrGrid.DataSource, DataTable)
                dttGrid.Rows.Clear()
            End Using
        End If
        ' With the flag off and input group 0, Sub_SET_Buttom treats the grid as idle and
        ' Sub_SET_GridCellEnabled locks every input cell.
        Me.FLG_Grid処理中 = False
        Me.Pint入力群 = 0

    End Sub
#End Region

#Region "［画面クリア］Sub_SET_Buttom()"
    ''' <summary>
    '''   ［画面クリア］Sub_SET_Buttom()
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Buttom()
        '-------------------------------------------------------------------------------
        '   ファンクションキーの初期設定 　初期処理より適宜
        '-------------------------------------------------------------------------------
        If Me.cntHead1.Contains(Me.ActiveControl) Then
            ' Output buttons need a complete date and a meal class. For example, day 0 leaves
            ' Excel, preview and print disabled while 実行 stays available.
            If Me.gcn献立実施年.Value <> 0 And
               Me.gcn献立実施月.Value <> 0 And
               Me.gcn献立実施日.Value <> 0 And
               Me.gcn食事区分.Value <> 0 Then
                Me.gcbExcel出力.Enabled = True
                Me.gcbプレビュー.Enabled = True
                Me.gcb印刷.Enabled = True
            Else
                Me.gcbExcel出力.Enabled = False
                Me.gcbプレビュー.Enabled = False
                Me.gcb印刷.Enabled = False
            End If
            Me.gcb実行.Enabled = True
            Me.gcb再計算.Enabled = False
            Me.gcb取消.Enabled = True
            Me.gcb終了.Enabled = True
            Me.gcb切替.Enabled = False

            '操作案内の設定
            Me.gcf操作案内1.Text = "献立実施日と学校コードを入力して下さい。"
            Me.gcf操作案内2.Text = "ﾌﾟﾚﾋﾞｭｰ→Ｆ４　　　印刷→Ｆ５      終了→Ｆ１０"
        Else
            ' Group 3 is the print-range header, so the output buttons are on and 実行 is off.
            If Me.cntHead3.Contains(Me.ActiveControl) Then
                Me.gcbExcel出力.Enabled = True
                Me.gcbプレビュー.Enabled = True
                Me.gcb印刷.Enabled = True
                Me.gcb実行.Enabled = False
                Me.gcb再計算.Enabled = False
                Me.gcb取消.Enabled = True
                Me.gcb終了.Enabled = True
                Me.gcb切替.Enabled = False
                '操作案内の設定
                Me.gcf操作案内1.Text = "実施日、食事区分、印刷する学校の範囲を入力して下さい。"
                Me.gcf操作案内2.Text = "終了→Ｆ１０"

            Else
                ' Group 4 holds the optional leftover total, and both the output buttons and 実行
                ' are on.
                If Me.cntHead4.Contains(Me.ActiveControl) Then
                    Me.gcbExcel出力.Enabled = True
                    Me.gcbプレビュー.Enabled = True
                    Me.gcb印刷.Enabled = True
                    Me.gcb実行.Enabled = True
                    Me.gcb再計算.Enabled = False
                    Me.gcb取消.Enabled = True
                    Me.gcb終了.Enabled = True
                    Me.gcb切替.Enabled = False
                    '操作案内の設定
                    Me.gcf操作案内1.Text = "残菜を総合計(kg)で指示する場合のみ指定してください。"
                    Me.gcf操作案内2.Text = "終了→Ｆ１０"

                Else

                    ' This branch runs when the focus is outside the three header groups, for
                    ' example on the 実行 button after Sub_Body_F6 finishes. If no grid input is
                    ' under way, every output is offered and the method returns early.
                    If Me.FLG_Grid処理中 = False Then
                        Me.gcbExcel出力.Enabled = True
                        Me.gcbプレビュー.Enabled = True
                        Me.gcb印刷.Enabled = True
                        Me.gcb実行.Enabled = True
                        Me.gcb再計算.Enabled = False
                        Me.gcb取消.Enabled = True
                        Me.gcb終了.Enabled = True
                        Me.gcb切替.Enabled = False
                        '操作案内の設定
                        Me.gcf操作案内1.Text = "入力した残菜量(kg)はＯＫですか。"
                        Me.gcf操作案内2.Text = "終了→Ｆ１０"
                        Exit Sub
                    End If

                    ' While the grid is being edited, output is blocked, and the guide below
                    ' depends on which input group is open.
                    Me.gcbExcel出力.Enabled = False
                    Me.gcbプレビュー.Enabled = False
                    Me.gcb印刷.Enabled = False
                    Me.gcb実行.Enabled = True
                    Me.gcb再計算.Enabled = False
                    Me.gcb取消.Enabled = True
                    Me.gcb終了.Enabled = True
                    Me.gcb切替.Enabled = False
                    '操作案内の設定
                    If Me.gmrGrid.Rows(0)("gcn除外F").Enabled Then
                        Me.gcf操作案内1.Text = "表示の料理単位に、除外区分を入力して下さい。"
                        Me.gcf操作案内2.Text = "終了→Ｆ１０"
                    Else
                        If Me.gmrGrid.Rows(0)("gcn残菜量").Enabled Then
                            ' In this method, groups 2 and 3 are the only states that enable
                            ' recalculation and the switch between kilogram and percentage entry,
                            ' which the guide ties to F12.
                            Me.gcb再計算.Enabled = True
                            Me.gcb切替.Enabled = True
                            Me.gcf操作案内1.Text = "表示の料理単位に、水区分・残菜量(kg)を入力して下さい。"
                            Me.gcf操作案内2.Text = "％入力→Ｆ１２     終了→Ｆ１０"
                        Else
                            If Me.gmrGrid.Rows(0)("gcn率").Enabled Then
                                Me.gcb再計算.Enabled = True
                                Me.gcb切替.Enabled = True
                                Me.gcf操作案内1.Text = "表示の料理単位に、水区分・率(％)を入力して下さい。"
                                Me.gcf操作案内2.Text = "㎏入力→Ｆ１２     終了→Ｆ１０"
                            Else
                                ' With no input cell enabled, the guide falls back to the
                                ' confirmation prompt.
                                Me.gcf操作案内1.Text = "入力した残菜量(kg)はＯＫですか。"
                                Me.gcf操作案内2.Text = "終了→Ｆ１０"
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub
#End Region

#Region "［画面クリア］Sub_SET_Display(dttDT)"
    ''' <summary>
    '''   ［画面クリア］Sub_SET_Display(dttDT)
    ''' </summary>
    ''' <param name="dttDT">表示するデータセット</param>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Display(ByVal dttDT As DataTable)
        '-------------------------------------------------------------------------------
        '   任意の処理 　明細の表示
        '-------------------------------------------------------------------------------
        'データソース設定
        gmrGrid.DataSource = Fnc_SET_GridColumns(dttDT)

        ' The binding above must come first, because the enabled pass here and the tag pass below
        ' walk gmrGrid.Rows, which exist only once the trimmed table is bound. The tag pass with
        ' -1 and False stores each row's loaded water flag.
        Sub_SET_GridCellEnabled() 'Enabled設定

        '明細Tag設定
        Sub_SET_GridCellTag(-1, False)

        '画面表示をグリッドの先頭へ。
        gmrGrid.FirstDisplayedCellPosition = New GrapeCity.Win.MultiRow.CellPosition(0, "gcn除外F")
    End Sub
#End Region

#Region "［初期処理］Sub_Head1_最終項目Entter()"
    ''' <summary>
    '''   ［初期処理］Sub_Head1_最終項目Entter()
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_Head1_最終項目Entter()
        ' Runs when the last item of header group 1 is entered. It validates the group, loads the
        ' menu for that date and school, and hands control to header group 4.
        Try
            '-------------------------------------------------------------------------------
            'コマンドの開始前処理
            '-------------------------------------------------------------------------------
            'ヘッダー・チェック処理
            If Fnc_CHK_Head1(True) <> ItsAppBase.SysConst.Returns.ItsOK Then : Exit Sub : End If
            '-------------------------------------------------------------------------------
            'データ読み込み処理
            '-------------------------------------------------------------------------------
            '学校別日別献立、献立作成テーブルの読み込み
            If Fnc_DB_Get学校別日別献立(False) <> ItsAppBase.SysConst.Returns.ItsOK Then
                'キーの入力にフォーカス
                Me.gcn献立実施年.Focus()
                ' On a failed load the focus returns to the year field, so the whole key can be
                ' entered again.
                Me.gcf操作案内1.Text = "一致するデータがありません。   再入力"

                Exit Sub
            End If
            '読込み実処理
            Sub_ACT_読込()
            ' Group 4 is enabled before its total field gets the focus, since a control inside a
            ' disabled container cannot take the focus. Group 1 is disabled only after the focus
            ' has left it.
            Me.cntHead4.Enabled = True
            Me.gcn残菜合計.Focus()
            Me.cntHead1.Enabled = False

        Finally
            ' Because it sits in Finally, SelectText runs on every exit path, including the early
            ' returns above.
            ItsControls.ControlSettings.SelectText(Me)
        End Try
    End Sub
#End Region

#Region "［初期処理］Sub_Head3_最終項目Entter()"
    ''' <summary>
    '''   ［初期処理］Sub_Head3_最終項目Entter()
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_Head3_最終項目Entter()
        ' Checks the print-range header, reloads the data with the True flag, then produces the
        ' output chosen earlier and stored in Pint処理区分.
        Try
            '-------------------------------------------------------------------------------
            'コマンドの開始前処理
            '-------------------------------------------------------------------------------
            If Fnc_CHK_Head3() <> ItsAppBase.SysConst.Returns.ItsOK Then : Exit Sub : End If

            '-------------------------------------------------------------------------------
            'データチェック処理
            '-------------------------------------------------------------------------------
            'マスター読込処理
            If Fnc_DB_Get学校別日別献立(True) <> ItsAppBase.SysConst.Returns.ItsOK Then
                ' When no data matches, the focus goes back to the start of the print range.
                Me.gcn印刷範囲FR.Focus()
                Me.gcf操作案内1.Text = "一致するデータがありません。   再入力"

                Exit Sub
            End If
            ' Values other than 1, 2 or 3, such as the 0 set by Sub_CLR_Head, fall through and
            ' produce no output.
            Select Case Pint処理区分    ' Excel出力
                Case 1
                    Sub_ACT_Excel出力()
                Case 2
                    Sub_ACT_リスト(ItsPrint_AR.PrintOpen.PrintMode.Preview)
                Case 3
                    Sub_ACT_リスト(ItsPrint_AR.PrintOpen.PrintMode.ImmediatePrint)
            End Select
        Finally
            ItsControls.ControlSettings.SelectText(Me)
        End Try
    End Sub
#End Region

#Region "［初期処理］Sub_Head4_最終項目Entter()"
    ''' <summary>
    '''   ［初期処理］Sub_Head4_最終項目Entter()
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_Head4_最終項目Entter()
        Try
            ' Opens grid input at group 1, where only the exclusion flag can be entered.
            Me.Pint入力群 = 1

            '-------------------------------------------------------------------------------
            '   ボディ入力　初期設定
            '-------------------------------------------------------------------------------
            Me.gmrGrid.Enabled = True
            ' Clearing the current cell first makes the later assignment to row 0 a move onto that
            ' cell, not a repeat of the same cell.
            gmrGrid.CurrentCell = Nothing
            '明細Enabled値設定
            Sub_SET_GridCellEnabled()
            '処理中フラグ設定
            Me.FLG_Grid処理中 = True
            '先頭行・先頭項目にフォーカス
            Me.gmrGrid.Focus()
            gmrGrid.CurrentCell = Me.gmrGrid.Rows(0).Cells("gcn除外F")  'CellEnterが起動される
            ' Group 4 is disabled once the focus is in the grid, so the total cannot be edited
            ' while rows are being entered.
            Me.cntHead4.Enabled = False

        Finally
            ItsControls.ControlSettings.SelectText(Me)
        End Try
    End Sub
#End Region

#End Region

#Region "IControlFlowData の実装 ※グリッドView処理"

#Region "［グリッド View！］Fnc_Create_GridDataTable()"
    ''' <summary>
    '''   ［グリッド View！］Fnc_Create_GridDataTable()
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Fnc_Create_GridDataTable() As DataTable
        ' Defines the twelve columns the grid may show, with their types. The table holds no rows
        ' and serves as the column list that Fnc_SET_GridColumns keeps.
        Using dttDT As DataTable = New DataTable
            dttDT.Columns.Add("除外F", GetType(Integer))
            dttDT.Columns.Add("料理コード", GetType(String))
            dttDT.Columns.Add("料理名", GetType(String))
            dttDT.Columns.Add("一人当配給量", GetType(Decimal))
            dttDT.Columns.Add("水F", GetType(Integer))
            dttDT.Columns.Add("残菜量", GetType(Decimal))
            dttDT.Columns.Add("一人量", GetType(Decimal))
            dttDT.Columns.Add("率", GetType(Decimal))
            dttDT.Columns.Add("一人当配給量水あり", GetType(Decimal))
            dttDT.Columns.Add("一人当配給量水なし", GetType(Decimal))
            dttDT.Columns.Add("単独食品F", GetType(Integer))
            dttDT.Columns.Add("行", GetType(Integer))
            ' A copy is returned because the table built here is disposed when the Using block
            ' ends.
            Return dttDT.Copy
        End Using
    End Function
#End Region

#Region "［グリッド View！］Fnc_SET_GridColumns(dttCheckDT)"
    ''' <summary>
    '''   ［グリッド View！］Fnc_SET_GridColumns(dttCheckDT)
    ''' </summary>
    ''' <param name="dttCheckDT">チェック対象のデータセット</param>
    ''' <remarks></remarks>
    Private Function Fnc_SET_GridColumns(ByVal dttCheckDT As DataTable) As DataTable
        '-------------------------------------------------------------------------------
        '   入力チェック
        '-------------------------------------------------------------------------------
        Using dttDT As DataTable = dttCheckDT.Copy
            ' Columns are matched against the schema by name only. Types are not converted, and
            ' schema columns missing from the input are not added. For example, an input with 除外F,
            ' 料理名 and 学校コード comes back with 除外F and 料理名.
            Using dttSet As DataTable = Fnc_Create_GridDataTable()
                ' The loop indexes the unchanged input table, so removing columns from the copy
                ' does not shift the positions being walked.
                For intIdx As Integer = 0 To dttCheckDT.Columns.Count - 1
                    If dttSet.Columns.Contains(dttCheckDT.Columns(intIdx).ColumnName) = False Then
                        dttDT.Columns.Remove(dttCheckDT.Columns(intIdx).ColumnName)
                    End If
                Next intIdx
            End Using

            ' Returns a further copy, because the trimmed table is disposed at the end of the
            ' Using block.
            Return dttDT.Copy
        End Using

    End Function
#End Region

#Region "［グリッド View！］Sub_SET_GridCellEnabled()"
    ''' <summary>
    '''   ［グリッド View！］Sub_SET_GridCellEnabled()
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_SET_GridCellEnabled()
        '-------------------------------------------------------------------------------
        '   Enabled設定　グリッドセル単位の設定 
        '-------------------------------------------------------------------------------

        Dim intRow As Integer = 0
        ' Each row is first locked on all four input cells, then the cells of the current group
        ' are unlocked. Group 1 unlocks 除外F, group 2 unlocks 水F and 残菜量, group 3 unlocks 水F and 率,
        ' and 0 or any other value leaves the row locked.
        Using _dttGrid As DataTable = CType(gmrGrid.DataSource, DataTable)

            '全てのグリッドセルをEnabled=False
            For intRow = 0 To gmrGrid.Rows.Count - 1
                Dim ary As New ArrayList
                ary.Add("gcn除外F")
                ary.Add("gcn水F")
                ary.Add("gcn残菜量")
                ary.Add("gcn率")
                For Each item As String In ary
                    ' Selectable is cleared together with Enabled, so the cursor skips locked
                    ' cells as well as refusing edits.
                    Me.gmrGrid.Rows(intRow)(item).Enabled = False
                    Me.gmrGrid.Rows(intRow)(item).Selectable = False
                Next

                '入力群単位で対象となる項目だけをEnabled=True
                Select Case Pint入力群
                    Case 1
                        '除外F
                        Me.gmrGrid.Rows(intRow)("gcn除外F").Enabled = True
                        Me.gmrGrid.Rows(intRow)("gcn除外F").Selectable = True
                    Case 2
                        '水F
                        Me.gmrGrid.Rows(intRow)("gcn水F").Enabled = True
                        Me.gmrGrid.Rows(intRow)("gcn水F").Selectable = True
                        '残菜量
                        Me.gmrGrid.Rows(intRow)("gcn残菜量").Enabled = True
                        Me.gmrGrid.Rows(intRow)("gcn残菜量").Selectable = True

                    Case 3
                        '水F
                        Me.gmrGrid.Rows(intRow)("gcn水F").Enabled = True
                        Me.gmrGrid.Rows(intRow)("gcn水F").Selectable = True
                        '率
                        Me.gmrGrid.Rows(intRow)("gcn率").Enabled = True
                        Me.gmrGrid.Rows(intRow)("gcn率").Selectable = True

                End Select
            Next
        End Using
    End Sub
#End Region

#Region "［グリッド View！］Sub_SET_GridCellTag(intRIndex, bln初期値)"
    ''' <summary>
    '''   ［グリッド View！］Sub_SET_GridCellTag(intRIndex,bln初期値)
    ''' </summary>
    ''' <param name="intRIndex">表示行のID</param>
    ''' <param name="bln初期値">Tag初期値を設定する場合はTrue。更新値を設定する場合はFalse</param>
    ''' <remarks>実データが表示されてからこのSubroutineを呼び出すこと</remarks>
    Private Sub Sub_SET_GridCellTag(ByVal intRIndex As Integer, ByVal bln初期値 As Boolean)
        '-------------------------------------------------------------------------------
        'Tag設定　グリッドセル単位の設定 
        '-------------------------------------------------------------------------------
        Dim intRow As Integer = 0
        Dim intRowLim As Integer = 0

        Dim intY As Integer = 0

        ' An index of -1 covers every row from 0 to the last, and any other index covers that
        ' single row. With an empty grid the limit becomes -1, so the loop below runs zero times.
        If intRIndex = -1 Then
            intRow = 0
            'グリッドの行数
            If gmrGrid.Rows.Count > 0 Then
                intRowLim = gmrGrid.Rows.Count - 1
            Else
                intRowLim = -1
            End If
        Else
            intRow = intRIndex
            intRowLim = intRIndex
        End If

        'Tagに初期値を入れるグリッドのCell名をセット
        Dim ary As New ArrayList
        ' Only the water flag cell receives a tag.
        ary.Add("gcn水F")


        For intY = intRow To intRowLim
            For Each item As String In ary
                With Me.gmrGrid.Rows(intY)(item)
                    ' With bln初期値 the tag is the constant CintTagErr_数値コード. Otherwise it takes the
                    ' cell's current value, which is how Sub_SET_Display records the values just
                    ' loaded.
                    If bln初期値 Then
                        .Style.Tag = CintTagErr_数値コード
                    Else
                        .Style.Tag = .Value
                    End If
                End With
            Next
        Next

    End Sub
#End Region

#Region "［グリッド View！］ Sub_Body_F6()"
    ''' <summary>
    '''   ［グリッド View！］ Sub_Body_F6()
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_Body_F6()
        ' intRowIndex stays -1 unless a grid cell was current, and that decides whether the focus
        ' is restored after recalculation.
        Dim intRowIndex As Integer = -1
        Dim str列 As String = String.Empty
        Try
            ' Each F6 press advances grid input. Group 1 moves on to group 2, while groups 2 and 3
            ' validate, recalculate and close the grid at group 0.
            Select Case Pint入力群
                Case 1
                    ' A nonzero total from header group 4 is spread over the rows before per-row
                    ' entry opens. A zero total keeps whatever 残菜量 the rows already hold.
                    If ItsAppBase.SysValope.ObjToDec(gcn残菜合計.Value) <> 0 Then
                        '残菜量を按分する処理
                        Sub_CALC_残菜量_合計按分()
                    End If
                    Me.Pint入力群 = 2
                    gmrGrid.CurrentCell = Nothing
                    '明細Enabled値設定
                    Sub_SET_GridCellEnabled()
                    '処理中フラグ設定
                    Me.FLG_Grid処理中 = True
                    ' Called after group 2 is enabled and the flag is set, so Sub_SET_Buttom finds
                    ' 残菜量 enabled in row 0 and offers recalculation with the kilogram guide.
                    Sub_SET_Buttom()
                    Me.gmrGrid.Focus()
                    gmrGrid.CurrentCell = Me.gmrGrid.Rows(0).Cells("gcn水F")  'CellEnterが起動される

                Case 2
                    '正常終了チェック
                    If Fnc_CHK_Body() <> ItsAppBase.SysConst.Returns.ItsOK Then : Exit Sub : End If
                    If Me.FLG_Grid処理中 = True Then
                        ' The current cell is remembered before the focus moves to 実行, so the same
                        ' cell can be selected again after recalculation.
                        intRowIndex = gmrGrid.CurrentCellPosition.RowIndex
                        str列 = gmrGrid.CurrentCellPosition.CellName
                    End If
                    Me.gcb実行.Focus()

                    ' Here the kilograms are the entered values, so per-person grams are derived
                    ' from them first and the rate second.
                    Call Sub_CALC_一人量_残菜() '一人量計算
                    Call Sub_CALC_率()

                    '再フォーカス
                    If intRowIndex >= 0 Then
                        Me.gmrGrid.Focus()
                        gmrGrid.CurrentCell = Nothing
                        gmrGrid.CurrentCell = Me.gmrGrid.Rows(intRowIndex).Cells(str列)
                    End If
                    ' Input group 0 with the flag off makes Sub_SET_Buttom take its early branch.
                    ' That enables every output with the confirmation guide while the focus is on
                    ' 実行.
                    Me.Pint入力群 = 0

                    Me.FLG_Grid処理中 = False
                    Me.gcb実行.Focus()
                    gmrGrid.Enabled = False
                    Me.FLG_Grid処理中 = False
                    Sub_SET_Buttom()
                    Me.cntButtons.Enabled = True
                    Me.gcb実行.Focus()

                Case 3
                    '正常終了チェック
                    If Fnc_CHK_Body() <> ItsAppBase.SysConst.Returns.ItsOK Then : Exit Sub : End If
                    If Me.FLG_Grid処理中 = True Then
                        intRowIndex = gmrGrid.CurrentCellPosition.RowIndex
                        str列 = gmrGrid.CurrentCellPosition.CellName
                    End If
                    Me.gcb実行.Focus()

                    ' Here the percentage is the entered value, so per-person grams are derived
                    ' first. Sub_CALC_残菜量 reads those 一人量 values, so the two calls cannot change
                    ' places.
                    Call Sub_CALC_一人量_率() '一人量計算
                    Call Sub_CALC_残菜量()

                    '再フォーカス
                    If intRowIndex >= 0 Then
                        Me.gmrGrid.Focus()
                        gmrGrid.CurrentCell = Nothing
                        gmrGrid.CurrentCell = Me.gmrGrid.Rows(intRowIndex).Cells(str列)
                    End If

                    ' Same closing sequence as group 2, ending with the grid disabled and the
                    ' buttons panel enabled.
                    Me.Pint入力群 = 0
                    gmrGrid.Enabled = False
                    Me.FLG_Grid処理中 = False
                    Sub_SET_Buttom()
                    Me.cntButtons.Enabled = True
                    Me.gcb実行.Focus()
            End Select
        Finally
            ItsControls.ControlSettings.SelectText(Me)
        End Try
    End Sub
#End Region

#Region "［グリッド View！］Sub_ReSet_一人当配給量(intRow)"
    ''' <summary>
    '''   ［グリッド View！］Sub_ReSet_一人当配給量(intRow)
    ''' </summary>
    ''' <param name="intRow">再設定対象の行</param>
    ''' <remarks></remarks>
    Private Sub Sub_ReSet_一人当配給量(ByVal intRow As Integer)

        ' Chooses the per-person ration for one row from its water flag. A flag of 0 takes the
        ' amount without water, and any other value takes the amount with water.
        Using dttDT As DataTable = CType(gmrGrid.DataSource, DataTable)

            Dim drwDT As DataRow = dttDT.Rows(intRow)

            '水区分判定
            Dim _int水F As Integer = ItsAppBase.SysValope.ObjToInt(drwDT("水F"))

            drwDT.BeginEdit()
            Try
                If _int水F = 0 Then
                    drwDT("一人当配給量") = drwDT("一人当配給量水なし")
                Else
                    drwDT("一人当配給量") = drwDT("一人当配給量水あり")
                End If
            Finally
                drwDT.EndEdit()
            End Try
        End Using
    End Sub
#End Region

#Region "［グリッド View！］Sub_CALC_残菜量_合計按分()"
    ''' <summary>
    '''   ［グリッド View！］Sub_CALC_残菜量_合計按分()
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CALC_残菜量_合計按分()
        Dim drwRow As DataRow = Nothing

        ' Spreads the group 4 total over the non-excluded rows in proportion to their per-person
        ' ration, rounded to 2 places. For example, a 10 kg total with rations 60 and 40 and a
        ' third row excluded gives a sum of 100, so the rows get 6.00 kg and 4.00 kg.
        Dim dec残菜合計 As Decimal = ItsAppBase.SysValope.ObjToDec(gcn残菜合計.Value)
        Dim dec配給量合計 As Decimal = 0

        Dim dec配給量 As Decimal = 0
        Dim dec残菜量 As Decimal = 0

        Dim dttDT As DataTable = CType(gmrGrid.DataSource, DataTable)

        '除外以外の料理を集計
        For intRow As Integer = 0 To gmrGrid.Rows.Count - 1
            drwRow = dttDT.Rows(intRow)
            If ItsAppBase.SysValope.ObjToInt(drwRow("除外F")) = 0 Then
                dec配給量合計 = dec配給量合計 + ItsAppBase.SysValope.ObjToDec(drwRow("一人当配給量"))
            End If
        Next

        For intRow As Integer = 0 To gmrGrid.Rows.Count - 1
            drwRow = dttDT.Rows(intRow)
            dec配給量 = ItsAppBase.SysValope.ObjToDec(drwRow("一人当配給量"))

            ' Rounding each share can make the shares miss the total. For example, 10 kg over
            ' three equal rations gives 3.33 each, 9.99 in all.
            dec残菜量 = 0
            ' Excluded rows are skipped entirely, so they keep the 残菜量 they had before.
            If ItsAppBase.SysValope.ObjToInt(drwRow("除外F")) = 0 Then
                ' A zero sum, as when every ration is 0, leaves each non-excluded row at 0 instead
                ' of dividing by zero.
                If dec配給量合計 <> 0 Then
                    dec残菜量 = ItsAppBase.SysValope.NumRound((dec残菜合計 * dec配給量) / dec配給量合計, 2)
                End If

                ' Shares beyond the field limit are clamped to plus or minus CdecMax_残菜量, keeping
                ' their sign.
                If dec残菜量 > CdecMax_残菜量 OrElse dec残菜量 < -CdecMax_残菜量 Then
                    If dec残菜量 < 0 Then
                        dec残菜量 = -CdecMax_残菜量
                    Else
                        dec残菜量 = CdecMax_残菜量
                    End If
                End If

                drwRow.BeginEdit()
                Try
                    drwRow("残菜量") = dec残菜量
                Finally
                    drwRow.EndEdit()
                End Try
            End If
        Next

    End Sub
#End Region

#Region "［グリッド View！］Sub_CALC_残菜量()"
    ''' <summary>
    '''   ［グリッド View！］Sub_CALC_残菜量()
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CALC_残菜量()

        Dim drwRow As DataRow = Nothing

        Dim dec一人量 As Decimal = 0
        Dim dec残菜量 As Decimal = 0

        ' Rebuilds kilograms from per-person grams for every row, excluded or not, and overwrites
        ' 残菜量.
        Dim dttDT As DataTable = CType(gmrGrid.DataSource, DataTable)
        For intRow As Integer = 0 To gmrGrid.Rows.Count - 1

            drwRow = dttDT.Rows(intRow)

            'グリッドから一人量を取得
            dec一人量 = ItsAppBase.SysValope.ObjToDec(drwRow("一人量"))

            dec残菜量 = 0
            If dec一人量 <> 0 Then
                ' Grams per person times attendance, converted to kg: 25 g × 400 people / 1000
                ' = 10.00 kg. Rows whose per-person value is 0 get 0 kg.
                ' Attendance comes from Pint実施人員, not the gcn実施人員 control.
                dec残菜量 = ItsAppBase.SysValope.NumRound((dec一人量 * Pint実施人員) / 1000, 2)
            End If
            drwRow.BeginEdit()
            Try
                drwRow("残菜量") = dec残菜量
            Finally
                drwRow.EndEdit()
            End Try
        Next
    End Sub
#End Region

#Region "［グリッド View！］Sub_CALC_一人量_残菜()"
    ''' <summary>
    '''   ［グリッド View！］Sub_CALC_一人量_残菜()
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CALC_一人量_残菜()

        Dim drwRow As DataRow = Nothing

        Dim dec残菜量 As Decimal = 0
        Dim dec一人量 As Decimal = 0

        ' The reverse of Sub_CALC_残菜量: per-person grams are kilograms times 1000 divided by
        ' Pint実施人員, rounded to 2 places. For example, 10 kg for 400 people gives 25.00 g.
        Dim dttDT As DataTable = CType(gmrGrid.DataSource, DataTable)
        For intRow As Integer = 0 To gmrGrid.Rows.Count - 1
            drwRow = dttDT.Rows(intRow)
            'グリッドから残菜量を取得
            dec残菜量 = ItsAppBase.SysValope.ObjToDec(drwRow("残菜量"))

            dec一人量 = 0
            ' Rows with 0 kg get an 一人量 of 0.
            If dec残菜量 <> 0 Then
                ' With no attendance the value stays 0 instead of dividing by zero.
                If Pint実施人員 <> 0 Then
                    dec一人量 = ItsAppBase.SysValope.NumRound((dec残菜量 * 1000) / Pint実施人員, 2)
                End If
                ' Results beyond CdecMax_一人量 in either direction are clamped to that limit,
                ' keeping their sign.
                If dec一人量 > CdecMax_一人量 OrElse dec一人量 < -CdecMax_一人量 Then
                    If dec一人量 < 0 Then
                        dec一人量 = -CdecMax_一人量
                    Else
                        dec一人量 = CdecMax_一人量
                    End If
                End If
            End If

            ' Every row is written, so excluded rows are recalculated as well.
            drwRow.BeginEdit()
            Try
                drwRow("一人量") = dec一人量
            Finally
                drwRow.EndEdit()
            End Try
        Next
    End Sub
#End Region

#End Region

End Class
