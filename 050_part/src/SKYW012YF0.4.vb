' Handles the detail-grid actions of this form and checks its header search conditions. The grid
' actions are bulk-changing a food code, spec capacity or supplier, inserting and deleting rows,
' saving, cancelling, and merging order quantities over a selected row range. Grid actions read
' gmrGrid's current cell position and push changed values through the per-row Fnc_CHK_B... checks.
' Existing rows that are deleted have their keys kept in PList削除行KEY. Header checks run in a fixed
' order and stop at the first failure. Option Compare Text makes every string comparison here
' case-insensitive.
Option Compare Text
Imports ItsAppBase.SysConst

Partial Public Class SKYW012YF0
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the change dialog for the current cell's column (food code, spec capacity or
    ''' supplier), then writes the returned value into every row whose food code equals the current
    ''' row's code. Each changed row is re-checked with that column's row check. Any other column
    ''' exits before a dialog opens, so nothing is changed.
    ''' </summary>
    Private Sub Sub_ACT_一括変更()
        Dim decNew規格容量 As Decimal
        Dim intNew仕入先コード As Integer

        ' An empty grid has no current row to read, so it stops here.
        If gmrGrid.RowCount = 0 Then Exit Sub

        ' Discards any cell edit still in progress, so the values read below are the grid's stored
        ' values rather than half-typed text.
        gmrGrid.CancelEdit()

        Dim objRet As Returns
        Dim intRow As Integer
        Dim strCellName As String
        Dim str食品コード As String
        Dim str食品名 As String
        Dim dec規格容量 As Decimal
        Dim int入数 As Integer
        Dim str規格名称 As String
        Dim int仕入先コード As Integer
        Dim str仕入先名 As String
        Dim strNew食品コード As String

        intRow = gmrGrid.CurrentCellPosition.RowIndex
        strCellName = gmrGrid.CurrentCellPosition.CellName
        str食品コード = ItsAppBase.SysValope.ObjToStr(gmrGrid.Rows(intRow).Cells("gct食品コード").Value)
        str食品名 = ItsAppBase.SysValope.ObjToStr(gmrGrid.Rows(intRow).Cells("gct食品名").Value)
        dec規格容量 = ItsAppBase.SysValope.ObjToDec(gmrGrid.Rows(intRow).Cells("gcn規格容量").Value)
        int入数 = ItsAppBase.SysValope.ObjToInt(gmrGrid.Rows(intRow).Cells("gcn入数").Value)
        str規格名称 = ItsAppBase.SysValope.ObjToStr(gmrGrid.Rows(intRow).Cells("gct規格名称").Value)
        int仕入先コード = ItsAppBase.SysValope.ObjToInt(gmrGrid.Rows(intRow).Cells("gcn仕入先コード").Value)
        str仕入先名 = ItsAppBase.SysValope.ObjToStr(gmrGrid.Rows(intRow).Cells("gct仕入先名").Value)
        strNew食品コード = String.Empty

        ' Each dialog is given the current row's pre-change values to show. The new value is kept
        ' only when the dialog's result is Normal.
        Select Case strCellName
            Case "gct食品コード"
                Using frm As New SKYW012YF2(SKYW012YF2.起動区分.食品コード)
                    frm.ShowInTaskbar = False
                    frm.StartPosition = FormStartPosition.CenterParent
                    frm.変更前食品コード = str食品コード
                    frm.変更前食品名 = str食品名
                    frm.ShowDialog()
                    objRet = frm.処理結果
                    If objRet = Returns.Normal Then
                        strNew食品コード = frm.食品コード
                    End If
                End Using
            Case "gcn規格容量"
                Using frm As New SKYW012YF2(SKYW012YF2.起動区分.規格容量)
                    frm.ShowInTaskbar = False
                    frm.StartPosition = FormStartPosition.CenterParent
                    frm.変更前食品コード = str食品コード
                    frm.変更前食品名 = str食品名
                    frm.変更前規格容量 = dec規格容量
                    frm.変更前規格入数 = int入数
                    frm.変更前規格名称 = str規格名称
                    frm.ShowDialog()
                    objRet = frm.処理結果
                    If objRet = Returns.Normal Then
                        decNew規格容量 = frm.規格容量
                    End If
                End Using
            Case "gcn仕入先コード"
                Using frm As New SKYW012YF2(SKYW012YF2.起動区分.仕入先コード)
                    frm.ShowInTaskbar = False
                    frm.StartPosition = FormStartPosition.CenterParent
                    frm.変更前食品コード = str食品コード
                    frm.変更前食品名 = str食品名
                    frm.変更前仕入先コード = int仕入先コード
                    frm.変更前仕入先略名 = str仕入先名
                    frm.ShowDialog()
                    objRet = frm.処理結果
                    If objRet = Returns.Normal Then
                        intNew仕入先コード = frm.仕入先コード
                    End If
                End Using
            Case Else
                Exit Sub
        End Select

        If objRet = Returns.Normal Then
            For intIdx As Integer = 0 To gmrGrid.RowCount - 1
                ' Matching uses the food code captured before the loop, so overwriting a row's
                ' code does not change which rows match. For example, with codes A, B, a and the
                ' cursor on the first row, changing to C updates the first and third rows ("a"
                ' matches under text compare) and leaves B.
                If ItsAppBase.SysValope.ObjToStr(gmrGrid.Rows(intIdx).Cells("gct食品コード").Value) = str食品コード Then
                    Select Case strCellName
                        Case "gct食品コード"
                            gmrGrid.Rows(intIdx).Cells("gct食品コード").Value = strNew食品コード
                            Fnc_CHK_B食品コード(intIdx, False, True)
                        Case "gcn規格容量"
                            gmrGrid.Rows(intIdx).Cells("gcn規格容量").Value = decNew規格容量
                            Fnc_CHK_B規格容量(intIdx, False, False)
                        Case "gcn仕入先コード"
                            gmrGrid.Rows(intIdx).Cells("gcn仕入先コード").Value = intNew仕入先コード
                            Fnc_CHK_B仕入先コード(intIdx, False)
                    End Select
                End If
            Next
            ' Redraws the grid after all rows are updated, so the changes appear together.
            gmrGrid.Refresh()
        End If

        gmrGrid.Focus()
        ItsControls.ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' Inserts a row at the current index, then puts the cursor in that row's usage-date cell. Any
    ''' exception from setting the position is ignored, so focus and text selection still run.
    ''' </summary>
    Private Sub Sub_ACT_挿入()
        Dim intRow As Integer = gmrGrid.CurrentCellPosition.RowIndex

        Sub_挿入(intRow)

        gmrGrid.Focus()
        Try
            gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRow, "gcd使用日")
        Catch ex As Exception
        End Try
        ItsControls.ControlSettings.SelectText(Me)
    End Sub

    Private Sub Sub_ACT_更新()
        ' Commits the pending cell edit so Fnc_CHK_Body validates the value being typed.
        gmrGrid.CommitEdit()

        If Fnc_CHK_Body() <> Returns.Normal Then
            gmrGrid.Focus()
        Else
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.MSG2903
            ItsAppBase.SysMsg.MessageItem1 = "訂正された明細を更新します。"
            ItsAppBase.SysMsg.MessageItem2 = Fnc_Get_TitleText()
            If ItsAppBase.SysMsg.MessageDsp() = DialogResult.OK Then
                ' Runs only after the body checks pass and the user confirms. A failed write shows
                ' the update-error message and keeps the grid as it is.
                Dim objRet As Returns = Fnc_DB_Set発注データ更新()
                If objRet = Returns.Normal Then
                    ' Reloads the min/max usage dates after a successful write. A failure other
                    ' than NotFound sets both to January 1, 1900, so the non-PARKBN8 check in
                    ' Fnc_CHK_H使用日FR accepts any From date from 1900 on. The form then returns to
                    ' header entry with the body cleared and the grid disabled.
                    objRet = Fnc_DB_Get使用日範囲(Pdtm最小使用日, Pdtm最大使用日)
                    If objRet <> Returns.Normal AndAlso objRet <> Returns.NotFound Then
                        Pdtm最小使用日 = #1/1/1900#
                        Pdtm最大使用日 = #1/1/1900#
                    End If
                    cntHead.Enabled = True
                    Sub_CLR_Head(False)
                    Sub_CLR_Body()
                    gmrGrid.Enabled = False
                    PobjTopControl.Focus()
                Else
                    ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.MSG1004
                    ItsAppBase.SysMsg.MessageItem1 = "更新"
                    ItsAppBase.SysMsg.MessageDsp()
                End If
            End If
        End If
        ItsControls.ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' Deletes the current row from the DataTable bound to the grid, using the grid row index as
    ''' the table row index. It relies on the two orders matching.
    ''' </summary>
    Private Sub Sub_ACT_行削除()
        Dim intRow As Integer = gmrGrid.CurrentCellPosition.RowIndex
        Dim objRow As DataRow
        Dim dtm使用日 As DateTime

        Dim objTable As DataTable = DirectCast(gmrGrid.DataSource, DataTable)
            objRow = objTable.Rows(intRow)
            ' A usage date that will not parse is recorded as January 1, 1900 in the deletion key.
            If ItsAppBase.SysValope.ObjTryToDate(objRow("KEY_使用日"), dtm使用日) <> Returns.Normal Then
                dtm使用日 = #1/1/1900#
            End If
            ' Only rows whose status is Cint行ステータス_既存 get a key added to PList削除行KEY. Other rows
            ' are simply removed from the table.
            If ItsAppBase.SysValope.ObjToInt(objRow("行ステータス")) = Cint行ステータス_既存 Then
                Dim objKey As New strc削除行KEY
                objKey.発注月 = ItsAppBase.SysValope.ObjToInt(objRow("KEY_発注月"))
                objKey.伝票番号 = ItsAppBase.SysValope.ObjToInt(objRow("KEY_伝票番号"))
                objKey.伝票枝番 = ItsAppBase.SysValope.ObjToInt(objRow("KEY_伝票枝番"))
                objKey.使用日 = dtm使用日
                objKey.食品コード = ItsAppBase.SysValope.ObjToStr(objRow("KEY_食品コード"))
                PList削除行KEY.Add(objKey)
            End If
            objTable.Rows.RemoveAt(intRow)

        ' When the deleted row was the last one, the row count now equals its old index. For
        ' example, with 3 rows, deleting index 2 leaves 2 rows, so a blank row is inserted at 2
        ' and the cursor position below stays valid. Deleting the only row works the same way.
        If intRow = gmrGrid.Rows.Count Then
            Sub_挿入(intRow)
        End If

        gmrGrid.Focus()
        gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRow, "gcd使用日")
        ItsControls.ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then resets header and body as after a save, but without reloading
    ''' the usage-date range.
    ''' </summary>
    Private Sub Sub_ACT_取消()
        If ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.入力取消, ItsAppBase.Common.ProgramName) = DialogResult.OK Then
            cntHead.Enabled = True
            Sub_CLR_Head(False)
            Sub_CLR_Body()
            gmrGrid.Enabled = False
            PobjTopControl.Focus()
        End If
        ItsControls.ControlSettings.SelectText(Me)
    End Sub

    Private Sub Sub_ACT_終了()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Works in two calls. When Pint範囲選択RowFR is -1, the first call anchors both ends at the
    ''' current row and highlights it. A later call sets the other end and runs the merge. The ends
    ''' are swapped if needed, so anchoring row 5 and then calling on row 2 gives rows 2 to 5.
    ''' </summary>
    Private Sub Sub_ACT_範囲指定()
        Dim blnExec As Boolean = False

        If Pint範囲選択RowFR = -1 Then
            Pint範囲選択RowFR = gmrGrid.CurrentCellPosition.RowIndex
            Pint範囲選択RowTO = gmrGrid.CurrentCellPosition.RowIndex
        Else
            Pint範囲選択RowTO = gmrGrid.CurrentCellPosition.RowIndex
            blnExec = True
        End If

        Dim objRet As Returns
        Dim str食品コード As String
        Dim dec規格容量 As Decimal
        Dim dec集計発注数量 As Decimal

        If Pint範囲選択RowFR > Pint範囲選択RowTO Then
            Dim intWork As Integer = Pint範囲選択RowFR
            Pint範囲選択RowFR = Pint範囲選択RowTO
            Pint範囲選択RowTO = intWork
        End If

        ' Clears every row's colour before highlighting the range, so an earlier highlight does
        ' not remain. In VB, Nothing for a Color gives Color.Empty.
        Sub_SET_明細背景色(0, gmrGrid.RowCount - 1, Nothing)
        Sub_SET_明細背景色(Pint範囲選択RowFR, Pint範囲選択RowTO, ItsAppBase.SysColor.SpecialBackColor4)

        If blnExec Then
            objRet = Returns.Normal
            ' The first row of the range sets the food code and spec capacity that every other row
            ' must match.
            str食品コード = ItsAppBase.SysValope.ObjToStr(gmrGrid.Rows(Pint範囲選択RowFR).Cells("gct食品コード").Value)
            dec規格容量 = ItsAppBase.SysValope.ObjToDec(gmrGrid.Rows(Pint範囲選択RowFR).Cells("gcn規格容量").Value)
            dec集計発注数量 = 0

            For intRow As Integer = Pint範囲選択RowFR To Pint範囲選択RowTO
                Dim strRow食品コード As String = ItsAppBase.SysValope.ObjToStr(gmrGrid.Rows(intRow).Cells("gct食品コード").Value)
                Dim decRow規格容量 As Decimal = ItsAppBase.SysValope.ObjToDec(gmrGrid.Rows(intRow).Cells("gcn規格容量").Value)
                Dim decRow発注数量 As Decimal = ItsAppBase.SysValope.ObjToDec(gmrGrid.Rows(intRow).Cells("gcn発注数量").Value)

                ' The zero-quantity check applies only to the first row. Later rows may hold 0 and
                ' still add to the total.
                If intRow = Pint範囲選択RowFR AndAlso decRow発注数量 = 0 Then
                    ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.MSG5901
                    ItsAppBase.SysMsg.MessageItem1 = "選択範囲の先頭行の発注数計が0の場合集計できません。"
                    ItsAppBase.SysMsg.MessageItem2 = Fnc_Get_TitleText()
                    ItsAppBase.SysMsg.MessageDsp()
                    objRet = Returns.Abnormal
                    Exit For
                End If

                ' A row with a different food code or spec capacity stops the loop and skips the
                ' dialog, so no quantity is changed.
                If str食品コード <> strRow食品コード OrElse dec規格容量 <> decRow規格容量 Then
                    ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.MSG5901
                    ItsAppBase.SysMsg.MessageItem1 = "選択範囲の食品は同一食品、規格でなくてはなりません。"
                    ItsAppBase.SysMsg.MessageItem2 = Fnc_Get_TitleText()
                    ItsAppBase.SysMsg.MessageDsp()
                    objRet = Returns.Abnormal
                    Exit For
                End If

                dec集計発注数量 += decRow発注数量
            Next

            If objRet = Returns.Normal Then
                ' Shows the summed quantity. The merge is applied only when this dialog returns
                ' Normal.
                Using frm As New SKYW012YF1
                    frm.ShowInTaskbar = False
                    frm.StartPosition = FormStartPosition.CenterParent
                    frm.集計発注数量 = dec集計発注数量
                    frm.ShowDialog()
                    objRet = frm.処理結果
                End Using

                If objRet = Returns.Normal Then
                    ' Zeros every row in the range, the first included, and then puts the total in
                    ' the first row. For example, quantities 3, 0, 2 become 5, 0, 0. Each written
                    ' row goes through the quantity check.
                    For intRow As Integer = Pint範囲選択RowFR To Pint範囲選択RowTO
                        gmrGrid.Rows(intRow).Cells("gcn発注数量").Value = 0
                        Fnc_CHK_B発注数量(intRow, False)
                    Next
                    gmrGrid.Rows(Pint範囲選択RowFR).Cells("gcn発注数量").Value = dec集計発注数量
                    Fnc_CHK_B発注数量(Pint範囲選択RowFR, False)
                End If
            End If

            ' Removes the highlight whether or not the merge went ahead, and leaves food range
            ' mode.
            Sub_SET_明細背景色(0, gmrGrid.RowCount - 1, Nothing)
            食品範囲指定モード = False
        End If
    End Sub

    ''' <summary>
    ''' Sets the back colour of rows intFR to intTO inclusive. Layout is suspended around the loop
    ''' so the grid does not re-lay out on each row. If intTO is below intFR, as with 0 to -1 on an
    ''' empty grid, nothing changes.
    ''' </summary>
    Private Sub Sub_SET_明細背景色(ByVal intFR As Integer, ByVal intTO As Integer, ByVal objColor As System.Drawing.Color)
        gmrGrid.SuspendLayout()
        For intRow As Integer = intFR To intTO
            gmrGrid.Rows(intRow).DefaultCellStyle.BackColor = objColor
        Next
        gmrGrid.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Checks only the condition groups whose containers are visible, in order, and returns
    ''' Abnormal at the first failure. The range check runs last because the FR/TO checks fill blank
    ''' upper bounds that it compares against.
    ''' </summary>
    Private Function Fnc_CHK_Head() As Returns
        If cnt対象区分.Visible Then
            If Fnc_CHK_H対象区分(True) <> Returns.Normal Then Return Returns.Abnormal
        End If

        If cntグループ.Visible Then
            If Fnc_CHK_Hグループ(True) <> Returns.Normal Then Return Returns.Abnormal
        End If

        If cnt学校.Visible Then
            If Fnc_CHK_H学校コード(True) <> Returns.Normal Then Return Returns.Abnormal
        End If

        If cnt使用日.Visible Then
            If Fnc_CHK_H使用日FR(True) <> Returns.Normal Then Return Returns.Abnormal
            If Fnc_CHK_H使用日TO(True) <> Returns.Normal Then Return Returns.Abnormal
        End If

        If cnt食品コード.Visible Then
            If Fnc_CHK_H食品コードFR(True) <> Returns.Normal Then Return Returns.Abnormal
            If Fnc_CHK_H食品コードTO(True) <> Returns.Normal Then Return Returns.Abnormal
        End If

        If cnt見積分類.Visible Then
            If Fnc_CHK_H見積分類FR(True) <> Returns.Normal Then Return Returns.Abnormal
            If Fnc_CHK_H見積分類TO(True) <> Returns.Normal Then Return Returns.Abnormal
        End If

        If cnt仕入先.Visible Then
            If Fnc_CHK_H仕入先コード(True) <> Returns.Normal Then Return Returns.Abnormal
        End If

        If Fnc_CHK_H範囲(True) <> Returns.Normal Then Return Returns.Abnormal

        Return Returns.Normal
    End Function

    Private Function Fnc_CHK_H対象区分(ByVal blnDspMessage As Boolean) As Returns
        ' A target type of 0 counts as not entered.
        If ItsAppBase.SysValope.ObjToInt(gcn対象区分.Value) = 0 Then
            Return Returns.Abnormal
        End If
        Return Returns.Normal
    End Function

    Private Function Fnc_CHK_Hグループ(ByVal blnDspMessage As Boolean) As Returns
        Dim objRet As Returns = Returns.Normal
        Dim intグループ As Integer = ItsAppBase.SysValope.ObjToInt(gcnグループ.Value)

        ' The name label shows Cstrエラー表示 before the lookup, so it keeps that text on any failure.
        ' A successful lookup replaces it with the trimmed group name.
        gcrグループ名.Text = Cstrエラー表示

        Using objMaster As New ItsCustom.Master
            Using objHOUKOK As New ItsEntity.FDHOUKOK
                objRet = objMaster.GetFDHOUKOK(42, intグループ, objHOUKOK)
                Select Case objRet
                    Case Returns.Normal
                        gcrグループ名.Text = objHOUKOK.HOUNAME.Trim()
                    Case Returns.NotFound
                        Return Returns.Abnormal
                    Case Else
                        Return Returns.Abnormal
                End Select
            End Using
        End Using

        Return Returns.Normal
    End Function

    Private Function Fnc_CHK_H学校コード(ByVal blnDspMessage As Boolean) As Returns
        Dim objRet As Returns = Returns.Normal
        Dim int学校コード As Integer = ItsAppBase.SysValope.ObjToInt(gcn学校コード.Value)

        ' The school name label shows the error text unless the school lookup succeeds.
        gcr学校名.Text = Cstrエラー表示

        Using objMaster As New ItsCustom.Master
            Using objSCHOOLHD As New ItsEntity.FDSCHOOLHD
                objRet = objMaster.GetFDSCHOOLHD(int学校コード, objSCHOOLHD)
                Select Case objRet
                    Case Returns.Normal
                        gcr学校名.Text = objSCHOOLHD.SCHSCHNM.Trim()
                    Case Returns.NotFound
                        Return Returns.Abnormal
                    Case Else
                        Return Returns.Abnormal
                End Select
            End Using
        End Using

        Return Returns.Normal
    End Function

    Private Function Fnc_CHK_H使用日FR(ByVal blnDspMessage As Boolean) As Returns
        Dim dtm使用日 As DateTime

        ' Resets the guidance message first, so an earlier date error message is cleared when the
        ' date passes.
        If blnDspMessage Then
            gcr案内メッセージ.Text = "明細の項目を訂正できます。"
        End If

        If Not gcd使用日FR.Value.HasValue Then
            Return Returns.Abnormal
        End If

        If ItsAppBase.SysValope.ObjTryToDate(gcd使用日FR.Value, dtm使用日) <> Returns.Normal Then
            Return Returns.Abnormal
        End If

        ' When PARKBN8 is 1, the From date must lie between Pdtm当月 and Pdtm翌月 inclusive. Otherwise
        ' only a lower bound of Pdtm最小使用日 applies, with no upper limit.
        If Pobjパラメータ01.PARKBN8 = 1 Then
            If dtm使用日 < Pdtm当月 OrElse dtm使用日 > Pdtm翌月 Then
                gcr案内メッセージ.Text = "日付範囲が違います。再入力して下さい。"
                Return Returns.Abnormal
            End If
        Else
            If dtm使用日 < Pdtm最小使用日 Then
                gcr案内メッセージ.Text = "日付範囲が違います。再入力して下さい。"
                Return Returns.Abnormal
            End If
        End If

        Return Returns.Normal
    End Function

    Private Function Fnc_CHK_H使用日TO(ByVal blnDspMessage As Boolean) As Returns
        Dim dtm使用日 As DateTime

        If blnDspMessage Then
            gcr案内メッセージ.Text = "明細の項目を訂正できます。"
        End If

        If Not gcd使用日TO.Value.HasValue Then
            Return Returns.Abnormal
        End If

        If ItsAppBase.SysValope.ObjTryToDate(gcd使用日TO.Value, dtm使用日) <> Returns.Normal Then
            Return Returns.Abnormal
        End If

        ' When PARKBN8 is 1, the To date may run from the first day of Pdtm当月's month to the last
        ' day of Pdtm翌月's month. This is wider than the From check, so a To date on the last day
        ' of that month passes even if Pdtm翌月 is earlier in it. Otherwise any parsable date passes
        ' here.
        If Pobjパラメータ01.PARKBN8 = 1 Then
            If dtm使用日 < ItsAppBase.SysValope.DateGetFirstOfMonth(Pdtm当月) OrElse dtm使用日 > ItsAppBase.SysValope.DateGetEndOfMonth(Pdtm翌月) Then
                gcr案内メッセージ.Text = "日付範囲が違います。再入力して下さい。"
                Return Returns.Abnormal
            End If
        End If

        Return Returns.Normal
    End Function

    Private Function Fnc_CHK_H食品コードFR(ByVal blnDspMessage As Boolean) As Returns
        Dim str食品コードFR As String = gct食品コードFR.Text.Trim()

        ' A blank To is filled with the From code, so entering only From searches for that one
        ' code. Because this runs before the To check, To becomes "9999999" only when both are
        ' blank. The From code itself is never rejected.
        If gct食品コードTO.Text.Trim() = String.Empty Then
            gct食品コードTO.Text = str食品コードFR
        End If

        Return Returns.Normal
    End Function

    Private Function Fnc_CHK_H食品コードTO(ByVal blnDspMessage As Boolean) As Returns
        If gct食品コードTO.Text.Trim() = String.Empty Then
            gct食品コードTO.Text = "9999999"
        End If

        Return Returns.Normal
    End Function

    Private Function Fnc_CHK_H見積分類FR(ByVal blnDspMessage As Boolean) As Returns
        Dim int見積分類FR As Integer = ItsAppBase.SysValope.ObjToInt(gcn見積分類FR.Value)

        Return Returns.Normal
    End Function

    Private Function Fnc_CHK_H見積分類TO(ByVal blnDspMessage As Boolean) As Returns
        ' A To value of 0 is replaced with the control's MaxValue, leaving the range open at the
        ' top.
        If ItsAppBase.SysValope.ObjToInt(gcn見積分類TO.Value) = 0 Then
            gcn見積分類TO.Value = gcn見積分類TO.MaxValue
        End If

        Return Returns.Normal
    End Function

    Private Function Fnc_CHK_H仕入先コード(ByVal blnDspMessage As Boolean) As Returns
        Dim objRet As Returns = Returns.Normal
        Dim int仕入先コード As Integer = ItsAppBase.SysValope.ObjToInt(gcn仕入先コード.Value)

        gcr仕入先名.Text = Cstrエラー表示

        ' Supplier code 0 means no supplier filter and passes without a lookup. The name label
        ' keeps the error text set just above.
        If int仕入先コード = 0 Then
            Return Returns.Normal
        End If

        Using objMaster As New ItsCustom.Master
            Using objSIRMST As New ItsEntity.FDSIRMST
                objRet = objMaster.GetFDSIRMST(int仕入先コード, objSIRMST)
                Select Case objRet
                    Case Returns.Normal
                        gcr仕入先名.Text = objSIRMST.SIRSIRNM
                    Case Returns.NotFound
                        If blnDspMessage Then
                            gcr案内メッセージ.Text = "仕入先コードが違います。再入力して下さい."
                        End If
                        Return Returns.Abnormal
                    Case Else
                        Return Returns.Abnormal
                End Select
            End Using
        End Using

        Return Returns.Normal
    End Function

    ''' <summary>
    ''' Checks that From does not exceed To for each visible range. Both dates must parse. Food
    ''' codes compare as text, so From "10" with To "9" passes, since "1" sorts before "9". Estimate
    ''' classes compare as integers.
    ''' </summary>
    Private Function Fnc_CHK_H範囲(ByVal blnDspMessage As Boolean) As Returns
        Dim dtm使用日FR As DateTime
        Dim dtm使用日TO As DateTime

        If cnt使用日.Visible Then
            If ItsAppBase.SysValope.ObjTryToDate(gcd使用日FR.Value, dtm使用日FR) <> Returns.Normal Then
                Return Returns.Abnormal
            End If
            If ItsAppBase.SysValope.ObjTryToDate(gcd使用日TO.Value, dtm使用日TO) <> Returns.Normal Then
                Return Returns.Abnormal
            End If
            If dtm使用日FR > dtm使用日TO Then
                Return Returns.Abnormal
            End If
        End If

        If cnt食品コード.Visible Then
            Dim str食品コードFR As String = gct食品コードFR.Text.Trim()
            Dim str食品コードTO As String = gct食品コードTO.Text.Trim()
            If str食品コードFR > str食品コードTO Then
                Return Returns.Abnormal
            End If
        End If

        If cnt見積分類.Visible Then
            Dim int見積分類FR As Integer = ItsAppBase.SysValope.ObjToInt(gcn見積分類FR.Value)
            Dim int見積分類TO As Integer = ItsAppBase.SysValope.ObjToInt(gcn見積分類TO.Value)
            If int見積分類FR > int見積分類TO Then
                Return Returns.Abnormal
            End If
        End If

        Return Returns.Normal
    End Function

End Class
