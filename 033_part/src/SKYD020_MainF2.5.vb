' Reads an intake analysis for one menu code and shows intake, standard value, difference and
' fulfilment rate for each index from 0 to CintMaxIDX. A read first clears both the bread and rice
' label sets. It then calls a stored procedure with the menu code, the current target category and
' a bread/rice code, and writes the first returned row into the label set chosen by 米飯フラグ. The
' switch action moves 対象区分 through 1 to 4 and reloads. Index-to-label functions let loops reach
' the designer's numbered labels, and closing asks for confirmation unless a startup error was
' flagged.
Option Explicit On

Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysMsg
Imports ItsAppBase.DataAccess
Imports ItsAppBase.DataParam
Imports ItsCustom
Imports ItsV8Tools

Partial Public Class SKYD020_MainF2
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------
    ' キーイベント
    '-----------------------------------------------------------------
    ''' <summary>
    ''' Form_KeyDownイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        '処理開始
        Try
            '画面ガイドライン例外処理　変更禁止

            e.Handled = True
            ' Reached after every key that gets here has been marked handled. The form only sees
            ' keys ahead of its controls while KeyPreview is True, which Fnc_ControlPracticable
            ' sets for the length of processing, so keystrokes are absorbed while the screen is
            ' busy.
            Exit Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Form_FormClosingイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Exceptions raised while closing are caught and dropped, so the close goes ahead without
        ' an error dialog.
        Try
            ' Acts only when no earlier handler has already cancelled the close.
            If (e.Cancel = False) Then
                '起動エラーの場合、すぐ閉じる
                If (FLG_起動エラー = True) Then
                    ' After a startup error the form closes at once, with no confirmation prompt.
                    Call Sub_Dispose()
                Else
                    ' Builds the closing confirmation from a message ID and two items, the second
                    ' being the form's caption.
                    MessageID = ID.I_CLOSING
                    MessageItem1 = "前の画面に戻ります。"
                    MessageItem2 = Text
                    ' Any answer other than OK cancels the close, which keeps the screen open and
                    ' skips Sub_Dispose.
                    If (MessageDsp() <> Windows.Forms.DialogResult.OK) Then
                        e.Cancel = True
                        Exit Try
                    End If
                    Call Sub_Dispose()
                End If
            End If
            Exit Try

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Form_Resizeイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    End Sub


    ''' <summary>
    ''' GcStylePlus1_StyleChangedイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GcStylePlus1_StyleChanged(sender As Object, e As GrapeCity.Win.Components.StyleChangedEventArgs) Handles GcStylePlus1.StyleChanged
    End Sub


    ''' <summary>
    ''' Panel_Enterイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Panel_Enter(sender As Object, e As EventArgs) Handles cntHead.Enter
        '処理開始
        Try
            ' Focus entering the header panel re-enables the return and switch buttons.
            Call Sub_SET_Buttons()
            Exit Try

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub


    ''' <summary>
    ''' アプリケーション終了処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_Dispose()

    End Sub

    '==============================================================================
    ' 機能：一旦、処理中モードにする
    '　引数：処理モード
    '　戻値：処理前してモード
    '  備考：
    '==============================================================================
    Private Function Fnc_ControlPracticable(enmMode As ProcessMode) As ProcessState

        ' ***********************************************
        ' 中止メニュー以外の操作を可とする
        ' ***********************************************

        If enmMode = SKYD020_MainF2.ProcessMode.Begin Then
            ' "処理開始"指定の場合
            If _ProcessState = SKYD020_MainF2.ProcessState.On Then
                ' すでに処理中の場合
                Fnc_ControlPracticable = SKYD020_MainF2.ProcessState.On
                ' A second Begin while already On changes nothing and returns On, so a caller can
                ' tell that processing is already running. Every other path falls through and
                ' returns Off.
                Exit Function
            Else
                ' 処理中モード保存
                _ProcessState = SKYD020_MainF2.ProcessState.On
                ' 子クラス側で Controlキーは使わない
                Me.KeyPreview = True
                ' ウエイトカーソル
                Me.Cursor = Cursors.WaitCursor
                ' Refresh repaints now so the wait cursor shows before the long work starts.
                Me.Refresh()
            End If
        ElseIf enmMode = SKYD020_MainF2.ProcessMode.End Then
            ' "処理終了"指定の場合
            ' 通常カーソル
            Me.Cursor = Cursors.Default
            ' DoEvents lets queued window messages run after the cursor is reset and before key
            ' preview is turned off.
            Application.DoEvents()
            ' Controlキーは使わない
            Me.KeyPreview = False
            ' 処理中モード消去
            _ProcessState = SKYD020_MainF2.ProcessState.Off
        End If

        ' 現在の画面の状態
        Fnc_ControlPracticable = SKYD020_MainF2.ProcessState.Off

    End Function

    ''' <summary>
    ''' 読込処理
    ''' </summary>

    Private Sub Sub_ACT_読込()
        ' Clearing first means a no-data or failed read leaves blank labels rather than the
        ' previous figures, and the category name follows the current 対象区分.
        Call Sub_CLR_Display()
        ' A normal result and a no-data result are both silent. With no data, the cleared screen
        ' is what the user sees.
        Select Case Fnc_DB_Get摂取量分析()
            Case Returns.R_NORMAL, Returns.R_NOEXISTS
            Case Else
                ' Any other result shows the read-failure message, naming the read action, and
                ' stops.
                MessageID = ID.I_DATA_READ_FAILURE
                MessageItem1 = "読込"
                MessageDsp()
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' 戻り処理
    ''' </summary>

    Private Sub Sub_ACT_戻り()
        ' Close raises FormClosing, so returning goes through the same confirmation prompt as
        ' closing the window.
        Me.Close()
    End Sub

    ''' <summary>
    ''' 表示対象切替処理
    ''' </summary>

    Private Sub Sub_ACT_表示対象切替()
        ' Cycles 1→2→3→4→1. A value of 4 or more resets to 1, and 0 becomes 1.
        If 対象区分 < 4 Then
            対象区分 += 1
        Else
            対象区分 = 1
        End If
        ' Reloads so the screen shows figures for the new category.
        Sub_ACT_読込()
    End Sub

    ''' <summary>
    ''' Runs the stored procedure and returns R_NORMAL after showing data, R_NOEXISTS when there are
    ''' no rows, or R_ERROR for any other result. Only the normal path touches the labels.
    ''' </summary>
    Private Function Fnc_DB_Get摂取量分析() As SysConst.Returns

        Using db As New ItsAppBase.DataAccess
            Using params As New ItsAppBase.DataParam_SQLServer

                Dim strパン米区分 As String
                ' The bread/rice code sent is "2" when 米飯フラグ is set and "1" otherwise.
                If 米飯フラグ = True Then
                    strパン米区分 = "2"
                Else
                    strパン米区分 = "1"
                End If

                ' These parameter names must match the ones the stored procedure declares.
                params.Add_In("@i献立コード", 献立コード)
                params.Add_In("@i対象区分", 対象区分)
                params.Add_In("@iパン米区分", strパン米区分)

                Using dttDT = New System.Data.DataTable

                    ' SP_GetData fills dttDT and reports its outcome as a Returns value.
                    Select Case db.SP_GetData("SKYD020SA00Get摂取量分析", params, dttDT)

                        Case SysConst.Returns.R_NORMAL
                            ' After the labels are filled, control leaves the Using blocks and
                            ' reaches the final R_NORMAL return.
                            Call Sub_SET_Display(dttDT)

                        Case SysConst.Returns.R_NOEXISTS
                            Return SysConst.Returns.R_NOEXISTS

                        ' Every result other than normal or no-data is reported as R_ERROR, which
                        ' Sub_ACT_読込 turns into a failure message.
                        Case Else
                            'エラーのため終了
                            Return SysConst.Returns.R_ERROR
                    End Select
                End Using
            End Using
        End Using
        Return SysConst.Returns.R_NORMAL
    End Function

    ''' <summary>
    ''' Both buttons are enabled with no condition.
    ''' </summary>
    Private Sub Sub_SET_Buttons()
        gcb戻り.Enabled = True
        gcb表示対象切替.Enabled = True
    End Sub


    Private Sub Sub_CLR_Display()
        ' A 対象区分 outside 1 to 4 leaves the category name label unchanged.
        Select Case 対象区分
            Case 1
                gcf対象区分名.Text = Pstr区分名1
            Case 2
                gcf対象区分名.Text = Pstr区分名2
            Case 3
                gcf対象区分名.Text = Pstr区分名3
            Case 4
                gcf対象区分名.Text = Pstr区分名4
        End Select

        ' Both sets are cleared because Sub_SET_Display fills only the set chosen by 米飯フラグ. The
        ' other set therefore stays blank.
        For i = 0 To CintMaxIDX
            ' bln米 starts each pass as False, so the first four lookups get bread labels before it
            ' is set True for the rice labels.
            Dim bln米 As Boolean = False
            Dim objcf摂取量 = Fnc_Get_gcf摂取量(bln米, i)
            Dim objcf基準値 = Fnc_Get_gcf基準値(bln米, i)
            Dim objcf比較値 = Fnc_Get_gcf比較値(bln米, i)
            Dim objcf充足率 = Fnc_Get_gcf充足率(bln米, i)

            objcf摂取量.Text = String.Empty
            objcf基準値.Text = String.Empty
            objcf比較値.Text = String.Empty
            objcf充足率.Text = String.Empty

            bln米 = True
            Dim objcf米摂取量 = Fnc_Get_gcf摂取量(bln米, i)
            Dim objcf米基準値 = Fnc_Get_gcf基準値(bln米, i)
            Dim objcf米比較値 = Fnc_Get_gcf比較値(bln米, i)
            Dim objcf米充足率 = Fnc_Get_gcf充足率(bln米, i)

            objcf米摂取量.Text = String.Empty
            objcf米基準値.Text = String.Empty
            objcf米比較値.Text = String.Empty
            objcf米充足率.Text = String.Empty

        Next

    End Sub


    ''' <summary>
    ''' Reads only the first row of the table. Its SESSYU and KIJUN columns are turned into Decimal
    ''' arrays through SysValope.ObjToDec before any label is written.
    ''' </summary>
    Private Sub Sub_SET_Display(ByVal dttDT As System.Data.DataTable)
        Dim dtrDR As DataRow
        dtrDR = dttDT.Rows(0)
        Dim decSESSYU(CintMaxIDX) As Decimal
        decSESSYU(0) = SysValope.ObjToDec(dtrDR("SESSYU0"))
        decSESSYU(1) = SysValope.ObjToDec(dtrDR("SESSYU1"))
        decSESSYU(2) = SysValope.ObjToDec(dtrDR("SESSYU2"))
        decSESSYU(3) = SysValope.ObjToDec(dtrDR("SESSYU3"))
        decSESSYU(4) = SysValope.ObjToDec(dtrDR("SESSYU4"))
        decSESSYU(5) = SysValope.ObjToDec(dtrDR("SESSYU5"))
        decSESSYU(6) = SysValope.ObjToDec(dtrDR("SESSYU6"))
        decSESSYU(7) = SysValope.ObjToDec(dtrDR("SESSYU7"))
        decSESSYU(8) = SysValope.ObjToDec(dtrDR("SESSYU8"))
        decSESSYU(9) = SysValope.ObjToDec(dtrDR("SESSYU9"))
        decSESSYU(10) = SysValope.ObjToDec(dtrDR("SESSYU10"))
        decSESSYU(11) = SysValope.ObjToDec(dtrDR("SESSYU11"))
        decSESSYU(12) = SysValope.ObjToDec(dtrDR("SESSYU12"))
        decSESSYU(13) = SysValope.ObjToDec(dtrDR("SESSYU13"))
        decSESSYU(14) = SysValope.ObjToDec(dtrDR("SESSYU14"))
        decSESSYU(15) = SysValope.ObjToDec(dtrDR("SESSYU15"))
        decSESSYU(16) = SysValope.ObjToDec(dtrDR("SESSYU16"))
        decSESSYU(17) = SysValope.ObjToDec(dtrDR("SESSYU17"))
        decSESSYU(18) = SysValope.ObjToDec(dtrDR("SESSYU18"))
        decSESSYU(19) = SysValope.ObjToDec(dtrDR("SESSYU19"))
        decSESSYU(20) = SysValope.ObjToDec(dtrDR("SESSYU20"))
        decSESSYU(21) = SysValope.ObjToDec(dtrDR("SESSYU21"))
        decSESSYU(22) = SysValope.ObjToDec(dtrDR("SESSYU22"))
        decSESSYU(23) = SysValope.ObjToDec(dtrDR("SESSYU23"))
        decSESSYU(24) = SysValope.ObjToDec(dtrDR("SESSYU24"))
        ' The last slot, indexed by CintMaxIDX, takes column 25.
        decSESSYU(CintMaxIDX) = SysValope.ObjToDec(dtrDR("SESSYU25"))

        Dim decKIJUN(CintMaxIDX) As Decimal
        decKIJUN(0) = SysValope.ObjToDec(dtrDR("KIJUN0"))
        decKIJUN(1) = SysValope.ObjToDec(dtrDR("KIJUN1"))
        decKIJUN(2) = SysValope.ObjToDec(dtrDR("KIJUN2"))
        decKIJUN(3) = SysValope.ObjToDec(dtrDR("KIJUN3"))
        decKIJUN(4) = SysValope.ObjToDec(dtrDR("KIJUN4"))
        decKIJUN(5) = SysValope.ObjToDec(dtrDR("KIJUN5"))
        decKIJUN(6) = SysValope.ObjToDec(dtrDR("KIJUN6"))
        decKIJUN(7) = SysValope.ObjToDec(dtrDR("KIJUN7"))
        decKIJUN(8) = SysValope.ObjToDec(dtrDR("KIJUN8"))
        decKIJUN(9) = SysValope.ObjToDec(dtrDR("KIJUN9"))
        decKIJUN(10) = SysValope.ObjToDec(dtrDR("KIJUN10"))
        decKIJUN(11) = SysValope.ObjToDec(dtrDR("KIJUN11"))
        decKIJUN(12) = SysValope.ObjToDec(dtrDR("KIJUN12"))
        decKIJUN(13) = SysValope.ObjToDec(dtrDR("KIJUN13"))
        decKIJUN(14) = SysValope.ObjToDec(dtrDR("KIJUN14"))
        decKIJUN(15) = SysValope.ObjToDec(dtrDR("KIJUN15"))
        decKIJUN(16) = SysValope.ObjToDec(dtrDR("KIJUN16"))
        decKIJUN(17) = SysValope.ObjToDec(dtrDR("KIJUN17"))
        decKIJUN(18) = SysValope.ObjToDec(dtrDR("KIJUN18"))
        decKIJUN(19) = SysValope.ObjToDec(dtrDR("KIJUN19"))
        decKIJUN(20) = SysValope.ObjToDec(dtrDR("KIJUN20"))
        decKIJUN(21) = SysValope.ObjToDec(dtrDR("KIJUN21"))
        decKIJUN(22) = SysValope.ObjToDec(dtrDR("KIJUN22"))
        decKIJUN(23) = SysValope.ObjToDec(dtrDR("KIJUN23"))
        decKIJUN(24) = SysValope.ObjToDec(dtrDR("KIJUN24"))
        ' The last slot, indexed by CintMaxIDX, takes column KIJUN25.
        decKIJUN(CintMaxIDX) = SysValope.ObjToDec(dtrDR("KIJUN25"))

        ' Writes only the label set selected by 米飯フラグ.
        For i = 0 To CintMaxIDX
            Dim objcf摂取量 = Fnc_Get_gcf摂取量(米飯フラグ, i)
            Dim objcf基準値 = Fnc_Get_gcf基準値(米飯フラグ, i)
            Dim objcf比較値 = Fnc_Get_gcf比較値(米飯フラグ, i)
            Dim objcf充足率 = Fnc_Get_gcf充足率(米飯フラグ, i)

            ' The third format section is a space, so zero intake shows as blank. For example,
            ' 12.346 shows "12.35" and 0 shows " ".
            objcf摂取量.Text = decSESSYU(i).ToString("0.00;; ")
            ' The standard value always shows two decimals, so zero appears as "0.00".
            objcf基準値.Text = decKIJUN(i).ToString("0.00")
            ' With two format sections, zero uses the first one. For example, 3.5 − 4 shows
            ' "-0.50", and an equal intake and standard show "+0.00".
            objcf比較値.Text = (decSESSYU(i) - decKIJUN(i)).ToString("+0.00;-0.00")
            ' A zero standard skips the division, which for Decimal would throw
            ' DivideByZeroException. The rate label stays blank from the earlier clear.
            If decKIJUN(i) = 0 Then
            Else
                ' The percent format multiplies by 100. For example, 3.5 / 4 = 0.875 shows
                ' "87.5%".
                objcf充足率.Text = (decSESSYU(i) / decKIJUN(i)).ToString("0.0%")
            End If
        Next

    End Sub

    ''' <summary>
    ''' Maps an index to an intake label in the rice set when bln米 is True and the bread set
    ''' otherwise. Any index outside 0 to 24, negatives included, falls to label 25 through Case
    ''' Else.
    ''' </summary>
    Private Function Fnc_Get_gcf摂取量(ByVal bln米 As Boolean, ByVal intIDX As Integer) As GrapeCity.Win.Buttons.GcLabel
        If bln米 = True Then
            Select Case intIDX
                Case 0 : Return gcf米摂取量0_S7
                Case 1 : Return gcf米摂取量1_S7
                Case 2 : Return gcf米摂取量2_S7
                Case 3 : Return gcf米摂取量3_S7
                Case 4 : Return gcf米摂取量4_S7
                Case 5 : Return gcf米摂取量5_S7
                Case 6 : Return gcf米摂取量6_S7
                Case 7 : Return gcf米摂取量7_S7
                Case 8 : Return gcf米摂取量8_S7
                Case 9 : Return gcf米摂取量9_S7
                Case 10 : Return gcf米摂取量10_S7
                Case 11 : Return gcf米摂取量11_S7
                Case 12 : Return gcf米摂取量12_S7
                Case 13 : Return gcf米摂取量13_S7
                Case 14 : Return gcf米摂取量14_S7
                Case 15 : Return gcf米摂取量15_S7
                Case 16 : Return gcf米摂取量16_S7
                Case 17 : Return gcf米摂取量17_S7
                Case 18 : Return gcf米摂取量18_S7
                Case 19 : Return gcf米摂取量19_S7
                Case 20 : Return gcf米摂取量20_S7
                Case 21 : Return gcf米摂取量21_S7
                Case 22 : Return gcf米摂取量22_S7
                Case 23 : Return gcf米摂取量23_S7
                Case 24 : Return gcf米摂取量24_S7
                ' Case Else also serves the loop's last index, CintMaxIDX.
                Case Else : Return gcf米摂取量25_S7
            End Select
        Else
            Select Case intIDX
                Case 0 : Return gcfパン摂取量0_S7
                Case 1 : Return gcfパン摂取量1_S7
                Case 2 : Return gcfパン摂取量2_S7
                Case 3 : Return gcfパン摂取量3_S7
                Case 4 : Return gcfパン摂取量4_S7
                Case 5 : Return gcfパン摂取量5_S7
                Case 6 : Return gcfパン摂取量6_S7
                Case 7 : Return gcfパン摂取量7_S7
                Case 8 : Return gcfパン摂取量8_S7
                Case 9 : Return gcfパン摂取量9_S7
                Case 10 : Return gcfパン摂取量10_S7
                Case 11 : Return gcfパン摂取量11_S7
                Case 12 : Return gcfパン摂取量12_S7
                Case 13 : Return gcfパン摂取量13_S7
                Case 14 : Return gcfパン摂取量14_S7
                Case 15 : Return gcfパン摂取量15_S7
                Case 16 : Return gcfパン摂取量16_S7
                Case 17 : Return gcfパン摂取量17_S7
                Case 18 : Return gcfパン摂取量18_S7
                Case 19 : Return gcfパン摂取量19_S7
                Case 20 : Return gcfパン摂取量20_S7
                Case 21 : Return gcfパン摂取量21_S7
                Case 22 : Return gcfパン摂取量22_S7
                Case 23 : Return gcfパン摂取量23_S7
                Case 24 : Return gcfパン摂取量24_S7
                Case Else : Return gcfパン摂取量25_S7
            End Select
        End If
    End Function
    ''' <summary>
    ''' Same mapping as the intake lookup, for the standard value labels. Any index outside 0 to 24
    ''' returns label 25.
    ''' </summary>
    Private Function Fnc_Get_gcf基準値(ByVal bln米 As Boolean, ByVal intIDX As Integer) As GrapeCity.Win.Buttons.GcLabel

        If bln米 = True Then
            Select Case intIDX
                Case 0 : Return gcf米基準値0
                Case 1 : Return gcf米基準値1
                Case 2 : Return gcf米基準値2
                Case 3 : Return gcf米基準値3
                Case 4 : Return gcf米基準値4
                Case 5 : Return gcf米基準値5
                Case 6 : Return gcf米基準値6
                Case 7 : Return gcf米基準値7
                Case 8 : Return gcf米基準値8
                Case 9 : Return gcf米基準値9
                Case 10 : Return gcf米基準値10
                Case 11 : Return gcf米基準値11
                Case 12 : Return gcf米基準値12
                Case 13 : Return gcf米基準値13
                Case 14 : Return gcf米基準値14
                Case 15 : Return gcf米基準値15
                Case 16 : Return gcf米基準値16
                Case 17 : Return gcf米基準値17
                Case 18 : Return gcf米基準値18
                Case 19 : Return gcf米基準値19
                Case 20 : Return gcf米基準値20
                Case 21 : Return gcf米基準値21
                Case 22 : Return gcf米基準値22
                Case 23 : Return gcf米基準値23
                Case 24 : Return gcf米基準値24
                ' Case Else also serves the loop's last index, CintMaxIDX.
                Case Else : Return gcf米基準値25
            End Select
        Else
            Select Case intIDX
                Case 0 : Return gcfパン基準値0
                Case 1 : Return gcfパン基準値1
                Case 2 : Return gcfパン基準値2
                Case 3 : Return gcfパン基準値3
                Case 4 : Return gcfパン基準値4
                Case 5 : Return gcfパン基準値5
                Case 6 : Return gcfパン基準値6
                Case 7 : Return gcfパン基準値7
                Case 8 : Return gcfパン基準値8
                Case 9 : Return gcfパン基準値9
                Case 10 : Return gcfパン基準値10
                Case 11 : Return gcfパン基準値11
                Case 12 : Return gcfパン基準値12
                Case 13 : Return gcfパン基準値13
                Case 14 : Return gcfパン基準値14
                Case 15 : Return gcfパン基準値15
                Case 16 : Return gcfパン基準値16
                Case 17 : Return gcfパン基準値17
                Case 18 : Return gcfパン基準値18
                Case 19 : Return gcfパン基準値19
                Case 20 : Return gcfパン基準値20
                Case 21 : Return gcfパン基準値21
                Case 22 : Return gcfパン基準値22
                Case 23 : Return gcfパン基準値23
                Case 24 : Return gcfパン基準値24
                Case Else : Return gcfパン基準値25
            End Select
        End If
    End Function
    ''' <summary>
    ''' Same mapping, for the difference labels, with label 25 returned for any index outside 0 to
    ''' 24.
    ''' </summary>
    Private Function Fnc_Get_gcf比較値(ByVal bln米 As Boolean, ByVal intIDX As Integer) As GrapeCity.Win.Buttons.GcLabel
        If bln米 = True Then
            Select Case intIDX
                Case 0 : Return gcf米比較値0
                Case 1 : Return gcf米比較値1
                Case 2 : Return gcf米比較値2
                Case 3 : Return gcf米比較値3
                Case 4 : Return gcf米比較値4
                Case 5 : Return gcf米比較値5
                Case 6 : Return gcf米比較値6
                Case 7 : Return gcf米比較値7
                Case 8 : Return gcf米比較値8
                Case 9 : Return gcf米比較値9
                Case 10 : Return gcf米比較値10
                Case 11 : Return gcf米比較値11
                Case 12 : Return gcf米比較値12
                Case 13 : Return gcf米比較値13
                Case 14 : Return gcf米比較値14
                Case 15 : Return gcf米比較値15
                Case 16 : Return gcf米比較値16
                Case 17 : Return gcf米比較値17
                Case 18 : Return gcf米比較値18
                Case 19 : Return gcf米比較値19
                Case 20 : Return gcf米比較値20
                Case 21 : Return gcf米比較値21
                Case 22 : Return gcf米比較値22
                Case 23 : Return gcf米比較値23
                Case 24 : Return gcf米比較値24
                ' Case Else also serves the loop's last index, CintMaxIDX.
                Case Else : Return gcf米比較値25
            End Select
        Else
            Select Case intIDX
                Case 0 : Return gcfパン比較値0
                Case 1 : Return gcfパン比較値1
                Case 2 : Return gcfパン比較値2
                Case 3 : Return gcfパン比較値3
                Case 4 : Return gcfパン比較値4
                Case 5 : Return gcfパン比較値5
                Case 6 : Return gcfパン比較値6
                Case 7 : Return gcfパン比較値7
                Case 8 : Return gcfパン比較値8
                Case 9 : Return gcfパン比較値9
                Case 10 : Return gcfパン比較値10
                Case 11 : Return gcfパン比較値11
                Case 12 : Return gcfパン比較値12
                Case 13 : Return gcfパン比較値13
                Case 14 : Return gcfパン比較値14
                Case 15 : Return gcfパン比較値15
                Case 16 : Return gcfパン比較値16
                Case 17 : Return gcfパン比較値17
                Case 18 : Return gcfパン比較値18
                Case 19 : Return gcfパン比較値19
                Case 20 : Return gcfパン比較値20
                Case 21 : Return gcfパン比較値21
                Case 22 : Return gcfパン比較値22
                Case 23 : Return gcfパン比較値23
                Case 24 : Return gcfパン比較値24
                Case Else : Return gcfパン比較値25
            End Select
        End If
    End Function
End Class
