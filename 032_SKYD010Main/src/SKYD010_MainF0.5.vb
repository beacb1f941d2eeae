' Handles the action buttons and input checks of the 料理 maintenance form. Sub_ACT_登録 checks the
' header through Fnc_CHK_Body1 and the food grid through Fnc_CHK_Grid, confirms that the stored
' RYOMSTHD record still matches the current Penm処理区分, and then writes inside one DataAccess
' transaction. The grid checks keep the last value they checked for a cell in that cell's
' Style.Tag, so an unchanged value causes no master lookup, and every real change ends with
' Fnc_DB_Get料理再計算. The other actions open sub-forms, either sharing form state with them or
' copying values back only when the dialog returns OK, and most of them end by clearing the head
' and body and returning focus to PobjTopControl. Option Compare Text makes every string
' comparison here case-insensitive, including the Tag comparisons.
Option Compare Text

Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysMsg
Imports ItsControls.ControlSettings
Imports ItsCustom
Imports ItsEntity
Imports ItsSearch

Partial Public Class SKYD010_MainF0
    Inherits Form

#Region " 定数定義 "

#End Region

#Region " フィールド定義 "

#End Region

#Region " インスタンス(コントロール)  "

#End Region

#Region " イベント定義"

    ''' <summary>
    ''' Validates, confirms that the record state fits the current mode, then saves; every path that
    ''' gets past validation ends with the head and body cleared for the next code.
    ''' </summary>
    Private Sub Sub_ACT_登録() '登録

        ' The interrupt flag is used up here: it is cleared and this one press is ignored, so the
        ' next press of 登録 registers normally.
        If FLG_登録中断 Then
            FLG_登録中断 = False
            gmrGrid1_食品一覧.Focus()   '20191127
            Exit Sub
        End If

        ' Body validation shows its own messages, so a failed check just returns and leaves the
        ' user's entries in place.
        If Fnc_CHK_Body() <> Returns.RtnOK Then Exit Sub

#Region " 登録・修正時判断処理 "

        Dim flgNew As Boolean = False

        Using clsRYOMSTHD As New RYOMSTHD
            Using clsMaster As New Master
                ' Decides whether the stored record disagrees with the mode. RtnOK while not in 修正
                ' means the code already exists during an add. RtnNG_NoData while in 修正 means the
                ' record disappeared during an edit. Any other result is treated as a conflict
                ' too. For example, 新規 mode with RtnNG_NoData leaves flgNew False, and saving goes
                ' ahead.
                Select Case clsMaster.GetRYOMSTHD(SysValope.ObjToInt(gcnH料理コード.Value), True, clsRYOMSTHD)
                    Case Returns.RtnOK
                        If (Penm処理区分 <> Enm処理区分.修正) Then flgNew = True : Exit Select
                    Case Returns.RtnNG_NoData
                        If (Penm処理区分 = Enm処理区分.修正) Then flgNew = True : Exit Select
                    Case Else
                        flgNew = True
                End Select
            End Using
        End Using

        ' On a conflict, the unsaved input is thrown away and the form drops back to 新規 mode
        ' instead of overwriting or inserting.
        If flgNew Then
            '-----------------------------------------------------------------------
            '１９０１	レコード%1中に他漕の修正が行われました。　%2の%3の処理を中止した後行ってください。	   エラー	常に表示	OK
            '%1：「処理中のレコード」	%2：「処理中のレコードの画面名称」	%3：「処理中レコード番号」
            '-----------------------------------------------------------------------
            SysMsg.MessageID = ID.ID1901
            SysMsg.MessageItem1 = "更新"
            SysMsg.MessageItem2 = Me.Text
            SysMsg.MessageDsp()

            Penm処理区分 = Enm処理区分.新規
            Sub_CLR_Head(False)
            Sub_CLR_Body()
            cntHead.Enabled = True
            PobjTopControl.Focus()                      '【ver1.5 ItsV8セオリー】
            Sub_SET_BodyCntEnabeld(False)
            Exit Sub
        End If

#End Region

        ' Both writes share one transaction. The commit is reached only when the dish write
        ' succeeds and, if it ran, the process write succeeds as well. The Finally makes the
        ' rollback call run even when a write throws.
        Dim rtn As Returns
        Using clsDataAccess As New DataAccess
            Try
                clsDataAccess.BeginTran()
                rtn = Fnc_DB_Set料理情報(clsDataAccess)
                ' Process rows are written only when PdttFDKOUTEI holds rows, and that table is
                ' filled by Sub_ACT_工程入力. A save made without ever opening that dialog skips this
                ' write.
                If (rtn = Returns.RtnOK) AndAlso (PdttFDKOUTEI.Rows.Count > 0) Then rtn = Fnc_DB_Set工程情報(clsDataAccess)
                If (rtn = Returns.RtnOK) Then clsDataAccess.CommitTran()
            Finally
                clsDataAccess.RollbackTran()
            End Try
        End Using
        ' The failure message depends on the mode: ID2009 when editing, ID2008 otherwise.
        If (rtn <> Returns.RtnOK) Then
            If (Penm処理区分 = Enm処理区分.修正) Then
                SysMsg.MessageID = ID.ID2009
            Else
                SysMsg.MessageID = ID.ID2008
            End If
            SysMsg.MessageDsp()
            Exit Sub
        End If

        ' The same reset as after a conflict: the head becomes editable again and the body
        ' controls are disabled until a new code is entered.
        Sub_CLR_Head(False)
        Sub_CLR_Body()
        cntHead.Enabled = True
        PobjTopControl.Focus()                      '【ver1.5 ItsV8セオリー】
        Sub_SET_BodyCntEnabeld(False)
        '【メニュー導入】2020/01/06-----------------------------------------------▼
        SelectText(Me)
        '【メニュー導入】2020/01/06-----------------------------------------------▲

    End Sub

    ''' <summary>
    ''' Asks for confirmation with ID2907, then deletes and clears the form. If the delete fails,
    ''' the method returns without clearing and leaves any message to the delete routine. Cancelling
    ''' puts focus back on the name.
    ''' </summary>
    Private Sub Sub_ACT_削除() '削除

        ' The Finally runs SelectText on every path, including the early Exit Sub after a failed
        ' delete.
        Try

            SysMsg.MessageID = ID.ID2907
            SysMsg.MessageItem1 = String.Empty
            SysMsg.MessageItem2 = Me.Text
            Select Case (SysMsg.MessageDsp())
                Case DialogResult.OK
                    If (Fnc_DB_Delete料理情報() <> Returns.RtnOK) Then Exit Sub
                    Sub_CLR_Head(False)
                    Sub_CLR_Body()
                    cntHead.Enabled = True
                    PobjTopControl.Focus()                      '【ver1.5 ItsV8セオリー】
                    Sub_SET_BodyCntEnabeld(False)
                Case Else
                    gctB1料理名称.Focus()
            End Select
        Finally
            '【メニュー導入】2020/01/06-------------------------------------------------
            SelectText(Me)
        End Try
    End Sub

    ''' <summary>
    ''' While row-move mode is active, which the button shows through its selection colour, 取消 only
    ''' leaves that mode. Otherwise it confirms and clears all input.
    ''' </summary>
    Private Sub Sub_ACT_取消() '取消
        '20200204▽----------------------------------------------------------
        If gcb行移動_S2.BackColor = SysColor.SelectionItemBackColorR Then
            ' This branch returns before the SelectText call at the end of the method.
            Sub_ACT_行移動モード切替(False)
            Exit Sub
        '20200204▲----------------------------------------------------------
        Else
            '-----------------------------------------------------------------------
            '６９１７	取消確認	   質問	常に表示	OK or Cancel	キャンセルボタン
            'をクリックすると、入力内容をクリアし、先頭の項目にフォーカスが移動する。
            '-----------------------------------------------------------------------
            Select Case AskMsg.MessageDsp(ItsCustom.AskMsg.種別.取消, Me.Text)
                Case DialogResult.OK
                    Sub_CLR_Head(False)
                    Sub_CLR_Body()
                    cntHead.Enabled = True
                    PobjTopControl.Focus()                      '【ver1.5 ItsV8セオリー】
                    Sub_SET_BodyCntEnabeld(False)
                Case Else
                    ' After a declined cancel, focus goes to the first of 参照コード or 料理名称 that is
                    ' enabled; if neither is, focus does not move.
                    If gcnH参照コード.Enabled Then
                        gcnH参照コード.Focus()
                    ElseIf gctB1料理名称.Enabled Then
                        gctB1料理名称.Focus()
                    End If
            End Select
        End If
        SelectText(Me)
    End Sub

    Private Sub Sub_ACT_終了() '終了 
        ' The flag is set before Close, so any handler that reads it while the form is closing
        ' already sees True.
        FLG_Gridチェック済 = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the process dialog for the current dish. The process table is loaded only while it is
    ''' still empty, so edits kept in PdttFDKOUTEI survive the next time the dialog opens.
    ''' </summary>
    Private Sub Sub_ACT_工程入力() '工程入力
        Using frmInput As New SKYD010_MainF2

            ' A dish that really has no process rows leaves the table empty, so the load runs
            ' again each time the dialog opens.
            If (PdttFDKOUTEI.Rows.Count = 0) Then
                If (Fnc_DB_Get工程情報() <> Returns.RtnOK) Then
                    SysMsg.MessageID = ID.ID2013
                    SysMsg.MessageItem1 = "工程情報の取得"
                    SysMsg.MessageItem2 = Me.Text
                    SysMsg.MessageDsp()
                    Exit Sub
                End If
            End If

            frmInput.料理コード = SysValope.ObjToInt(gcnH料理コード.Value)
            frmInput.料理名称 = gctB1料理名称.Text

            ' The dialog receives the same table that Sub_ACT_登録 later passes to Fnc_DB_Set工程情報.
            frmInput.工程データ = PdttFDKOUTEI

            frmInput.ShowDialog()
        End Using

        gctB1料理名称.Focus()
        SelectText(Me)
    End Sub

    ''' <summary>
    ''' Opens the instruction dialog with the grid's bound DataTable. A row count of 1 means only
    ''' the trailing blank entry row exists, so there are no food lines to work on.
    ''' </summary>
    Private Sub Sub_ACT_指示書入力() '指示書入力

        If (gmrGrid1_食品一覧.RowCount = 1) Then
            SysMsg.MessageID = ID.ID3005
            SysMsg.MessageItem1 = "明細がありません。"
            SysMsg.MessageItem2 = Me.Text
            SysMsg.MessageDsp()
            Exit Sub
        End If

        ' Commits any cell still being edited into the data source, so the dialog sees the value
        ' the user typed last.
        gmrGrid1_食品一覧.CommitEdit()

        Using frmInput As New SKYD010_MainF3

            Dim dttGrid_食品一覧 As DataTable = gmrGrid1_食品一覧.DataSource

            frmInput.料理コード = SysValope.ObjToInt(gcnH料理コード.Value)
            frmInput.料理名称 = gctB1料理名称.Text

            frmInput.食品一覧データ = dttGrid_食品一覧

            frmInput.ShowDialog()
        End Using

        gctB1料理名称.Focus()
        SelectText(Me)
    End Sub

    ''' <summary>
    ''' Passes the four target names and the four dish weights from the first row of the totals grid
    ''' to the yield dialog, along with the current pot count and yields. The yield values are
    ''' written back to Pobj釜数関連 only when the dialog returns OK, so Cancel leaves them unchanged.
    ''' </summary>
    Private Sub Sub_ACT_出来上り量釜数() '出来上り量釜数
        Using frmCallForm As New SKYD010_MainF4
            frmCallForm.料理コード = SysValope.ObjToInt(gcnH料理コード.Value)
            frmCallForm.料理名称 = gctB1料理名称.Text

            ' The info types are used without New and filled field by field, so they are
            ' structures assigned by value.
            Dim udtWork1 As SKYD010_MainF4.釜数表示Info
            udtWork1.str対象名1 = Pobj対象(0).str名称
            udtWork1.str対象名2 = Pobj対象(1).str名称
            udtWork1.str対象名3 = Pobj対象(2).str名称
            udtWork1.str対象名4 = Pobj対象(3).str名称
            ' The net-use values come from total-grid columns gcn料理重量1 to gcn料理重量4, one for each
            ' Pobj対象 entry 0 to 3.
            udtWork1.dec正味使用量1 = SysValope.ObjToDec(gmrGrid2_合計.Rows(0).Cells("gcn料理重量1").Value)
            udtWork1.dec正味使用量2 = SysValope.ObjToDec(gmrGrid2_合計.Rows(0).Cells("gcn料理重量2").Value)
            udtWork1.dec正味使用量3 = SysValope.ObjToDec(gmrGrid2_合計.Rows(0).Cells("gcn料理重量3").Value)
            udtWork1.dec正味使用量4 = SysValope.ObjToDec(gmrGrid2_合計.Rows(0).Cells("gcn料理重量4").Value)
            frmCallForm.釜数表示情報 = udtWork1

            Dim udtWork2 As SKYD010_MainF4.釜数入力Info
            udtWork2.int使用釜数 = Pobj釜数関連.int使用釜数
            udtWork2.dec出来上り量1 = Pobj釜数関連.dec出来上り量1
            udtWork2.dec出来上り量2 = Pobj釜数関連.dec出来上り量2
            udtWork2.dec出来上り量3 = Pobj釜数関連.dec出来上り量3
            udtWork2.dec出来上り量4 = Pobj釜数関連.dec出来上り量4
            frmCallForm.釜数入力情報 = udtWork2

            ' The fields are read from the dialog property after it closes, so only the values the
            ' dialog holds at OK are kept.
            If (frmCallForm.ShowDialog() = DialogResult.OK) Then
                Pobj釜数関連.int使用釜数 = frmCallForm.釜数入力情報.int使用釜数
                Pobj釜数関連.dec出来上り量1 = frmCallForm.釜数入力情報.dec出来上り量1
                Pobj釜数関連.dec出来上り量2 = frmCallForm.釜数入力情報.dec出来上り量2
                Pobj釜数関連.dec出来上り量3 = frmCallForm.釜数入力情報.dec出来上り量3
                Pobj釜数関連.dec出来上り量4 = frmCallForm.釜数入力情報.dec出来上り量4
            End If
        End Using

        gctB1料理名称.Focus()
        SelectText(Me)
    End Sub

    ''' <summary>
    ''' Identifies which nutrient button raised the event, searches for foods ordered by that
    ''' nutrient starting from the current row's food code, and on a choice replaces the code and
    ''' rechecks the row.
    ''' </summary>
    Private Sub Sub_ACT_栄養素順食品リスト(ByVal sender As Object) '栄養素順食品リスト

        '-----------------------------------------------------------------------
        'コードⅠ	コードⅡ	栄養素順食品リスト
        '●	一般	エネルギー	エネルギー
        '● 	一般	蛋白質(NFE除く）	蛋白質
        '● 	一般	蛋白質 	たんぱく質
        '●	一般	脂質	脂質
        '●	一般	カルシウム	カルシウム
        '●	一般	マグネシウム	マグネシウム
        '●	一般	鉄	鉄
        '●	一般	亜鉛	亜鉛
        '●	一般	ビタミンA	レチノール当量
        '●	一般	ビタミンB1	ビタミンB1
        '●	一般	ビタミンB2	ビタミンB2
        '●	一般	ビタミンC	ビタミンC
        '●	一般	食塩相当量	塩分
        '●	一般	食物繊維	食物繊維総量
        '●	一般	食物繊維	食物繊維水溶性
        '-----------------------------------------------------------------------
        Dim int栄養素コード As Integer
        ' Maps the button to a nutrient code by reference. For example, gcbB3鉄 gives 12. A sender
        ' that matches no case leaves the code at 0.
        Select Case True
            Case sender Is gcbB3エネルギー : int栄養素コード = 1
            Case sender Is gcbB3蛋白1 : int栄養素コード = 4
            Case sender Is gcbB3蛋白2 : int栄養素コード = 3
            Case sender Is gcbB3脂質 : int栄養素コード = 5
            Case sender Is gcbB3カルシウム : int栄養素コード = 10
            Case sender Is gcbB3マグネシウム : int栄養素コード = 25
            Case sender Is gcbB3鉄 : int栄養素コード = 12
            Case sender Is gcbB3亜鉛 : int栄養素コード = 26
            Case sender Is gcbB3レチノール当量 : int栄養素コード = 16
            Case sender Is gcbB3ビタミンB1 : int栄養素コード = 17
            Case sender Is gcbB3ビタミンB2 : int栄養素コード = 18
            Case sender Is gcbB3ビタミンC : int栄養素コード = 19
            Case sender Is gcbB3塩分 : int栄養素コード = 20
            Case sender Is gcbB3繊維1 : int栄養素コード = 21
            Case sender Is gcbB3繊維2 : int栄養素コード = 22
        End Select
        Dim str栄養素名称 As String
        ' The two fibre buttons get "食物" in front of their caption when the search title is built;
        ' every other button uses its caption as it is.
        If (sender Is gcbB3繊維1) Or (sender Is gcbB3繊維2) Then
            str栄養素名称 = "食物" & DirectCast(sender, Control).Text
        Else
            str栄養素名称 = DirectCast(sender, Control).Text
        End If

        ' Focus goes to the grid before its current cell position is read, and the selected code
        ' is written back into that cell.
        gmrGrid1_食品一覧.Focus()

        Dim rtn As Returns_Search = Returns_Search.RtnEOF

        Dim intRIndex As Integer = gmrGrid1_食品一覧.CurrentCellPosition.RowIndex
        Dim str食品コード As String = SysValope.ObjToStr(gmrGrid1_食品一覧.Item(intRIndex, "gct食品コード").Value)
        Dim strRET_食品コード As String = String.Empty

        Using clsSearch As New Search
            ' Returns the chosen code in strRET_食品コード. Any result other than RtnOK leaves the grid
            ' untouched.
            rtn = clsSearch.search栄養素順食品リスト(str食品コード, int栄養素コード, str栄養素名称, Pint栄養価表示方法, strRET_食品コード)
        End Using

        If (rtn = Returns_Search.RtnOK) Then
            gmrGrid1_食品一覧.CurrentCell.Value = strRET_食品コード
            ' The forced recheck does the master lookup and the recalculation. Only after it
            ' succeeds does the cursor move to the 個数 cell of the base column Pint基準列, with
            ' FLG_New食品 marking the row as new.
            If (Fnc_CHK_G食品コード(intRIndex, True) = Returns.RtnOK) Then
                gmrGrid1_食品一覧.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRIndex, "gcn個数" & Pint基準列.ToString("0"))
                FLG_New食品 = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' Runs the header check and then the grid check, stopping at the first one that fails. Each
    ''' check has already shown its own message.
    ''' </summary>
    Private Function Fnc_CHK_Body() As ItsAppBase.SysConst.Returns 'ボディーエリアのチェック処理

        If (Fnc_CHK_Body1() <> Returns.RtnOK) Then Return Returns.RtnNG
        If (Fnc_CHK_Grid() <> Returns.RtnOK) Then Return Returns.RtnNG

        Fnc_CHK_Body = Returns.RtnOK

    End Function

#End Region

#Region " メソッド " 

    ''' <summary>
    ''' The 料理分類 code must be registered. For a dish code not yet in RYOMSTHD, a non-blank name is
    ''' also checked against existing dishes. A blank name skips the name check, and an existing
    ''' record is never checked for a duplicate name.
    ''' </summary>
    Private Function Fnc_CHK_Body1() As ItsAppBase.SysConst.Returns '必須項目に未入力はないか

        If (Fnc_CHK_B1料理分類コード(True) <> Returns.RtnOK) Then Return Returns.RtnNG

        If (gctB1料理名称.Text.TrimEnd <> String.Empty) Then
            Using clsMaster As New Master
                Using clsRYOMSTHD As New RYOMSTHD
                    ' NoData here means the dish is new, so only new dishes are checked for name
                    ' reuse.
                    If (clsMaster.GetRYOMSTHD(SysValope.ObjToInt(gcnH料理コード.Value), True, clsRYOMSTHD) = Returns.RtnNG_NoData) Then
                        ' A duplicate name is a warning, not an error: OK in ID4011 lets
                        ' registration continue. A lookup error blocks it.
                        Select Case Fnc_DB_GetRYOMSTHDbyMEISYO()
                            Case Returns.RtnNG_NoData
                            Case Returns.RtnOK
                                gctB1料理名称.Focus()
                                SysMsg.MessageID = ID.ID4011
                                SysMsg.MessageItem1 = "指定された料理名は既に使用されています。" & Chars.CrLf & "この料理名で登録しても"
                                SysMsg.MessageItem2 = Me.Text
                                If (SysMsg.MessageDsp() <> DialogResult.OK) Then Return Returns.RtnNG
                            Case Else
                                Return Returns.RtnNG
                        End Select
                    End If
                End Using
            End Using
        End If

        Return Returns.RtnOK

    End Function

    ''' <summary>
    ''' Looks up the category code and shows its name. Zero is accepted with an empty name. Any
    ''' lookup result other than RtnOK counts as unregistered.
    ''' </summary>
    Private Function Fnc_CHK_B1料理分類コード(ByVal blnIsMessage As Boolean) As ItsAppBase.SysConst.Returns 'B1料理分類コード

        Dim intB1 As Integer = SysValope.ObjToInt(gcnB1料理分類コード.Value)
        ' The name label is cleared first, so a failed or zero code never leaves the previous
        ' category name showing.
        gcfB1料理分類名.Text = String.Empty
        If (intB1 <> 0) Then
            Using clsMaster As New Master
                Using clsFDHOUKOK As New FDHOUKOK
                    If (clsMaster.GetFDHOUKOK(14, intB1, clsFDHOUKOK) = Returns.RtnOK) Then
                        gcfB1料理分類名.Text = clsFDHOUKOK.HOUNAME

                    Else
                        If (blnIsMessage = True) Then
                            gcnB1料理分類コード.Focus()
                            SysMsg.MessageID = ID.ID5901
                            SysMsg.MessageItem1 = "未登録の料理分類コードです。"
                            SysMsg.MessageItem2 = Me.Text
                            SysMsg.MessageDsp()
                        End If
                        Return Returns.RtnNG
                    End If

                End Using
            End Using
        End If

        Return Returns.RtnOK

    End Function

    ''' <summary>
    ''' Checks every food row except the trailing blank entry row, then warns about 終売 foods. The
    ''' first failing row stops the check, while the 終売 warning is shown once and does not block
    ''' registration.
    ''' </summary>
    Private Function Fnc_CHK_Grid() As ItsAppBase.SysConst.Returns

        ' Commits the cell being edited, so the checks below read the value the user typed last.
        gmrGrid1_食品一覧.CommitEdit()

        ' The upper bound RowCount - 2 leaves out the blank entry row. With only that row, the
        ' bound is -1 and the loop does not run.
        For intRIndex As Integer = 0 To gmrGrid1_食品一覧.RowCount - 2
            ' A code whose search was cancelled still shows the unregistered name and is looked up again.
            If (SysValope.ObjToStr(gmrGrid1_食品一覧.Rows(intRIndex).Cells("gct食品名").Value) = Cstr未登録食品名) Then gmrGrid1_食品一覧.Rows(intRIndex).Cells("gct食品コード").Style.Tag = CstrTagErr_文字列
            ' A cancelled food search returns RtnCancel, which also stops registration here.
            If (Fnc_CHK_G食品コード(intRIndex, True) <> Returns.RtnOK) Then Return Returns.RtnNG
            ' Each row has four 個数/使用量 column pairs, numbered 1 to 4 in their names.
            For intCountCode As Integer = 1 To 4
                Dim strCNo As String = intCountCode.ToString("0")
                If (Fnc_CHK_G個数("gcn個数" & strCNo, intRIndex, True) <> Returns.RtnOK) Then Return Returns.RtnNG
                If (Fnc_CHK_G使用量("gcn使用量" & strCNo, intRIndex, True) <> Returns.RtnOK) Then Return Returns.RtnNG
            Next
        Next

        '食品全て食品マスタに登録されているかのチェック

        '-----------------------------------------------------------------------
        '５４５５	終売区分のある食品が含まれています。	   警告	許可されたユー   OK	漕： 補正表示
        'ザ固有機能	システム管理処理メニューのメッセージ表示画面確認後、
        'エラーを修正解決してください。
        '-----------------------------------------------------------------------

        Dim blnWork_CouldRegister As Boolean = False
        ' A second pass, so the 終売 check only runs once every row has passed the code and quantity
        ' checks.
        For intRIndex As Integer = 0 To gmrGrid1_食品一覧.RowCount - 2
            Select Case Fnc_CHK_終売区分(intRIndex)
                Case Returns.RtnOK 'エラー無し
                ' RtnNG_EndOfSale only sets the warning flag; any other non-OK result stops the
                ' check.
                Case Returns.RtnNG_EndOfSale '警告対象食品有り
                    blnWork_CouldRegister = True
                Case Else
                    Return Returns.RtnNG
            End Select
        Next

        If (blnWork_CouldRegister) Then
            SysMsg.MessageID = ID.ID5901
            SysMsg.MessageItem1 = "終売区分のある食品が含まれています。" & Chars.CrLf & _
                                  "システム管理処理メニューのメッセージ表示画面確認後、" & Chars.CrLf & _
                                  "エラーを修正解決してください。"
            SysMsg.MessageItem2 = Me.Text
            SysMsg.MessageDsp()
        End If

        Fnc_CHK_Grid = Returns.RtnOK

    End Function

    Private Function Fnc_CHK_G食品コード(ByVal intRIndex As Integer, ByVal blnIsMessage As Boolean) As ItsAppBase.SysConst.Returns 'G食品コード

        ' Rechecks a row's food code only when it differs from the code stored in the cell's Tag
        ' after the last successful check; otherwise it returns RtnOK without touching the
        ' database.
        Dim gmr As GrapeCity.Win.MultiRow.GcMultiRow = gmrGrid1_食品一覧

        Dim gmc As GrapeCity.Win.MultiRow.Cell = gmr.Rows(intRIndex).Cells("gct食品コード")
        Dim str食品コード As String = SysValope.ObjToStr(gmc.Value)
        Dim strTag食品コード As String = SysValope.ObjToStr(gmc.Style.Tag)

        'ver2.0 2018.05.10 検索結果が何だったのかをTagに入れておき、同じ結果なら、データベースアクセスを行わない様に --- ADD START
        If (str食品コード <> strTag食品コード) Then

            ' A Return inside the Try still runs the Finally, so EndEdit and the recalculation
            ' happen on every exit, including the early NG returns.
            Using dttGrid_食品一覧 As DataTable = gmr.DataSource

                With dttGrid_食品一覧.Rows(intRIndex)
                    Try
                        .BeginEdit()
                        ' The row's name and unit price are reset and the row is marked new before
                        ' the lookup, so a failed check leaves no values from the previous food.
                        .Item("FODNAME") = String.Empty
                        .Item("RYOTANKK") = 0 'VER2.0 2018.06.23 
                        .Item("FLG_NEW") = 1
                        FLG_New食品 = True
                        ' The Tag is set to the error marker first, so an early return leaves it
                        ' different from the code and the next check looks the code up again.
                        gmc.Style.Tag = CstrTagErr_文字列 '【Ver2.0 TAG値削除(初期値が0)】
                        If (str食品コード = String.Empty) Then
                            If (blnIsMessage = True) Then
                                gmr.Focus()
                                gmr.CurrentCell = gmc
                                SysMsg.MessageID = ID.ID5901
                                SysMsg.MessageItem1 = "食品コードが未入力です。"
                                SysMsg.MessageItem2 = Me.Text
                                SysMsg.MessageDsp()
                            End If
                            Return Returns.RtnNG
                        End If

                        ' When the user fills the trailing blank row, a new blank row is appended
                        ' right away, even before the code is known to be valid.
                        If (intRIndex = gmr.RowCount - 1) Then Call Sub_Insert_NewRow(gmr.RowCount)

                        Using clsMaster As New Master
                            Using clsFDFODMST As New FDFODMST
                                ' Found: the master name is used. Not found: the food search opens
                                ' with the typed code. Any other result fails.
                                Select Case clsMaster.GetFDFODMST(str食品コード, clsFDFODMST)
                                    Case Returns.RtnOK
                                        .Item("FODNAME") = clsFDFODMST.FODNAME
                                    Case Returns.RtnNG_NoData
                                        ' The unregistered name stays in place if the search is
                                        ' cancelled; Fnc_CHK_Grid recognises rows by this name.
                                        .Item("FODNAME") = Cstr未登録食品名
                                        ' Grid editing is ended before the modal search opens and
                                        ' started again in the Finally, whatever the search
                                        ' returns.
                                        GrapeCity.Win.MultiRow.EditingActions.EndEdit.Execute(gmrGrid1_食品一覧)
                                        Try
                                            Dim rtn As Returns_Search = Returns_Search.RtnEOF
                                            Using clsSearch As New Search
                                                rtn = clsSearch.search食品一覧(str食品コード, clsFDFODMST)
                                            End Using
                                            If (rtn = Returns_Search.RtnOK) Then
                                                ' The chosen food replaces the typed code, so the
                                                ' Tag stored at the end holds the replaced code.
                                                str食品コード = clsFDFODMST.FODKEY
                                                .Item("RYOSCODE") = clsFDFODMST.FODKEY
                                                .Item("FODNAME") = clsFDFODMST.FODNAME
                                            Else
                                                ' Storing the rejected code in Tag means the same
                                                ' unknown code is not looked up again until the user
                                                ' changes it or registers (Fnc_CHK_Grid).
                                                gmc.Style.Tag = str食品コード
                                                Return Returns.RtnCancel
                                            End If
                                        Finally
                                            GrapeCity.Win.MultiRow.EditingActions.BeginEdit.Execute(gmrGrid1_食品一覧)
                                        End Try
                                    Case Else
                                        Return Returns.RtnNG
                                End Select
                            End Using
                        End Using

                    Finally
                        ' Ends the row edit and recalculates the dish totals after every code
                        ' change, whether the check succeeded or not.
                        .EndEdit()
                        Call Fnc_DB_Get料理再計算()
                    End Try
                End With
            End Using
            ' Records the code that was checked successfully, so an unchanged value skips the
            ' lookup next time.
            gmc.Style.Tag = str食品コード '【Ver2.0 TAG値削除(初期値が0)】
        End If

        'ver2.0  2018.05.10 --- ADD END

        gmr = Nothing

        Return Returns.RtnOK

    End Function

    ''' <summary>
    ''' Rechecks a count cell when its value differs from the count stored in its Tag. A non-zero
    ''' count must have a fraction found in the count master and a food spec for the row's RYOSCODE.
    ''' A change in the base column is copied to the other active columns.
    ''' </summary>
    Private Function Fnc_CHK_G個数(ByVal strCName As String, ByVal intRIndex As Integer, ByVal blnIsMessage As Boolean) As ItsAppBase.SysConst.Returns 'G個数

        Dim gmr As GrapeCity.Win.MultiRow.GcMultiRow = gmrGrid1_食品一覧

        Dim gmc As GrapeCity.Win.MultiRow.Cell = gmr.Rows(intRIndex).Cells(strCName)
        ' The column number is the last character of the cell name: "gcn個数3" gives 3.
        Dim intCNo As Integer = SysValope.ObjToInt(SysValope.StrRightB(strCName, 1))
        Dim strCNo As String = intCNo.ToString("0")

        Dim num個数 As Decimal = SysValope.ObjToDec(gmc.Value)
        Dim numTag個数 As Decimal = SysValope.ObjToDec(gmc.Style.Tag)

        If (num個数 <> numTag個数) Then

            Using dttGrid_食品一覧 As DataTable = gmr.DataSource

                With dttGrid_食品一覧.Rows(intRIndex)

                    Try
                        .BeginEdit()

                        ' The unit and the Tag are reset first, so an NG return leaves the Tag at
                        ' 0 and the next check repeats the lookups.
                        .Item("TANI" & strCNo) = String.Empty
                        gmc.Style.Tag = 0D

                        ' A zero count skips both master lookups but is still copied when it is in
                        ' the base column.
                        If (num個数 <> 0) Then

                            Dim str使用量cName As String = "gcn使用量" & strCNo

                            ' Resetting the paired 使用量 Tag makes the 使用量 check further down
                            ' recompute instead of seeing an unchanged value.
                            gmr.Rows(intRIndex).Cells(str使用量cName).Style.Tag = 0D

                            Using clsMaster As New Master
                                ' Only the fraction is checked against the count master. For
                                ' example, 2.5 gives 0.5, and -1.25 gives Abs(-1.25 - (-1)) =
                                ' 0.25. Whole numbers skip the lookup.
                                Dim num小数部 As Decimal = Math.Abs(num個数 - Math.Truncate(num個数))
                                If (num小数部 <> 0) Then
                                    Using clsApp個数 As New App個数
                                        Select Case clsMaster.GetApp個数(num小数部, clsApp個数)
                                            Case Returns.RtnOK
                                            Case Returns.RtnNG_NoData
                                                If (blnIsMessage) Then
                                                    gmr.Focus()
                                                    gmr.CurrentCell = gmc
                                                    SysMsg.MessageID = ID.ID2002
                                                    SysMsg.MessageItem1 = "個数"
                                                    SysMsg.MessageItem2 = Me.Text
                                                    SysMsg.MessageDsp()
                                                End If
                                                Return Returns.RtnNG
                                            Case Else : Return Returns.RtnNG
                                        End Select
                                    End Using
                                End If

                                ' The food spec is looked up by the row's RYOSCODE value.
                                Dim strエリア As String = SysValope.ObjToStr(.Item("RYOSCODE"))

                                Using clsFDKIKKFL As New FDKIKKFL
                                    Select Case clsMaster.GetFDKIKKFL(strエリア, clsFDKIKKFL)
                                        Case Returns.RtnOK
                                            ' With a spec found, the paired 使用量 is checked without
                                            ' messages, and its return value is not used.
                                            Call Fnc_CHK_G使用量(str使用量cName, intRIndex, False)
                                        Case Returns.RtnNG_NoData
                                            ' The count is set to zero when no spec exists.
                                            ' Because the Tag is also 0, the next check sees no
                                            ' change and passes.
                                            gmc.Value = 0
                                            If (blnIsMessage = True) Then
                                                gmr.Focus()
                                                gmr.CurrentCell = gmc
                                                SysMsg.MessageID = ID.ID5901
                                                SysMsg.MessageItem1 = "食品規格未登録"
                                                SysMsg.MessageItem2 = Me.Text
                                                SysMsg.MessageDsp()
                                            End If
                                            Return Returns.RtnNG_NoFoodFormat
                                        Case Else
                                            Return Returns.RtnNG
                                    End Select
                                End Using
                            End Using

                        End If

                        ' A count entered in the base column Pint基準列 is copied to every other
                        ' column whose Pobj対象 rate is non-zero. For example, with base column 1
                        ' and rates [1, 0.5, 0, 0.8], entering 3 copies 3 to columns 2 and 4 and
                        ' skips column 3.
                        If (intCNo = Pint基準列) Then
                            For intIndex As Integer = 0 To 3
                                If (Pobj対象(intIndex).dec掛率 <> 0) AndAlso (intIndex + 1 <> intCNo) Then
                                    Dim strTargetNo As String = (intIndex + 1).ToString("0")
                                    .Item("RYOKOSUU" & strTargetNo) = num個数
                                    ' Each copied column is checked without messages. Since its
                                    ' column number is not the base column, the nested call does
                                    ' not copy the count again.
                                    Fnc_CHK_G個数("gcn個数" & strTargetNo, intRIndex, False)
                                End If
                            Next
                        End If

                    Finally
                        ' Ends the row edit and recalculates the totals on every exit from the
                        ' block.
                        .EndEdit()
                        Fnc_DB_Get料理再計算()
                    End Try

                End With
            End Using

            ' Records the checked count only when the check reaches the end without an NG return.
            gmc.Style.Tag = num個数

        End If

        gmr = Nothing

        Return Returns.RtnOK

    End Function

#End Region

End Class
