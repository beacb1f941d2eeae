' Handles the database side of the dish-entry form: reading a dish into the body and food grid,
' recalculating totals from the grid, saving, logically deleting, checking for a duplicate name,
' and loading and saving process data. Each read path fills the body and grid first and then calls
' Fnc_DB_Get料理再計算, which sends the whole grid table to a stored procedure and shows the result
' through Sub_SET_Body3. Fnc_CHK_G使用量 runs on a quantity cell. It keeps the last checked value in
' the cell's Style.Tag and derives the unit name from master lookups. It spreads the base column's
' value to the other columns that have a rate, and whenever the value changed it ends with a
' recalculation. Fnc_CHK_終売区分 checks a row's food and its per-unit specifications for discontinued
' flags and logs a message for each hit. Process data passes between Fnc_DB_Get工程情報 and
' Fnc_DB_Set工程情報 through the PdttFDKOUTEI field. Option Compare Text makes the string comparisons
' here case-insensitive.
Option Compare Text

Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports ItsEntity
Imports ItsCustom

Partial Public Class SKYD010_MainF0
    Inherits System.Windows.Forms.Form

#Region " ローカル変数 "
#End Region

#Region " データベース操作メソッド "
    ''' <summary>
    ''' 食品使用量にて、量変更時に写真単位チェック
    ''' </summary>
    ''' <param name="strCName">使用量の列名</param>
    ''' <param name="intRIndex">行Index</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_G使用量(ByVal strCName As String, ByVal intRIndex As Integer, ByVal blnIsMessage As Boolean) As SysConst.Returns

        ' The grid row and its bound DataTable row are both addressed by intRIndex, so the two
        ' must stay in the same order.
        Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = Me.gmrGrid1_食品一覧
        Dim gccCell As GrapeCity.Win.MultiRow.Cell = grd.Rows(intRIndex).Cells(strCName)

        'Control Break Check(旧値　<> 新値)
        Dim intTupleIndex As Integer = SysValope.ObjToInt(SysValope.StrRightB(strCName, 1))
        Dim strTupleIndex As String = intTupleIndex.ToString("0")
        Dim decNewRYOGRSUU As Decimal = SysValope.ObjToDec(gccCell.Value)
        ' Style.Tag holds the value from the last completed check, so nothing runs when the cell
        ' is left unchanged.
        Dim decOldRYOGRSUU As Decimal = SysValope.ObjToDec(gccCell.Style.Tag)

        If decNewRYOGRSUU <> decOldRYOGRSUU Then
            '表示系項目初期化
            Using dtt食品一覧 As DataTable = grd.DataSource
                Dim row As DataRow = dtt食品一覧.Rows(intRIndex)
                ' BeginEdit groups the row changes, and the Finally block ends the edit on every
                ' path, including the early returns.
                Try
                    ''***BeginEdit
                    row.BeginEdit()

                    '単位、率の初期化
                    row("TANI" & strTupleIndex) = String.Empty
                    ' Tag is reset to 0 here and only set to the new value after the Using block.
                    ' If the method returns early with an error, the next call sees a change again
                    ' and repeats the check, unless the new value is 0.
                    gccCell.Style.Tag = 0D

                    '食品使用量が0以外の場合
                    Dim StrRyosCode As String = SysValope.ObjToStr(row("RYOSCODE"))
                    Dim DecRYOKOSU As Decimal = SysValope.ObjToDec(row("RYOKOSUU" & strTupleIndex))
                    Dim int_小数点以下桁数 As Integer
                    Dim strIndex As String
                    Dim int_Index As Integer

                    ' With no piece count there is no per-unit size to look up, so the unit stays
                    ' empty. Only the base column does more work, and Exit Try still runs the
                    ' Finally block.
                    If DecRYOKOSU = 0 Then
                        If intTupleIndex = Me.Pint基準列 Then
                            '対象が食品使用量0の場合　「掛率」が設定されていたら　掛率処理して再帰コールにて処理を行う
                            For int_Index = 0 To 3
                                ' Pobj対象 entry int_Index belongs to grid column int_Index + 1. For
                                ' example, entry 0 drives RYOGRSUU1 and gcn使用量1.
                                strIndex = (int_Index + 1).ToString("0")
                                If Me.Pobj対象(int_Index).dec掛率 <> 0 Then                        ' 掛率があった場合
                                    ' The recursive call below rechecks the target column without
                                    ' messages. Because that column is not the base column, it
                                    ' never fans out again, so recursion is one level deep, and
                                    ' its return value is ignored.
                                    If (int_Index + 1) <> intTupleIndex Then                        ' 基準列　と　対象列　は違うもの
                                        ' Each other column with a nonzero rate gets the base
                                        ' value times its rate, rounded to 2 places. For example,
                                        ' 120 × 0.5 gives 60.00.
                                        int_小数点以下桁数 = 2                                      ' 量　小数点以下桁数
                                        ' 計算結果を取得する(小数点以下桁数は2桁)
                                        Dim decRyokGRSUU As Decimal = SysValope.NumRound(decNewRYOGRSUU * Me.Pobj対象(int_Index).dec掛率, int_小数点以下桁数)
                                        ' Results above 999.99 are capped. For example, 2500 × 0.5
                                        ' = 1250 is stored as 999.99.
                                        If decRyokGRSUU > 999.99D Then
                                            row("RYOGRSUU" & strIndex) = 999.99D
                                        Else
                                            row("RYOGRSUU" & strIndex) = decRyokGRSUU
                                        End If
                                        ' 再帰コール
                                        Call Fnc_CHK_G使用量("gcn使用量" & strIndex, intRIndex, False)
                                    End If
                                End If
                            Next
                        End If
                        Exit Try
                    End If

                    ' A new value of 0 with a nonzero piece count skips all lookups and leaves the
                    ' unit cleared.
                    If decNewRYOGRSUU <> 0 Then
                        '一個当量を求める（四捨五入小数点以下7桁まで）
                        Using GcsCM As New Master
                            Dim DecItkoTOR As Decimal = 0
                            If DecRYOKOSU <> 0 AndAlso decNewRYOGRSUU <> 0 Then
                                int_小数点以下桁数 = 7
                                ' The per-unit amount is the quantity divided by the piece count,
                                ' rounded to 7 places. For example, 150 over 3 pieces gives 50. It
                                ' is the key for the specification lookup below.
                                DecItkoTOR = SysValope.NumRound(decNewRYOGRSUU / DecRYOKOSU, int_小数点以下桁数)
                            Else
                                DecItkoTOR = decNewRYOGRSUU
                            End If
                            '食品規格から単位を求める
                            Using objFDKIKKFL As New FDKIKKFL
                                ' The specification is looked up by food code and per-unit amount.
                                ' RTN_OK gives the unit control value, RTN_NODATA reports a
                                ' missing specification, and any other result aborts.
                                Select Case GcsCM.GetFDKIKKFL(StrRyosCode, DecItkoTOR, objFDKIKKFL)
                                    Case Returns.RTN_OK
                                        Dim intKikCTL As Integer = SysValope.ObjToInt(objFDKIKKFL.KIKCTL)
                                        ' A control value of 0 falls back to the unit display
                                        ' setting in the food master. If the food is not found,
                                        ' the value stays 0 and processing continues.
                                        If intKikCTL = 0 Then
                                            '商品情報ファイルから食品使用量の倍率を求める
                                            Using objFDFODMST As New FDFODMST
                                                Select Case GcsCM.GetFDFODMST(StrRyosCode, objFDFODMST)
                                                    Case Returns.RTN_OK
                                                        intKikCTL = objFDFODMST.FODKSDSP            ' 単位表示の取得(標準規格設定の目安)
                                                    Case Returns.RTN_NODATA
                                                        Exit Select
                                                    Case Else
                                                        Return Returns.RTN_ERROR
                                                End Select
                                            End Using
                                        End If
                                        '報告用単位情報ファイルから報告用単位情報を求める
                                        Using objFDHOUKOK As New FDHOUKOK
                                            ' RYOTANKK is written only while it is still 0, so the
                                            ' first unit found for the row is kept and later
                                            ' columns do not overwrite it. If no unit is found,
                                            ' TANI stays empty.
                                            Select Case GcsCM.GetFDHOUKOK(7, intKikCTL, objFDHOUKOK)
                                                Case Returns.RTN_OK
                                                    If SysValope.ObjToInt(row("RYOTANKK")) = 0 Then
                                                        'EntityのKey(値)には取得された単位表示を指定する
                                                        row("RYOTANKK") = intKikCTL
                                                        '一個単位をセット
                                                    End If
                                                    row("TANI" & strTupleIndex) = objFDHOUKOK.HOUNAME
                                                    '標準規格単位IDが基準単位IDと等しいなら単位,率をコピーする
                                                Case Returns.RTN_NODATA
                                                    Exit Select
                                                Case Else
                                                    Return Returns.RTN_ERROR
                                            End Select
                                        End Using
                                        ' For the base column, the entered value is copied
                                        ' unchanged, not multiplied by the rate, to each other
                                        ' column with a nonzero rate, and each of those is
                                        ' rechecked silently.
                                        If intTupleIndex = Me.Pint基準列 Then
                                            For int_Index = 0 To 3
                                                If Me.Pobj対象(int_Index).dec掛率 <> 0 Then
                                                    If (int_Index + 1) <> intTupleIndex Then
                                                        strIndex = (int_Index + 1).ToString("0")
                                                        row("RYOGRSUU" & strIndex) = decNewRYOGRSUU
                                                        Call Fnc_CHK_G使用量("gcn使用量" & strIndex, intRIndex, False)
                                                    End If
                                                End If
                                            Next
                                            Exit Try
                                        End If
                                    Case Returns.RTN_NODATA
                                        ' Focus and the message only appear when blnIsMessage is
                                        ' True. Recursive calls pass False, so a missing
                                        ' specification in a derived column fails without notice.
                                        If blnIsMessage Then
                                            Me.gmrGrid1_食品一覧.Focus()
                                            Me.gmrGrid1_食品一覧.CurrentCell = gccCell
                                            SysMsg.MessageID = 5904
                                            SysMsg.MessageItem1 = "規格情報ファイルにデータ"
                                            SysMsg.MessageItem2 = Me.Text
                                            SysMsg.MessageDsp()
                                        End If
                                        ' Returning here still runs the Finally block, so EndEdit
                                        ' and the recalculation happen, but Style.Tag keeps the 0
                                        ' set above.
                                        Return Returns.RTN_ERROR
                                    Case Else
                                        Return Returns.RTN_ERROR
                                End Select
                            End Using
                        End Using
                    End If
                Finally
                    ''***EndEdit
                    row.EndEdit()
                    ' Every changed value ends with a full recalculation, including failed lookups
                    ' and each recursive call. The recalculation's result is not checked.
                    Me.Fnc_DB_Get料理再計算()
                End Try
            End Using
            gccCell.Style.Tag = decNewRYOGRSUU
        End If
        'Control Break Detail(新値)

        Return Returns.RTN_OK
    End Function

    ''' <summary>
    ''' 終売区分チェック処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_終売区分(ByVal intRIndex As Integer) As SysConst.Returns

        ' The fields are read through the bound DataRowView, so they are the DataTable columns
        ' behind this grid row.
        Dim drv As DataRowView = Me.gmrGrid1_食品一覧.Rows(intRIndex).DataBoundItem
        Dim strMsg As String = String.Empty
        Dim strRyosCode As String = SysValope.ObjToStr(drv("RYOSCODE"))
        Dim strName As String = String.Empty

        Using objCom As New Master
            Using objFDFODMST As New FDFODMST
                Select Case objCom.GetFDFODMST(strRyosCode, objFDFODMST)
                    Case Returns.RTN_NODATA
                        '処理なし
                    Case Returns.RTN_OK
                        ' A FODYOBIS2 of 1 flags the food itself. The message uses the short name,
                        ' or the full name when the short name is empty, and is written through
                        ' ErrorDataEntry rather than shown.
                        If objFDFODMST.FODYOBIS2 = 1 Then
                            If objFDFODMST.FODRAKNM <> String.Empty Then
                                strName = objFDFODMST.FODRAKNM
                            Else
                                strName = objFDFODMST.FODNAME
                            End If
                            strMsg = "終売区分のある食品" & _
                                        "(コード：" & strRyosCode & _
                                        " 略名：" & strName & ")" & _
                                        "が含まれています。"

                            objCom.ErrorDataEntry(0, Me.Text, Date.Now, strMsg)
                        End If
                    Case Else
                        Return Returns.RTN_ERROR
                End Select
            End Using

            ' Columns 1 to 4 are checked separately. A column is looked up only when both its
            ' count and its amount are nonzero.
            For int_Idx As Integer = 1 To 4
                Dim str_Idx As String = int_Idx.ToString("0")
                Dim dec_RYOKOSUU As Decimal = SysValope.ObjToDec(drv("RYOKOSUU" & str_Idx))
                Dim dec_RYOGRSUU As Decimal = SysValope.ObjToDec(drv("RYOGRSUU" & str_Idx))
                If dec_RYOKOSUU <> 0 And dec_RYOGRSUU <> 0 Then
                    Dim dec_ItkoTOR As Decimal = 0
                    ' Only a positive count divides the amount. A negative count uses the amount
                    ' itself: count -2 with amount 100 looks up 100, while count 4 with amount 100
                    ' looks up 25.
                    If dec_RYOKOSUU > 0 AndAlso dec_RYOGRSUU <> 0 Then
                        ' 数量あり,単位使用量ありの場合、一個当量を求める（四捨五入小数点以下7桁まで）
                        dec_ItkoTOR = SysValope.NumRound(dec_RYOGRSUU / dec_RYOKOSUU, 7)
                    Else
                        dec_ItkoTOR = dec_RYOGRSUU
                    End If

                    '食品規格から終売区分を求める
                    Using objFDKIKKFL As New FDKIKKFL
                        Select Case objCom.GetFDKIKKFL(strRyosCode, dec_ItkoTOR, objFDKIKKFL)
                            ' The first column with no specification stops the whole check. Focus
                            ' moves to that cell, a message is shown, and the remaining columns
                            ' are not checked.
                            Case Returns.RTN_NODATA
                                Me.gmrGrid1_食品一覧.Focus()
                                Me.gmrGrid1_食品一覧.CurrentCell = Me.gmrGrid1_食品一覧(intRIndex, "gcn使用量" & str_Idx)
                                SysMsg.MessageID = 5904
                                SysMsg.MessageItem1 = "規格情報ファイルにデータ"
                                SysMsg.MessageItem2 = Me.Text
                                SysMsg.MessageDsp()
                                Return Returns.RTN_ERROR
                            Case Returns.RTN_OK
                                ' A KIKKBN1 of "1" logs a message naming the per-unit amount, then
                                ' moves on to the next column.
                                If objFDKIKKFL.KIKKBN1 = "1" Then
                                    strMsg = "終売区分のある食品規格" & _
                                                "(食品コード：" & strRyosCode & _
                                                " 一個あたり容量：" & dec_ItkoTOR.ToString & _
                                                ")" & _
                                                "が含まれています。"
                                    objCom.ErrorDataEntry(0, Me.Text, Date.Now, strMsg)
                                    Continue For
                                End If
                            Case Else
                                Return Returns.RTN_ERROR
                        End Select
                    End Using
                End If
            Next
        End Using
        ' strMsg is set only when a message was logged and is never reset, so any hit on the food
        ' or its columns yields RTN_WARN. An error return comes before this and overrides earlier
        ' warnings.
        If strMsg <> String.Empty Then
            Return Returns.RTN_WARN
        Else
            Return Returns.RTN_OK
        End If
    End Function

    ''' <summary>
    ''' 画面初期表示時にデータセット取得とセット処理を実行します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Read料理情報(ByVal int参照区分 As Enm参照区分, _
                                   ByVal int料理コード As Integer) As SysConst.Returns

        ' This overload is chosen when the first argument is an Enm参照区分. It always reads in the
        ' current-code mode and does not set gcnH料理コード or gcnH参照コード itself.
        Using DA As New DataAccess, DP As New DataParam_SQLServer
            DP.Add_In("@i読込区分", Enm読込区分.カレントコード)
            DP.Add_In("@i参照区分", int参照区分)
            DP.Add_In("@iRYORCODE", int料理コード)
            Using dt As New DataTable
                Select Case DA.SP_GetData("SKYD010S000Get料理情報", DP, dt)
                    Case Returns.RTN_OK
                        Call Me.Sub_SET_Body1(dt)
                        Call Me.Sub_SET_Grid(dt)
                        ' A recalculation that returns RTN_NODATA also counts as an error here,
                        ' even though the body and grid are already filled.
                        If Fnc_DB_Get料理再計算() <> Returns.RTN_OK Then
                            Return Returns.RTN_ERROR
                        End If
                        Return Returns.RTN_OK
                    Case Returns.RTN_NODATA
                        Return Returns.RTN_NODATA
                    Case Else
                        Return Returns.RTN_ERROR
                End Select
            End Using
        End Using
    End Function

    ''' <summary>
    ''' 参照コードから画面初期表示時にデータセット取得とセット処理を実行します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Read料理情報(ByVal int読込区分 As Enm読込区分, _
                                   ByVal int料理コード As Integer) As SysConst.Returns
        ' This overload is chosen when the first argument is an Enm読込区分. The reference mode is
        ' fixed to 通常.
        Using DA As New DataAccess, DP As New DataParam_SQLServer
            DP.Add_In("@i読込区分", int読込区分)              ' i読込区分
            DP.Add_In("@i参照区分", Enm参照区分.通常)                  ' i参照区分
            DP.Add_In("@iRYORCODE", int料理コード)
            Using dt As New DataTable
                Select Case DA.SP_GetData("SKYD010S000Get料理情報", DP, dt)
                    Case Returns.RTN_OK
                        ' The dish code shown is taken from the first returned row, not from the
                        ' argument, and the reference code is cleared before the body and grid are
                        ' filled.
                        gcnH料理コード.Value = SysValope.ObjToInt(dt.Rows(0)("RYORCODE"))
                        gcnH参照コード.Value = Nothing
                        Call Me.Sub_SET_Body1(dt)
                        Call Me.Sub_SET_Grid(dt)
                        If Fnc_DB_Get料理再計算() <> Returns.RTN_OK Then
                            Return Returns.RTN_ERROR
                        End If
                        Return Returns.RTN_OK
                    Case Returns.RTN_NODATA
                        Return Returns.RTN_NODATA
                    Case Else
                        Return Returns.RTN_ERROR
                End Select
            End Using
        End Using
    End Function

    ''' <summary>
    ''' グリッド部からのデータと食品原価の計算
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Get料理再計算() As SysConst.Returns
        ' The grid's whole table is passed, with no row removed, together with the dish code. The
        ' returned table fills the body through Sub_SET_Body3.
        Dim dtt_食品一覧 As DataTable = Me.gmrGrid1_食品一覧.DataSource
        Using DA As New DataAccess, DP As New DataParam_SQLServer
            DP.Add_In("@iRYORCODE", SysValope.ObjToInt(gcnH料理コード.Value))
            DP.Add_In("@iDATA", dtt_食品一覧)
            Using dt As New DataTable
                Select Case DA.SP_GetData("SKYD010S100Get料理再計算", DP, dt)
                    Case Returns.RTN_OK
                        Me.Sub_SET_Body3(dt)
                        Return Returns.RTN_OK
                    Case Returns.RTN_NODATA
                        Return Returns.RTN_NODATA
                    Case Else
                        Return Returns.RTN_ERROR
                End Select
            End Using
        End Using
    End Function

    ''' <summary>
    ''' 給食パターンファイルの登録処理を実行します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Set料理情報(ByVal objDA As DataAccess) As SysConst.Returns

        ' The save works on a copy, so removing the last row does not touch the grid.
        Using Dt As DataTable = DirectCast(Me.gmrGrid1_食品一覧.DataSource, DataTable).Copy
            Dim Int_Index As Integer = Dt.Rows.Count - 1

            ' The last row is the grid's blank entry row. The table needs at least one row,
            ' because an empty table gives an index of -1 and RemoveAt throws.
            Dt.Rows.RemoveAt(Int_Index)                             '空き行行をColectionから削除

            Using DP As New DataParam_SQLServer
                ' Header values come from Pobjヘッダー, Pobj釜数関連 and the text boxes, with text trimmed
                ' at the end. The caller supplies the DataAccess and so chooses the connection,
                ' and any result other than RTN_OK becomes RTN_ERROR.
                DP.Add_In("@iRYORCODE", SysValope.ObjToInt(gcnH料理コード.Value))
                DP.Add_In("@iRYOKUBUN1", Pobjヘッダー.str全体加熱区分)
                DP.Add_In("@iRYOMEISYO", gctB1料理名称.Text.TrimEnd)        ' gctB1
                DP.Add_In("@iRYOOLDCOD", Pobjヘッダー.str旧コード)
                DP.Add_In("@iRYOHINDO", Pobjヘッダー.int使用頻度)
                DP.Add_In("@iRYOYOBII1", SysValope.ObjToInt(gcnB1料理分類コード.Value))     ' gcnB1
                DP.Add_In("@iRYOYOBIS1", gctB1料理カナ名.Text.TrimEnd)      ' gctB1
                DP.Add_In("@iRYOYOBIS2", Pobjヘッダー.str料理略名)
                DP.Add_In("@iRYOHIRAGANA", gctB1ひらがな料理名.Text.TrimEnd)    ' gctB1
                DP.Add_In("@iRYOTEXT1", gctB1配布用料理名.Text.TrimEnd)     ' gctB1
                DP.Add_In("@iDATA", Dt)
                DP.Add_In("@iRYOSEIBN140", Pobj釜数関連.dec出来上り量1)
                DP.Add_In("@iRYOSEIBN240", Pobj釜数関連.dec出来上り量2)
                DP.Add_In("@iRYOSEIBN340", Pobj釜数関連.dec出来上り量3)
                DP.Add_In("@iRYOSEIBN440", Pobj釜数関連.dec出来上り量4)
                DP.Add_In("@iRYOYOBII2", Pobj釜数関連.int使用釜数)
                'SKYD010S200Set料理情報
                Dim returnCD As SysConst.Returns = objDA.SP_Execute("SKYD010S200Set料理情報", DP)
                If returnCD = Returns.RTN_OK Then
                    Return Returns.RTN_OK
                Else
                    Return Returns.RTN_ERROR
                End If
            End Using
        End Using
    End Function

    ''' <summary>
    ''' 料理情報ファイル論理削除処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Delete料理情報() As SysConst.Returns

        Using DA As New DataAccess, DP As New DataParam_SQLServer
            DP.Add_In("@iRYORCODE", SysValope.ObjToInt(gcnH料理コード.Value))
            ' Unlike the other methods, the procedure's status is returned as is, so the caller
            ' also sees values such as RTN_NODATA.
            Return DA.SP_Execute("SKYD010S300Delete料理情報", DP)
        End Using
    End Function

    ''' <summary>
    ''' 料理名称から同一名称の料理情報取得処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_GetRYOMSTHDbyMEISYO() As SysConst.Returns

        ' This read uses the SelectSELECT connection. The returned table is discarded and only the
        ' status is used, so RTN_OK means rows came back for the trimmed name.
        Using DA As New DataAccess(DataAccess.DBConnection.SelectSELECT), DP As New DataParam_SQLServer
            DP.Add_In("@iRYOMEISYO", gctB1料理名称.Text.TrimEnd)
            Using dt As New DataTable

                Select Case DA.SP_GetData("SKYD010S400GetRYOMSTHDbyMEISYO", DP, dt)

                    Case Returns.RTN_OK
                        Return Returns.RTN_OK

                    Case Returns.RTN_NODATA
                        Return Returns.RTN_NODATA

                    Case Else
                        Return Returns.RTN_ERROR
                End Select

            End Using
        End Using
    End Function

    ''' <summary>
    ''' 標準規格選択時のデータセット取得とセット処理を実行します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Read標準料理情報(ByVal int料理コード As Integer) As SysConst.Returns
        ' コピー情報の読込
        Using DA As New DataAccess, DP As New DataParam_SQLServer
            ' This reads from its own procedure and does not set the code fields. It follows the
            ' same order as Fnc_DB_Read料理情報: body, grid, then recalculation.
            DP.Add_In("@iRYORCODE", int料理コード)
            Using Dt As New DataTable
                Select Case DA.SP_GetData("SKYD010S500Get標準料理情報", DP, Dt)
                    Case Returns.RTN_OK

                        Call Me.Sub_SET_Body1(Dt)
                        Call Me.Sub_SET_Grid(Dt)
                        If Fnc_DB_Get料理再計算() <> Returns.RTN_OK Then
                            Return Returns.RTN_ERROR
                        End If
                        Return Returns.RTN_OK
                    Case Returns.RTN_NODATA
                        Return Returns.RTN_NODATA
                    Case Else
                        Return Returns.RTN_ERROR
                End Select
            End Using
        End Using
    End Function
#Region " 工程情報 "
    ''' <summary>
    ''' 工程情報取得処理を実行します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Get工程情報() As SysConst.Returns

        Dim int料理コード As Integer

        ' In the 参照 and 標準参照 modes, process data is read by the referenced dish's code; otherwise
        ' it is read by the dish's own code.
        Select Case Me.Penm処理区分
            Case SKYD010_MainF0.Enm処理区分.参照, SKYD010_MainF0.Enm処理区分.標準参照   ' 参照処理/標準参照処理を行う場合
                int料理コード = SysValope.ObjToInt(gcnH参照コード.Value)
            Case Else
                int料理コード = SysValope.ObjToInt(gcnH料理コード.Value)
        End Select

        Using DA As New DataAccess, DP As New DataParam_SQLServer
            DP.Add_In("@iKOUTEIRCODE", int料理コード)
            ' Rows are loaded straight into the PdttFDKOUTEI field. Fnc_DB_Set工程情報 later saves
            ' that field under gcnH料理コード, so data read from a referenced dish is stored under the
            ' current dish.
            Select Case DA.SP_GetData("SKYD010S800Get工程情報", DP, PdttFDKOUTEI)
                Case Returns.RTN_OK
                    Return Returns.RTN_OK
                Case Returns.RTN_NODATA
                    Return Returns.RTN_NODATA
                Case Else
                    Return Returns.RTN_ERROR
            End Select
        End Using
    End Function

    ''' <summary>
    ''' 工程情報登録処理を実行します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Set工程情報(ByVal objDA As DataAccess) As SysConst.Returns

        ' A copy of the shared table is sent, so PdttFDKOUTEI itself is not changed. Any status
        ' other than RTN_OK becomes RTN_ERROR.
        Using Dt As DataTable = PdttFDKOUTEI.Copy

            Using DP As New DataParam_SQLServer
                DP.Add_In("@iRYORCODE", SysValope.ObjToInt(gcnH料理コード.Value))
                DP.Add_In("@iDATA", Dt)
                Dim returnCD As SysConst.Returns = objDA.SP_Execute("SKYD010S900Set工程情報", DP)
                If returnCD = Returns.RTN_OK Then
                    Return Returns.RTN_OK
                Else
                    Return Returns.RTN_ERROR
                End If
            End Using
        End Using
    End Function


    ''' <summary>
    ''' Body部とグリッドの使用可否の設定を行います。
    ''' </summary>
    ''' <param name="IsBoolean"></param>
    ''' <remarks></remarks>
    Private Sub Sub_SET_BodyCntEnabeld(ByVal IsBoolean As Boolean)

        ' The body panel and the food grid are always enabled or disabled together.
        cntBody1.Enabled = IsBoolean
        gmrGrid1_食品一覧.Enabled = IsBoolean

    End Sub
#End Region
#End Region

End Class
