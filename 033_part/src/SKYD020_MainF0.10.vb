' Partial form code that loads, recalculates, saves and deletes a menu (献立) through stored
' procedures, and keeps the screen's buttons and body controls in step with the current focus and
' mode. A load runs in a fixed order: fetch the menu rows, fill the body fields and the dish/food
' grid, then send that grid's DataTable back to the recalculation procedure, whose result fills
' the totals area. Save, dish registration and recalculation all send the grid's bound DataTable
' as the @iDATA parameter, so the grid's contents are what reaches the database. The clear
' routines reset the shared header object Pobjヘッダー, the grids and the nutrient arrays before
' another menu is entered or loaded.
Option Explicit On

Imports ItsAppBase
Imports ItsV8Tools
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Buttons
Imports GrapeCity.Win.Containers
Imports GrapeCity.Win.MultiRow.Serialization

Partial Public Class SKYD020_MainF0
    Inherits System.Windows.Forms.Form

    '▼▼▼2015/11/16 1直し（№4） ADD START--------------------------------------------------
    'HEADER部
    '対象フラグ
    '成分単位配列
    '▲▲▲2015/11/16 1直し（№4） ADD E N D----------------------------------------------

    '▼▼▼2015/11/16 1直し（№7） ADD START----------------------------------------------
    '栄養集計表 差
    '値を設定する処理区分
    '▲▲▲2015/11/16 1直し（№7） ADD E N D----------------------------------------------

    '▼▼▼2016/01/30 1直し ADD START-------------------------------------------------------
    'ひらがな表示フラグ
    '▲▲▲2016/01/30 1直し ADD E N D----------------------------------------------------

    '========================================================================================
    'NAME   : Fnc_DB_Read献立情報
    'DETAIL : 献立情報データ取得
    '========================================================================================

    Private Function Fnc_DB_Read献立情報(ByVal int参照区分 As Enm参照区分, ByVal int献立コード As Integer) As SysConst.Returns
        ' Loads a menu in reference mode: the read category is fixed to カレントコード and the caller's
        ' 参照区分 is passed through. Unlike the other overload, it leaves the header code fields
        ' untouched. Every status other than Success or NoDataFound becomes Err.
        Using Access As New DataAccess
            Using Param As New DataParam_SQLServer
                Param.Add_In("@i読込区分", Enm読込区分.カレントコード)

                Param.Add_In("@i参照区分", int参照区分)
                Param.Add_In("@iKONKCODE", int献立コード)

                Using dttData As New DataTable
                    ' On Success the body, the grid and then the recalculation run in that order,
                    ' because the recalculation reads the grid's DataSource filled by
                    ' Sub_SET_Grid.
                    Select Case Access.SP_GetData("SKYD020S000Get献立情報", Param, dttData)
                        Case SysConst.Returns.Success
                            '参照料理の設定
                            Sub_SET_Body(dttData)

                            'データ設定
                            Sub_SET_Grid(dttData)

                            '献立再計算データ取得
                            If Fnc_DB_Get献立再計算() <> SysConst.Returns.Success Then
                                ' Any non-success from the recalculation, NoDataFound included, is
                                ' reported to the caller as Err even though the menu rows
                                ' themselves were loaded.
                                Return SysConst.Returns.Err
                            End If
                            Return SysConst.Returns.Success
                        Case SysConst.Returns.NoDataFound
                            Return SysConst.Returns.NoDataFound
                        Case Else
                            Return SysConst.Returns.Err
                    End Select

                End Using
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Overload chosen by the first argument's type: here the caller picks the read category and
    ''' the reference category is fixed to 通常.
    ''' </summary>
    Private Function Fnc_DB_Read献立情報(ByVal int読込区分 As Enm読込区分, ByVal int献立コード As Integer) As SysConst.Returns
        Using Access As New DataAccess
            Using Param As New DataParam_SQLServer
                Param.Add_In("@i読込区分", int読込区分)

                Param.Add_In("@i参照区分", Enm参照区分.通常)
                Param.Add_In("@iKONKCODE", int献立コード)

                Using dttData As New DataTable
                    Select Case Access.SP_GetData("SKYD020S000Get献立情報", Param, dttData)
                        Case SysConst.Returns.Success
                            'データ設定
                            gcnH献立コード.Value = SysValope.ObjToInt(dttData.Rows(0)("KONKCODE"))
                            ' The reference code is cleared because this load is not based on a
                            ' referenced menu.
                            gcnH参照コード.Value = Nothing
                            '参照料理の設定
                            Sub_SET_Body(dttData)

                            'データ設定
                            Sub_SET_Grid(dttData)

                            '献立再計算データ取得
                            If Fnc_DB_Get献立再計算() <> SysConst.Returns.Success Then
                                Return SysConst.Returns.Err
                            End If
                            Return SysConst.Returns.Success
                        Case SysConst.Returns.NoDataFound
                            Return SysConst.Returns.NoDataFound
                        Case Else
                            Return SysConst.Returns.Err
                    End Select

                End Using
            End Using
        End Using
    End Function

    '========================================================================================
    'NAME   : Fnc_DB_Get献立再計算
    'DETAIL : 献立再計算データ作成
    '========================================================================================
    Private Function Fnc_DB_Get献立再計算() As SysConst.Returns
        ' The grid's bound DataTable is passed as is, so the recalculation sees the user's unsaved
        ' edits; the results are shown by Sub_SET_Body3.
        Dim dttData As DataTable = DirectCast(gmrGrid1_料理食品一覧.DataSource, DataTable)

        Using Access As New DataAccess
            Using Param As New DataParam_SQLServer
                ' ObjToInt turns the numeric control's value into an Integer, which here is the
                ' menu code the recalculation is run for.
                Param.Add_In("@iKONKCODE", SysValope.ObjToInt(gcnH献立コード.Value))

                Param.Add_In("@iDATA", dttData)

                Using dttData_R As New DataTable
                    Select Case Access.SP_GetData("SKYD020S100Get献立再計算", Param, dttData_R)
                        Case SysConst.Returns.Success
                            'データ設定
                            Sub_SET_Body3(dttData_R)

                            Return SysConst.Returns.Success
                        Case SysConst.Returns.NoDataFound
                            Return SysConst.Returns.NoDataFound
                        Case Else
                            Return SysConst.Returns.Err
                    End Select

                End Using
            End Using
        End Using
    End Function

    '========================================================================================
    'NAME   : Fnc_DB_Set献立情報
    'DETAIL : 献立情報挿入処理
    '========================================================================================
    Private Function Fnc_DB_Set献立情報() As SysConst.Returns
        ' Works on a Copy so removing the last row below does not touch the table the grid is
        ' bound to.
        Using dttData As DataTable = DirectCast(gmrGrid1_料理食品一覧.DataSource, DataTable).Copy

            '最終行の削除
            Dim intIndex As Integer = dttData.Rows.Count - 1
            ' The last row of the copy is left out of what is saved. An empty table gives index
            ' -1, and RemoveAt then throws instead of returning a status.
            dttData.Rows.RemoveAt(intIndex)

            Using Access As New DataAccess
                Using Param As New DataParam_SQLServer
                    Param.Add_In("@iKONKCODE", SysValope.ObjToInt(gcnH献立コード.Value))
                    Param.Add_In("@iKONSYOKKB", Pobjヘッダー.str食事区分)
                    ' Only the first character of the combo text is sent; for a text of "2 xxx"
                    ' the value is "2". Empty text makes Substring throw.
                    Param.Add_In("@iKONBRKBN", cmb主食区分.Text.Substring(0, 1))
                    Param.Add_In("@iKONMEISYO1", Pobjヘッダー.str献立名称1)
                    Param.Add_In("@iKONMEISYO2", Pobjヘッダー.str献立名称2)
                    ' Header values come from Pobjヘッダー, which Sub_CLR_Body resets, so a save after
                    ' a clear sends empty names, 食事区分 "2" and counter 0.
                    Param.Add_In("@iKONSHUSK", Pobjヘッダー.int主食カウンタ)
                    Param.Add_In("@iKONYOBIS1", Pobjヘッダー.str注意事項)
                    Param.Add_In("@iKONHIRAGANA1", Pobjヘッダー.strひらがな献立名1)
                    Param.Add_In("@iKONHIRAGANA2", Pobjヘッダー.strひらがな献立名2)
                    Param.Add_In("@iKONSUUJI1", SysValope.ObjToInt(gcnB1献立分類コード.Value))

                    Param.Add_In("@iDATA", dttData)

                    ' Every non-success status, NoDataFound included, is reported as Err.
                    Select Case Access.SP_Execute("SKYD020S200Set献立情報", Param)
                        Case SysConst.Returns.Success
                            Return SysConst.Returns.Success
                        Case Else
                            Return SysConst.Returns.Err
                    End Select
                End Using
            End Using
        End Using

    End Function

    '========================================================================================
    'NAME   : Fnc_DB_Delete料理情報
    'DETAIL : 料理情報の削除処理
    '========================================================================================
    Private Function Fnc_DB_Delete料理情報() As SysConst.Returns
        Using Access As New DataAccess
            Using Param As New DataParam_SQLServer
                Param.Add_In("@iKONKCODE", SysValope.ObjToInt(gcnH献立コード.Value))

                ' Returns the procedure's status unchanged, unlike the other methods that collapse
                ' failures to Err, so callers may receive any SysConst.Returns value.
                Return Access.SP_Execute("SKYD020S300Delete献立情報", Param)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Fills the caller's DataTable from the SKYNS connection with no parameters; the caller owns
    ''' and disposes that table.
    ''' </summary>
    Private Function Fnc_DB_GetFDKIJUN(ByVal dttData As DataTable) As SysConst.Returns
        Using Access As New DataAccess(DataAccess.DBConnection.SKYNS)
            Using Param As New DataParam_SQLServer
                Select Case Access.SP_GetData("SKYD020S400GetFDKIJUN", Param, dttData)
                    Case SysConst.Returns.Success
                        Return SysConst.Returns.Success

                    Case SysConst.Returns.NoDataFound
                        Return SysConst.Returns.NoDataFound

                    Case Else
                        Return SysConst.Returns.Err
                End Select
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Looks a dish up by name only to report whether it exists; the rows go into a local table
    ''' that is discarded, so only the status matters.
    ''' </summary>
    Private Function Fnc_DB_GetRYOMSTHDbyMEISYO(ByVal strRYOMEISYO As String) As SysConst.Returns
        Using Access As New DataAccess(DataAccess.DBConnection.SKYNS)
            Using Param As New DataParam_SQLServer
                Param.Add_In("@iRYOMEISYO", strRYOMEISYO)

                Using dttData As New DataTable
                    Select Case Access.SP_GetData("SKYD020S800GetRYOMSTHDbyMEISYO", Param, dttData)
                        Case SysConst.Returns.Success
                            Return SysConst.Returns.Success

                        Case SysConst.Returns.NoDataFound
                            Return SysConst.Returns.NoDataFound

                        Case Else
                            Return SysConst.Returns.Err
                    End Select
                End Using
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Registers a new dish built from the food rows that follow the dish row intRow in the grid,
    ''' copying them from the referenced dish code to the new one.
    ''' </summary>
    Private Function Fnc_DB_Set料理登録(ByVal intRow As Integer, _
                                        ByVal int参照料理コード As Integer, _
                                        ByVal intNew料理コード As Integer, _
                                        ByVal strNew料理名 As String, _
                                        ByVal strひらがな料理名 As String) As SysConst.Returns

        Dim dttData As DataTable = DirectCast(gmrGrid1_料理食品一覧.DataSource, DataTable)
        ' The copy starts just after the dish row itself. For intRow 3 and a last food index of 6,
        ' rows 4, 5 and 6 are sent.
        Dim i As Integer = intRow + 1
        Dim j As Integer = Fnc_Get_G料理内食品LastIndex(intRow)

        ' Clone copies only the schema, so the rows are added one by one below; if the last index
        ' is below intRow + 1 the loop does not run and an empty table is sent.
        Using dtt As DataTable = dttData.Clone

            '対象行のデータを取得
            For i = i To j
                Dim row As DataRow = dtt.NewRow
                ' Setting ItemArray on a new row of the clone copies the values without tying the
                ' new row to the grid's table.
                row.ItemArray = dttData.Rows(i).ItemArray
                dtt.Rows.Add(row)
            Next

            Using Access As New DataAccess()
                Using Param As New DataParam_SQLServer
                    Param.Add_In("@iRYORCODE_新規", intNew料理コード)
                    Param.Add_In("@iRYORCODE_参照", int参照料理コード)
                    Param.Add_In("@iRYOMEISYO", strNew料理名)
                    Param.Add_In("@iRYOHIRAGANA", strひらがな料理名)

                    Param.Add_In("@iDATA", dtt)

                    Select Case Access.SP_Execute("SKYD020S900Set料理登録", Param)
                        Case SysConst.Returns.Success
                            Return SysConst.Returns.Success
                        Case Else
                            Return SysConst.Returns.Err
                    End Select

                End Using
            End Using
        End Using
    End Function

    ''' <summary>
    ''' dttData is filled by SP_GetData and returned to the caller through the ByRef parameter.
    ''' </summary>
    Private Function Fnc_DB_Get献立登録表(ByRef dttData As DataTable, ByVal int配合 As Integer) As SysConst.Returns

        Using Access As New DataAccess(DataAccess.DBConnection.SKYNS)
            Using Param As New DataParam_SQLServer
                '検索項目
                Param.Add_In("@i献立CDFR", SysValope.ObjToInt(gcnH献立コード.Value))
                ' From and to are both the current menu code, so the report covers that single
                ' menu.
                Param.Add_In("@i献立CDTO", SysValope.ObjToInt(gcnH献立コード.Value))
                ' The stored procedure's range is one above the form's flag, so a flag of 0
                ' requests target category 1 for both bounds.
                Param.Add_In("@i対象区分FR", Pint対象フラグ + 1)
                Param.Add_In("@i対象区分TO", Pint対象フラグ + 1)
                Param.Add_In("@i配合有無", int配合)
                ' The abbreviation, kanji and dish-name display options are always switched off
                ' here; only the blend option comes from the caller.
                Param.Add_In("@i略称有無", 0)
                Param.Add_In("@i漢字有無", 0)
                Param.Add_In("@i料理名表示", 0)

                Select Case Access.SP_GetData("SKYD020SB00Get献立登録表", Param, dttData)
                    Case SysConst.Returns.Success
                        Return SysConst.Returns.Success
                    Case SysConst.Returns.NoDataFound
                        Return SysConst.Returns.NoDataFound
                    Case Else
                        Return SysConst.Returns.Err
                End Select

            End Using
        End Using
    End Function

    'ボディコントロール有効化
    Private Sub Sub_SET_BodyCntEnabeld(ByVal IsBoolean As Boolean)
        ' Turns the two body containers and the dish/food grid on or off together.
        cntBody1.Enabled = IsBoolean
        cntBody2.Enabled = IsBoolean
        gmrGrid1_料理食品一覧.Enabled = IsBoolean
    End Sub

    'ボタン制御
    Private Sub Sub_SET_Buttons()

        '献立コード
        If Me.ActiveControl Is gcnH献立コード Then

            ' Focus on the menu code field: only list, next/previous, name-mode toggle and exit
            ' are usable, since no menu is being edited yet.
            gcb一覧表示_S1.Enabled = True
            gcb次表示_S2.Enabled = True
            gcb前表示_S2.Enabled = True
            gcb食品作成_S3.Enabled = False
            gcb規格作成_S3.Enabled = False
            gcb料理作成_S3.Enabled = False
            gcb指示書入力_S3.Enabled = False
            gcb登録_S1.Enabled = False
            gcb削除_S4.Enabled = False
            gcb取消_S4.Enabled = False
            gcb終了_S4.Enabled = True
            gcb料理検索食品指定_S3.Enabled = False
            gcb漢字名ひらがな名_S2.Enabled = True
            gcb料理登録_S3.Enabled = False
            gcb注意点_S3.Enabled = False
            gcbグラフ表示_S3.Enabled = False
            gcb構成プレビュー_S3.Enabled = False
            gcb分析_S3.Enabled = False
            gcb画面印刷.Enabled = False
            gcb栄養価対象.Enabled = False
            'ボディコントロール有効化
            cntBody3.Enabled = False
            '合計ボタンコンテナ有効化
            cntButtons2.Enabled = False
            '参照コード
        ElseIf Me.ActiveControl Is gcnH参照コード Then

            gcb一覧表示_S1.Enabled = True
            gcb次表示_S2.Enabled = True
            gcb前表示_S2.Enabled = True
            gcb食品作成_S3.Enabled = False
            gcb規格作成_S3.Enabled = False
            gcb料理作成_S3.Enabled = False
            gcb指示書入力_S3.Enabled = False
            gcb登録_S1.Enabled = False

            gcb削除_S4.Enabled = False
            ' On the reference code field, cancel is also allowed so the user can back out of a
            ' reference.
            gcb取消_S4.Enabled = True
            gcb終了_S4.Enabled = True
            gcb料理検索食品指定_S3.Enabled = False
            gcb漢字名ひらがな名_S2.Enabled = True
            gcb料理登録_S3.Enabled = False
            gcb注意点_S3.Enabled = False
            gcbグラフ表示_S3.Enabled = False
            gcb構成プレビュー_S3.Enabled = False
            gcb分析_S3.Enabled = False
            gcb画面印刷.Enabled = False
            gcb栄養価対象.Enabled = False
            'ボディコントロール有効化
            cntBody3.Enabled = False
            '合計ボタンコンテナ有効化
            cntButtons2.Enabled = False
            '料理掛率
        ElseIf Me.ActiveControl Is gcnB料理掛率 Then

            gcb一覧表示_S1.Enabled = False
            gcb次表示_S2.Enabled = True
            gcb前表示_S2.Enabled = True
            gcb食品作成_S3.Enabled = False
            gcb規格作成_S3.Enabled = False
            gcb料理作成_S3.Enabled = False
            gcb指示書入力_S3.Enabled = False
            gcb登録_S1.Enabled = False
            ' Delete is offered only in 修正 mode, because a new menu has nothing stored to delete
            ' yet.
            If Penm処理区分 = Enm処理区分.修正 Then
                gcb削除_S4.Enabled = True
            Else
                gcb削除_S4.Enabled = False
            End If

            gcb取消_S4.Enabled = True
            gcb終了_S4.Enabled = True
            gcb料理検索食品指定_S3.Enabled = False
            gcb漢字名ひらがな名_S2.Enabled = True
            gcb料理登録_S3.Enabled = False
            gcb注意点_S3.Enabled = False
            gcbグラフ表示_S3.Enabled = False
            gcb構成プレビュー_S3.Enabled = False
            gcb分析_S3.Enabled = False
            gcb画面印刷.Enabled = False
            gcb栄養価対象.Enabled = False
            'ボディコントロール有効化
            cntBody3.Enabled = False
            '合計ボタンコンテナ有効化
            cntButtons2.Enabled = False
            '行移動の場合
        ElseIf gcb行移動_S2.BackColor = SysColor.SelectionItemBackColorR Then

            gcb一覧表示_S1.Enabled = False
            gcb次表示_S2.Enabled = False
            gcb前表示_S2.Enabled = False
            gcb食品作成_S3.Enabled = False
            gcb規格作成_S3.Enabled = False
            gcb料理作成_S3.Enabled = False
            gcb指示書入力_S3.Enabled = False
            gcb登録_S1.Enabled = False
            gcb削除_S4.Enabled = False
            ' While rows are being moved only cancel stays enabled, so the move must be cancelled
            ' before exit or any other action.
            gcb取消_S4.Enabled = True
            gcb終了_S4.Enabled = False
            gcb料理検索食品指定_S3.Enabled = False
            gcb漢字名ひらがな名_S2.Enabled = False
            gcb料理登録_S3.Enabled = False
            gcb注意点_S3.Enabled = False
            gcbグラフ表示_S3.Enabled = False
            gcb構成プレビュー_S3.Enabled = False
            gcb分析_S3.Enabled = False
            gcb画面印刷.Enabled = False
            gcb栄養価対象.Enabled = False
            'ボディコントロール有効化
            cntBody3.Enabled = False
            '合計ボタンコンテナ有効化
            cntButtons2.Enabled = False

            '料理一覧のグリッド
        Else

            ' Any other focus, such as the dish/food grid, is normal editing: create, register,
            ' preview, analysis and print actions are enabled and the totals button container is
            ' usable.
            gcb一覧表示_S1.Enabled = False
            gcb次表示_S2.Enabled = True
            gcb前表示_S2.Enabled = True
            gcb食品作成_S3.Enabled = True
            gcb規格作成_S3.Enabled = False
            gcb料理作成_S3.Enabled = True
            gcb指示書入力_S3.Enabled = True
            gcb登録_S1.Enabled = True
            If Penm処理区分 = Enm処理区分.修正 Then
                gcb削除_S4.Enabled = True
            Else
                gcb削除_S4.Enabled = False
            End If

            gcb取消_S4.Enabled = True
            gcb終了_S4.Enabled = True
            gcb料理検索食品指定_S3.Enabled = False
            gcb漢字名ひらがな名_S2.Enabled = True
            gcb料理登録_S3.Enabled = False
            gcb注意点_S3.Enabled = True
            gcbグラフ表示_S3.Enabled = True
            gcb構成プレビュー_S3.Enabled = True
            gcb分析_S3.Enabled = True
            gcb画面印刷.Enabled = True
            gcb栄養価対象.Enabled = True
            'ボディコントロール有効化
            cntBody3.Enabled = False
            '合計ボタンコンテナ有効化
            cntButtons2.Enabled = True

        End If
    End Sub

    'ヘッダークリア
    Private Sub Sub_CLR_Head(ByVal blnClearKEY As Boolean)
        ' With blnClearKEY False the entered menu code is kept but the fields are still reset for
        ' input; the reference code is always cleared and locked.
        If blnClearKEY = True Then gcnH献立コード.Value = 0
        gcnH献立コード.Enabled = True
        gcnH参照コード.Value = Nothing
        gcnH参照コード.Enabled = False
    End Sub
    'ボディコントロールクリア
    Private Sub Sub_CLR_Body()
        '---------------------------------------------------------------
        'データに関わるクリア処理
        '---------------------------------------------------------------
        With Pobjヘッダー
            ' Resets the shared header values to their defaults: names and notes empty, 食事区分 "2",
            ' staple counter 0.
            .str献立名称1 = String.Empty
            .str献立名称2 = String.Empty
            .strひらがな献立名1 = String.Empty
            .strひらがな献立名2 = String.Empty
            .str食事区分 = "2"
            .int主食カウンタ = 0
            .str注意事項 = String.Empty
        End With

        ' The caption shows the (ひらがな) suffix when the hiragana display flag is set, so it matches
        ' the name mode currently shown.
        If FLG_ひらがな表示 = True Then
            gccB1献立名_S2.Text = "献 立 名" & SysConst.Chars.CrLf & "(ひらがな)"
        Else
            gccB1献立名_S2.Text = "献 立 名"
        End If
        gctB1献立名称1.Text = String.Empty
        gctB1献立名称2.Text = String.Empty
        ' SelectedIndex 1 selects the combo's second item as the default staple category.
        cmb主食区分.SelectedIndex = 1
        gcnB1献立分類コード.Value = 0
        gcfB1献立分類名.Text = String.Empty
        Dim strIndex As String
        ' Clearing the rows of the bound DataTable empties the grid; the check skips this when the
        ' grid has no rows.
        If gmrGrid1_料理食品一覧.RowCount > 0 Then
            '表示上の件数クリア

            Using dttData As DataTable = DirectCast(gmrGrid1_料理食品一覧.DataSource, DataTable)
                'データクリア
                dttData.Rows.Clear()
            End Using

        End If

        Dim i As Integer
        ' The totals grid has four numbered price and weight columns, so names such as gcn献立価格1 to
        ' gcn献立重量4 are built from the loop index in row 0.
        For i = 1 To 4
            strIndex = i.ToString("0")
            '金額、重量
            With gmrGrid2_合計
                .Rows(0)("gcn献立価格" & strIndex).Value = 0
                .Rows(0)("gcn献立重量" & strIndex).Value = 0
            End With
        Next

        '料理掛率
        gcnB料理掛率.Value = Nothing
        ' The dish rate field is emptied and locked until a menu is being edited again.
        gcnB料理掛率.Enabled = False
        '=======
        'グリッド２
        '=======
        ReDim Pobj成分(3)
        ' ReDim without Preserve discards the old values, leaving four fresh elements (indices 0
        ' to 3) before Sub_SET_成分 redraws the nutrient grid from them.
        ReDim Pobj目標(3)
        ReDim Pobj差(3)
        Call Sub_SET_成分()
    End Sub

End Class
