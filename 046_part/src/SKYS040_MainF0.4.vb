' Maintains food master records from a two-part form: a header where a food code is keyed, and a
' body holding the record's fields. Pressing Enter on the header code, running auto-numbering, or
' stepping to a neighbouring code all go through Fnc_DB_Read食品情報 and set Penm処理区分 to Update,
' Create or Modify. Each of these either opens the body and locks the header (cntHead) or moves
' focus to the reference code. Save, delete and cancel clear both parts, unlock the header and
' return focus to PobjTopControl, so a new cycle always starts from the header. Lookup lists,
' sub-dialogs for specifications, blends and grade supply, and per-field name checks hang off the
' body fields.
Option Compare Text
Option Explicit On

Imports ItsCustom
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysValope
Imports ItsSearch
Imports ItsEntity
Imports ItsControls
Imports ItsControls.ControlSettings
Imports ItsAppBase.Program
Imports ItsAppBase
Imports GrapeCity.Win.Editors
Imports ItsAppBase.SysMsg

Partial Public Class SKYS040_MainF0
    Inherits System.Windows.Forms.Form

#Region "Event Process"
#Region "Leave"
    ''' <summary>
    ''' Fills 成分16 from 成分9 when the user leaves 成分9, but only while 成分16 is still zero, so a value
    ''' the user already typed is never overwritten.
    ''' </summary>
    Private Sub Body_Controls_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcnB成分9.Leave
        If sender Is gcnB成分9 Then
            Dim dec成分9 As Decimal = ObjToDec(gcnB成分9.Value)
            If ObjToDec(gcnB成分16.Value) = 0 Then
                ' Multiplies by 2.54 and 0.001, then applies NumRound to two digits; for example,
                ' 成分9 = 150 gives 0.381 before rounding.
                gcnB成分16.Value = NumRound(dec成分9 * 2.54D * 0.001D, 2)
            End If
        End If
    End Sub
#End Region
#End Region

#Region "Sub&Function"
#Region "Sub_Dispose"
    Private Sub Sub_Dispose()

    End Sub
#End Region

#Region "Fnc_ControlPracticable"
    ''' <summary>コントロールの使用可否を設定する</summary>
    ''' <param name="enmMode">処理状態</param>
    ''' <returns>ProcessState</returns>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState
        ' Begin and End must be called in pairs around a long action; _ProcessState is the shared
        ' flag that records whether one is in progress.
        If enmMode = ProcessMode.Begin Then
            ' Re-entrancy guard: a second Begin while processing is On changes nothing and returns
            ' On, so the caller can tell the form is busy; every other path falls through and
            ' returns Off.
            If _ProcessState = ProcessState.On Then Return ProcessState.On
            _ProcessState = ProcessState.On
            Me.KeyPreview = True
            Me.Cursor = Cursors.WaitCursor
            Me.Refresh()
        ElseIf enmMode = ProcessMode.End Then
            ' DoEvents runs here, before KeyPreview is switched off and the state is reset to Off.
            Me.Cursor = Cursors.Default
            Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If
        Return ProcessState.Off
    End Function
#End Region

#Region "Sub_PressEnter_H食品コード"
    ''' <summary>画面固有の処理を行う
    ''' <para>Enterキー押下時の挙動に関する処理を行う（引数の数も自由）</para>
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub Sub_PressEnter_H食品コード()
        ' The Finally block makes SelectText run on every exit path, including the early Exit Sub
        ' on bad input or a read error.
        Try
            Dim str食品コード As String
            str食品コード = ObjToStr(gctH食品コード.Text)
            Dim intLenth As Integer
            Dim strKya As String
            Dim intKya As Integer

            ' The length comes from StrLenB and the leading five units from StrMidB; both are used
            ' in the validation below.
            intLenth = StrLenB(str食品コード)
            strKya = StrMidB(str食品コード, 1, 5)
            intKya = 0

            ' An empty code is not an error; it opens the food lookup list, which writes the
            ' chosen key back into this field and re-enters this method.
            If str食品コード = String.Empty Then
                '一覧表示へ
                Call Sub_ACT_一覧表()
            Else
                ' Codes shorter than two units by StrLenB are rejected, focus goes back to the
                ' code, and nothing is read.
                If intLenth < 2 Then
                    '文字数なし
                    gctH食品コード.Focus()
                    SysMsg.MessageID = 1006
                    SysMsg.MessageItem1 = "食品コードの値が不適切です。"
                    SysMsg.MessageItem2 = CstrPGNAME
                    SysMsg.MessageDsp()
                    Exit Sub
                End If


                ' The first five units must parse as an Integer: "01234X" passes because only
                ' "01234" is tested, while "A1234" fails.
                If Integer.TryParse(strKya, intKya) = False Then
                    gctH食品コード.Focus()
                    SysMsg.MessageID = 1006
                    SysMsg.MessageItem1 = "食品コードの値が不適切です。"
                    SysMsg.MessageItem2 = CstrPGNAME
                    SysMsg.MessageDsp()
                    Exit Sub
                End If
                'データ読込み
                Select Case Fnc_DB_Read食品情報(Enm読込区分.カレントコード, str食品コード)
                    ' The record exists, so it opens in Update mode: the body becomes editable and
                    ' the header is locked until save, delete or cancel.
                    Case Returns.RTN_SUCCESS
                        Penm処理区分 = ExecuteMode.Update
                        Call Sub_Cntbody_Enabled(True)
                        gctB食品名.Focus()
                        cntHead.Enabled = False

                    ' The code is new, so the mode becomes Create; the food code is locked and the
                    ' reference code is enabled so the user can optionally pick an existing record
                    ' to start from.
                    Case Returns.RTN_NOTEXISTS
                        '新規
                        Penm処理区分 = ExecuteMode.Create
                        gctH参照コード.Enabled = True
                        gctH参照コード.Focus()
                        gctH食品コード.Enabled = False

                    ' A read error leaves the mode and control states as they were, and Exit Sub
                    ' skips Sub_SET_BEnabled.
                    Case Else
                        SysMsg.MessageID = 2013 'データ読込みエラー（メッセージの1つ目の項目にDBエラーの種別を指定する）
                        SysMsg.MessageItem1 = "読込"
                        SysMsg.MessageDsp()
                        Exit Sub

                End Select
            End If
            ' Runs only after a successful or not-found read, or after the list path.
            Call Sub_SET_BEnabled()
        Finally
            SelectText(Me)
        End Try
    End Sub
#End Region

#Region "Sub_PressEnter_H参照コード"
    ''' <summary>処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub Sub_PressEnter_H参照コード()

        Try
            Dim str参照コード As String

            str参照コード = ObjToStr(gctH参照コード.Text)

            ' With an empty reference code, the mode set earlier by the food code step (Create) is
            ' kept and the body simply opens blank.
            If str参照コード = String.Empty Then
            Else
                'データ読込み
                Select Case Fnc_DB_Read食品情報(Enm読込区分.カレントコード, str参照コード)
                    ' The reference record exists, so the mode becomes Modify; Sub_ACT_登録 treats
                    ' Modify like Create for messages and for opening the specification dialog.
                    Case Returns.RTN_SUCCESS
                        Penm処理区分 = ExecuteMode.Modify
                    ' An unknown reference code is cleared and ignored, so the save still runs as
                    ' a plain Create.
                    Case Returns.RTN_NOTEXISTS
                        gctH参照コード.Text = String.Empty
                        Penm処理区分 = ExecuteMode.Create
                    Case Else
                        SysMsg.MessageID = 2013 'データ読込みエラー（メッセージの1つ目の項目にDBエラーの種別を指定する）
                        SysMsg.MessageItem1 = "読込"
                        SysMsg.MessageDsp()
                        Exit Sub
                End Select
            End If
            ' Every path except a read error opens the body and locks the header, whether or not a
            ' reference was used.
            Call Sub_Cntbody_Enabled(True)
            gctB食品名.Focus()
            cntHead.Enabled = False
        Finally
            SelectText(Me)
        End Try
    End Sub
#End Region

#Region "Sub_ACT_前後"
    ''' <summary>
    ''' Reads the record before or after the code in the header, using int読込区分 as the direction and
    ''' the current header text as the starting point.
    ''' </summary>
    Private Sub Sub_ACT_前後(ByVal int読込区分 As Enm読込区分)
        Dim rtn As Returns
        Dim str食品コード As String
        str食品コード = ObjToStr(gctH食品コード.Text)
        rtn = Fnc_DB_Read食品情報(int読込区分, str食品コード)
        Select Case rtn
            Case Returns.RTN_SUCCESS
                Penm処理区分 = ExecuteMode.Update
                Call Sub_Cntbody_Enabled(True)
                gctB食品名.Focus()
                cntHead.Enabled = False
            Case Returns.RTN_NOTEXISTS

                ' Not found means there is no neighbour in that direction; the message ID depends
                ' on the direction (5902 for previous, 5903 for next, 5904 otherwise).
                Select Case int読込区分
                    Case Enm読込区分.前コード
                        SysMsg.MessageID = 5902
                    Case Enm読込区分.次コード
                        SysMsg.MessageID = 5903
                    Case Else
                        SysMsg.MessageID = 5904
                End Select
                SysMsg.MessageItem1 = "食品"
                SysMsg.MessageItem2 = ProgramName
                SysMsg.MessageDsp()
                ' Focus goes back to wherever the user was editing: the header code if the header
                ' is still open, otherwise the body name.
                If cntHead.Enabled = True Then
                    gctH食品コード.Focus()
                Else
                    gctB食品名.Focus()
                End If
            Case Else
                SysMsg.MessageID = 2013 'データ読込みエラー（メッセージの1つ目の項目にDBエラーの種別を指定する）
                SysMsg.MessageItem1 = "読込"
                SysMsg.MessageDsp()
        End Select
        SelectText(Me)
    End Sub
#End Region

#Region "Sub_ACT_食品規格作成"
    Private Sub Sub_ACT_食品規格作成()
        Dim str食品コード As String
        Dim dec単価 As Decimal
        ' Unlike the blend and grade-supply actions, this one only needs a non-empty code and does
        ' not first check that the record exists; it is also called straight after a Create or
        ' Modify save.
        str食品コード = ObjToStr(gctH食品コード.Text.TrimEnd)
        dec単価 = ObjToDec(gcnBグラム単価.Value)
        If str食品コード <> String.Empty Then
            '食品規格作成起動
            Using frm食品規格 As New SKYS041_MainF0
                frm食品規格.IN_食品コード = str食品コード
                frm食品規格.ShowDialog()
                ' The unit price is read before the dialog opens; only when it was zero is the
                ' specification price fetched afterwards, so a price the user typed is kept.
                If dec単価 = 0 Then
                    Dim dec規格単価 As Decimal = Nothing
                    Sub_GET_規格単価(str食品コード, dec規格単価)
                    gcnBグラム単価.Value = dec規格単価
                End If
                'DLL起動後の処理
                Sub_SET_DLL起動後(str食品コード)
            End Using
        End If

        gctB食品名.Focus()
        SelectText(Me)
    End Sub
#End Region

#Region "Sub_ACT_食品配合作成"
    Private Sub Sub_ACT_食品配合作成()
        Dim str食品コード As String
        str食品コード = ObjToStr(gctH食品コード.Text.TrimEnd)

        ' Fnc_CHK_H食品コード shows message 5901 and blocks the dialog when the code is not yet in
        ' FDFODMST, so the record must be saved first.
        If Fnc_CHK_H食品コード(str食品コード) = Returns.RTN_SUCCESS Then
            '食品配合作成起動
            Using frm食品規格 As New SKYS050_MainF0
                frm食品規格.IN_食品コード = str食品コード
                frm食品規格.ShowDialog()

                'DLL起動後の処理
                Sub_SET_DLL起動後(str食品コード)

            End Using
        End If
        gctB食品名.Focus()
        SelectText(Me)
    End Sub
#End Region

#Region "Sub_ACT_学年別供給作成"
    Private Sub Sub_ACT_学年別供給作成()
        Dim str食品コード As String
        str食品コード = ObjToStr(gctH食品コード.Text.TrimEnd)

        ' Same existence check as the blend action; the grade-supply dialog opens only for a
        ' stored food code.
        If Fnc_CHK_H食品コード(str食品コード) = Returns.RTN_SUCCESS Then
            '学年別供給作成起動
            Using frm食品規格 As New SKYS060_MainF0
                frm食品規格.IN_食品コード = str食品コード
                frm食品規格.ShowDialog()
                'DLL起動後の処理
                Sub_SET_DLL起動後(str食品コード)
            End Using
        End If

        gctB食品名.Focus()
        SelectText(Me)
    End Sub
#End Region

#Region "Sub_ACT_一覧表"
    Private Sub Sub_ACT_一覧表()
        Dim rtn As Returns_Search = Returns_Search.RTN_NOTEXISTS
        Dim str As String

        ' The lookup target is chosen by state, in order: the header food code if it is enabled,
        ' then the reference code, then whichever body field is active; each branch ends with Exit
        ' Sub so at most one list opens.
        If gctH食品コード.Enabled Then
            Using obj食品 As New FDFODMST
                Using search1 As New Search
                    str = gctH食品コード.Text.TrimEnd
                    rtn = search1.search食品一覧(str, obj食品)
                End Using
                ' A pick writes FODKEY into the field and runs the same Enter handling as typing
                ' it, so the record is read straight away.
                If rtn = Returns_Search.RTN_SUCCESS Then
                    gctH食品コード.Text = obj食品.FODKEY
                    Call Sub_PressEnter_H食品コード()
                Else
                    gctH食品コード.Focus()
                End If
            End Using
            SelectText(Me)


            Exit Sub
        End If

        If gctH参照コード.Enabled Then
            Using obj食品 As New FDFODMST
                Using search1 As New Search
                    Dim strH食品コード As String
                    strH食品コード = gctH食品コード.Text.TrimEnd
                    ' The reference lookup is seeded with the header food code text, not the
                    ' reference field's own text.
                    rtn = search1.search食品一覧(strH食品コード, obj食品)
                End Using
                If rtn = Returns_Search.RTN_SUCCESS Then
                    gctH参照コード.Text = obj食品.FODKEY
                    Call Sub_PressEnter_H参照コード()
                Else
                    gctH参照コード.Focus()
                End If
            End Using
            SelectText(Me)


            Exit Sub
        End If

        ' For body fields, a pick is written into the field and then checked with messages on
        ' (True), which also refreshes the name label and colour.
        If Me.ActiveControl Is gcnB仕入先コード Then
            Using obj仕入先 As New FDSIRMST
                Using search1 As New Search
                    rtn = search1.search仕入先一覧(obj仕入先)
                End Using
                If rtn = Returns_Search.RTN_SUCCESS Then
                    '取得したデータを画面に反映
                    gcnB仕入先コード.Value = obj仕入先.SIRCODE
                    Call Fnc_CHK_B仕入先(True)
                Else
                    gcnB仕入先コード.Focus()
                End If
            End Using
            SelectText(Me)

            Exit Sub
        End If

        If Me.ActiveControl Is gcnB週報 Then
            Using objHOUKOK As New FDHOUKOK
                Using search1 As New Search
                    ' The number passed to search報告書区分一覧 must match the one used in the matching
                    ' Fnc_CHK_B報告区分 function's GetFDHOUKOK call (2, 3, 5, 36 and 6 in order), or a
                    ' picked code would fail its own check.
                    rtn = search1.search報告書区分一覧(2, objHOUKOK)
                End Using
                If rtn = Returns_Search.RTN_SUCCESS Then
                    '取得したデータを画面に反映
                    gcnB週報.Value = objHOUKOK.HOUCODE
                    Call Fnc_CHK_B報告区分_週報(True)
                Else
                    gcnB週報.Focus()
                End If
            End Using
            SelectText(Me)

            Exit Sub
        End If

        If Me.ActiveControl Is gcnB月報 Then
            Using objHOUKOK As New FDHOUKOK
                Using search1 As New Search
                    rtn = search1.search報告書区分一覧(3, objHOUKOK)
                End Using
                If rtn = Returns_Search.RTN_SUCCESS Then
                    '取得したデータを画面に反映
                    gcnB月報.Value = objHOUKOK.HOUCODE
                    Call Fnc_CHK_B報告区分_月報(True)
                Else
                    gcnB月報.Focus()
                End If
            End Using
            SelectText(Me)

            Exit Sub
        End If

        If Me.ActiveControl Is gcnB他月報 Then
            Using objHOUKOK As New FDHOUKOK
                Using search1 As New Search
                    rtn = search1.search報告書区分一覧(5, objHOUKOK)
                End Using
                If rtn = Returns_Search.RTN_SUCCESS Then
                    '取得したデータを画面に反映
                    gcnB他月報.Value = objHOUKOK.HOUCODE
                    Call Fnc_CHK_B報告区分_他月報(True)
                Else
                    gcnB他月報.Focus()
                End If
            End Using
            SelectText(Me)

            Exit Sub
        End If

        If Me.ActiveControl Is gcnB発注数指示 Then
            Using objHOUKOK As New FDHOUKOK
                Using search1 As New Search
                    rtn = search1.search報告書区分一覧(36, objHOUKOK)
                End Using
                If rtn = Returns_Search.RTN_SUCCESS Then
                    '取得したデータを画面に反映
                    gcnB発注数指示.Value = objHOUKOK.HOUCODE
                    Call Fnc_CHK_B発注数指示(True)
                Else
                    gcnB発注数指示.Focus()
                End If
            End Using
            SelectText(Me)

            Exit Sub
        End If
        If Me.ActiveControl Is gcnB発注群 Then
            Using objHOUKOK As New FDHOUKOK
                Using search1 As New Search
                    rtn = search1.search報告書区分一覧(6, objHOUKOK)
                End Using
                If rtn = Returns_Search.RTN_SUCCESS Then
                    '取得したデータを画面に反映
                    gcnB発注群.Value = objHOUKOK.HOUCODE
                    ' Only this field moves focus on to the next control after a successful pick
                    ' and check; the others leave focus in place.
                    If Fnc_CHK_B発注群(True) = Returns.RTN_SUCCESS Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    End If
                Else
                    gcnB発注群.Focus()
                End If
            End Using
            SelectText(Me)

            Exit Sub
        End If

        ' Reached when no branch matched; it only restores the selection.
        SelectText(Me)
    End Sub
#End Region

#Region "Sub_ACT_登録"
    Private Sub Sub_ACT_登録()
        Try
            ' Only the food name check can stop a save; see Fnc_CHK_Body.
            If Fnc_CHK_Body() <> Returns.RTN_SUCCESS Then
                Exit Sub
            End If

            ' On failure the message depends on the mode: 2008 for Create or Modify, 2009 for
            ' Update; the screen is left as it is so the user can retry.
            If Fnc_DB_Set食品情報() <> Returns.RTN_SUCCESS Then
                If Penm処理区分 = ExecuteMode.Create Or Penm処理区分 = ExecuteMode.Modify Then
                    SysMsg.MessageID = 2008
                    SysMsg.MessageDsp()
                Else
                    If Penm処理区分 = ExecuteMode.Update Then
                        SysMsg.MessageID = 2009
                        SysMsg.MessageDsp()
                    End If
                End If
                Exit Sub
            Else
                ' After a new record is stored (from scratch or copied from a reference), the
                ' specification dialog opens at once for the new code.
                If Penm処理区分 = ExecuteMode.Create Or Penm処理区分 = ExecuteMode.Modify Then
                    Call Sub_ACT_食品規格作成()

                End If

            End If

            ' Clearing both parts and re-enabling the header returns the form to its initial state
            ' for the next code.
            Call Sub_CLR_Head(False)
            Call Sub_CLR_Body()
            cntHead.Enabled = True
            PobjTopControl.Focus()
            Call Sub_Cntbody_Enabled(False)
        Finally
            SelectText(Me)
        End Try
    End Sub
#End Region

#Region "Sub_ACT_削除"
    Private Sub Sub_ACT_削除()

        Try
            ' The confirmation must return OK; any other answer puts focus on the body name and
            ' deletes nothing.
            SysMsg.MessageID = 2907
            SysMsg.MessageItem1 = ""
            SysMsg.MessageItem2 = CstrPGNAME

            If SysMsg.MessageDsp() <> DialogResult.OK Then
                gctB食品名.Focus()
                Exit Sub
            End If

            Using obj食品 As New FDFODMST
                Using myDbAccess1 As New Master

                    ' The record is read again just before deleting, so one that is already gone
                    ' gives message 1903; any other read failure exits silently.
                    Select Case myDbAccess1.GetFDFODMST(ObjToStr(gctH食品コード.Text), obj食品)
                        Case Returns.RTN_NOTEXISTS
                            SysMsg.MessageID = 1903
                            SysMsg.MessageItem2 = ProgramName
                            SysMsg.MessageDsp()
                            Exit Sub
                        Case Returns.RTN_SUCCESS

                        Case Else
                            Exit Sub
                    End Select

                End Using
            End Using
            'データ削除

            If Fnc_DB_Delete食品情報() <> Returns.RTN_SUCCESS Then
                Exit Sub
            End If

            ' The form resets only after a successful delete; on failure it stays on the record.
            Call Sub_CLR_Head(False)
            Call Sub_CLR_Body()
            cntHead.Enabled = True
            PobjTopControl.Focus()
            Call Sub_Cntbody_Enabled(False)

        Finally
            SelectText(Me)
        End Try

    End Sub
#End Region

#Region "Sub_ACT_取消"
    Private Sub Sub_ACT_取消()
        Dim rtn As Returns
        Try

            ' On OK the form resets without saving; on any other answer focus returns to the field
            ' being edited.
            If AskMsg.MessageDsp(AskMsg.種別.取消, ProgramName) = DialogResult.OK Then

                If rtn Then
                    Exit Sub
                End If
                Call Sub_CLR_Head(False)
                Call Sub_CLR_Body()
                cntHead.Enabled = True
                PobjTopControl.Focus()
                Call Sub_Cntbody_Enabled(False)
            Else
                ' In the header, focus goes to whichever code field is still enabled, since the
                ' food code is disabled while the reference code is being chosen.
                If cntHead.Enabled = True Then
                    If gctH食品コード.Enabled Then
                        gctH食品コード.Focus()
                    Else
                        gctH参照コード.Focus()
                    End If
                Else
                    gctB食品名.Focus()
                End If
            End If

        Finally
            SelectText(Me)
        End Try
    End Sub
#End Region

#Region "Sub_ACT_終了"
    Private Sub Sub_ACT_終了()
        Me.Close()
    End Sub
#End Region

#Region "Sub_ACT_自動作成"
    Private Sub Sub_ACT_自動作成()
        Dim rtn As Returns_Search = Returns_Search.RTN_NOTEXISTS
        Dim str食品キー As String = String.Empty
        ' The first three units of PstrシリアルNO and Pstr区分2 decide below whether numbering is done
        ' by Syokuhin or by the suffix-letter search.
        Dim strShirNo As String = StrMidB(PstrシリアルNO, 1, 3)
        Dim int区分２ As Integer = ObjToInt(Pstr区分2)
        Dim str新コード As String = String.Empty
        Dim int新食品キー桁数 As Integer = 0
        Dim str新食品キー As String = String.Empty
        Dim str新食品キー末尾 As String = String.Empty
        Dim str末尾 As String = String.Empty
        Dim str採番対象 As String = String.Empty
        Dim int採番対象 As Integer = 0
        Dim blnExit As Boolean = False
        Dim str食品コード As String

        ' The user picks a source food from the list; if nothing is picked, numbering stops and
        ' focus returns to the code field.
        Using obj食品 As New FDFODMST
            Using search1 As New Search
                str食品コード = gctH食品コード.Text.TrimEnd
                rtn = search1.search食品一覧(str食品コード, obj食品)
            End Using

            If rtn = Returns_Search.RTN_SUCCESS Then
                str食品キー = obj食品.FODKEY
            Else
                gctH食品コード.Focus()
                Exit Sub
            End If
        End Using

        ' Length and character positions are measured with StrLenB and StrMidB; the numbering
        ' below works from the length and the last character.
        int新食品キー桁数 = StrLenB(str食品キー)       '食品キーの文字数取得
        StrMidB(str食品キー, 1, 2)                      '食品キーの上から２桁抽出
        str末尾 = StrMidB(str食品キー, 1, 6)           '食品キーから末尾1文字を除く文字列抽出
        str新食品キー末尾 = StrMidB(str食品キー, 7, 1)  '食品キーから末尾1文字抽出
        str採番対象 = StrMidB(str食品キー, int新食品キー桁数, 1) '採番対象文字を抽出


        '食品コードの自動採番
        If strShirNo = "025" Or int区分２ = 1 _
            Then
            'シリアルNOが025の場合、又は区分2が1の場合

            '食品コードの自動採番（区分2が"1"場合）
            Using myDbAccess1 As New Syokuhin

                ' Syokuhin produces the new code; a successful call must also return a non-empty
                ' code before it is used.
                If myDbAccess1.Get食品コード自動採番(str食品キー, True, str新コード) = Returns.RTN_SUCCESS AndAlso str新コード <> String.Empty Then
                    blnExit = True
                    gctH食品コード.Text = str新コード
                    gctH参照コード.Text = str食品キー
                    ' The new code goes into the header and the source key into the reference
                    ' field; the Enter handling then reads the new code, which normally is not
                    ' found and so enters Create mode.
                    Call Sub_PressEnter_H食品コード()
                End If
            End Using

        ElseIf int新食品キー桁数 >= 5 Then '食品キーの桁数が5桁未満(0025先頭のコード)の場合は採番しない

            Dim int食品キー末尾 As Integer

            ' The last character's code decides the case: &H41 to &H5A is an upper-case letter A
            ' to Z; anything else is treated as a digit.
            int食品キー末尾 = Asc(StrMidB(str食品キー, int新食品キー桁数, 1)) 'ASCIIコードに変換

            Select Case int新食品キー桁数   '食品キーの末尾が7桁の場合全てのキーが最大の桁数なのでなかコード採番を行う
                ' A 7-character key is already at the maximum length, so the base is always its
                ' first six characters and only the last one is replaced: "1234567" gives base
                ' "123456" starting at A, and "123456C" gives "123456" starting at D.
                Case 7
                    str新食品キー = str末尾       '食品キーから末尾1文字を抽出した場合!!!!
                    If int食品キー末尾 >= &H41 And int食品キー末尾 <= &H5A Then   '食品キーの採番対象の値がアルファベットの場合
                        int採番対象 = int食品キー末尾 + 1
                    Else    '食品キーの採番対象の値が数字の場合
                        int採番対象 = &H41
                    End If

                ' Shorter keys append a letter when they end in a digit ("12345" gives base
                ' "12345" starting at A) and replace the last letter when they end in one
                ' ("12345B" gives base "12345" starting at C).
                Case Else   '食品キーの桁数が7桁以外の場合
                    '採番対象の変更
                    If int食品キー末尾 >= &H41 And int食品キー末尾 <= &H5A Then   '食品キーの採番対象の値がアルファベットの場合
                        str新食品キー = StrMidB(str食品キー, 1, int新食品キー桁数 - 1)   '食品キーから最右端の文字と採番対象を除く文字列抽出
                        int採番対象 = int食品キー末尾 + 1
                    Else    '食品キーの採番対象の値が数字の場合
                        str新食品キー = str食品キー
                        int採番対象 = &H41
                    End If

            End Select

            ' Tries each letter from the start letter up to Z and takes the first code not found
            ' in FDFODMST; a key ending in Z starts at &H5B, so the loop does not run and no code
            ' is made.
            For int採用キー = int採番対象 To &H5A    '新食品キー生成
                str新コード = str新食品キー & ChrW(int採用キー)
                ' The length cap of 7 also stops the loop if the base plus one letter would be too
                ' long.
                If StrLenB(str新コード) > 7 Then    '７文字を超える場合処理を終了
                    Exit For
                End If

                Using obj食品 As New FDFODMST
                    Using myDbAccess As New Master
                        ' Only RTN_NOTEXISTS counts as free; a read error on a candidate is passed
                        ' over and the next letter is tried.
                        If myDbAccess.GetFDFODMST(str新コード, obj食品) = Returns.RTN_NOTEXISTS Then
                            blnExit = True
                            gctH食品コード.Text = str新コード       '新規コードに変換する
                            gctH参照コード.Text = str食品キー     'コード変換後の画面移動で参照コードを変換するために使用している
                            Call Sub_PressEnter_H食品コード()
                            Exit For
                        End If
                    End Using
                End Using
            Next
        End If

        ' blnExit is set only when a new code was placed, so every path that places no code
        ' returns focus to the header code.
        If blnExit = False Then
            gctH食品コード.Focus()
        End If

        SelectText(Me)

    End Sub
#End Region

#Region "Fnc_CHK_Head"
    ''' <summary>
    ''' No header rule is checked; it always reports success.
    ''' </summary>
    Private Function Fnc_CHK_Head() As Returns

        Return Returns.RTN_SUCCESS

    End Function
#End Region

#Region "Fnc_CHK_H食品コード"
    Private Function Fnc_CHK_H食品コード(ByVal str食品コード As String) As Returns
        '食品コードチェック

        Using obj食品 As New FDFODMST

            Using myDbAccess1 As New Master

                ' Any result other than RTN_SUCCESS, including a read error, is reported with
                ' message 5901 and treated as missing.
                If myDbAccess1.GetFDFODMST(str食品コード, obj食品) <> Returns.RTN_SUCCESS Then
                    '存在しない場合
                    SysMsg.MessageID = 5901 '専用（食品コードチェック用）
                    SysMsg.MessageItem1 = "食品コードなし。食品データを登録してください。"
                    SysMsg.MessageItem2 = CstrPGNAME
                    SysMsg.MessageDsp()
                    Return Returns.RTN_ERROR
                End If
            End Using
        End Using
        Return Returns.RTN_SUCCESS
    End Function
#End Region

#Region "Fnc_CHK_Body"
    Private Function Fnc_CHK_Body() As Returns

        ' The later checks run without messages and their results are ignored, so they only
        ' refresh name labels and colours; a bad supplier or category code does not block a save.
        If Fnc_CHK_B食品名() <> Returns.RTN_SUCCESS Then
            Return Returns.RTN_ERROR
        End If
        Call Fnc_CHK_B仕入先(False)
        Call Fnc_CHK_B報告区分_週報(False)
        Call Fnc_CHK_B報告区分_月報(False)
        Call Fnc_CHK_B報告区分_他月報(False)
        Call Fnc_CHK_B発注数指示(False)
        Call Fnc_CHK_B発注群(False)
        Return Returns.RTN_SUCCESS

    End Function
#End Region

#Region "Fnc_CHK_B食品名"
    Private Function Fnc_CHK_B食品名() As Returns
        Dim str食品名 As String
        str食品名 = ObjToStr(gctB食品名.Text.TrimEnd)

        ' Empty short-name and order-name fields are filled from the food name, cut to 14 and 30
        ' units by StrMidB; fields the user filled in are left as they are.
        If gctB略名1.Text = String.Empty Then
            gctB略名1.Text = StrMidB(str食品名, 1, 14)
        End If


        If gctB発注用食品名.Text = String.Empty Then
            gctB発注用食品名.Text = StrMidB(str食品名, 1, 30)
        End If

        Return Returns.RTN_SUCCESS

    End Function
#End Region

#Region "Fnc_CHK_B仕入先"
    Private Function Fnc_CHK_B仕入先(ByVal BlnMsg As Boolean) As Returns

        Dim int仕入先コード As Integer
        Dim blnError As Boolean = False

        int仕入先コード = ObjToInt(gcnB仕入先コード.Value)

        ' The name label is cleared before any check, so a stale name never stays next to a
        ' changed code.
        gcrB仕入先名.Text = String.Empty

        ' A zero code counts as not entered and passes; the Finally block still runs and resets
        ' the colour with blnError False.
        Try
            '値チェック
            If int仕入先コード = 0 Then
                '正常終了
                Return Returns.RTN_SUCCESS
            End If

            '名称表示チェック
            Using objFDSIRMST As New FDSIRMST
                Using myDbAccess As New Master
                    ' A found supplier shows its SIRSIRNM name and passes.
                    If myDbAccess.GetFDSIRMST(int仕入先コード, objFDSIRMST) = Returns.RTN_SUCCESS Then
                        gcrB仕入先名.Text = objFDSIRMST.SIRSIRNM
                        '正常終了
                        Return Returns.RTN_SUCCESS
                    End If
                    ' A missing supplier shows the error text in the label; the focus and message
                    ' 1904 appear only when BlnMsg is True, as after a lookup pick.
                    gcrB仕入先名.Text = Cst名称表示エラー15
                    If BlnMsg = True Then
                        gcnB仕入先コード.Focus()
                        SysMsg.MessageID = 1904
                        SysMsg.MessageItem1 = CSTERR06
                        SysMsg.MessageItem2 = CstrPGNAME
                        SysMsg.MessageDsp()
                    End If
                    blnError = True

                    Return Returns.RTN_ERROR
                End Using
            End Using
        Finally
            ' Runs on every return path, so the control's colour always matches the result of this
            ' call.
            Call Sub_SET_CtrlColor(gcnB仕入先コード, blnError)
        End Try

    End Function
#End Region

#Region "Fnc_CHK_B報告区分_週報"
    Private Function Fnc_CHK_B報告区分_週報(ByVal BlnMsg As Boolean) As Returns

        Dim int報告区分週報 As Integer
        Dim blnError As Boolean = False
        int報告区分週報 = ObjToInt(gcnB週報.Value)

        gcrB週報名.Text = String.Empty

        Try
            '値チェック
            If int報告区分週報 = 0 Then
                '正常終了
                Return Returns.RTN_SUCCESS
            End If

            '名称表示チェック
            Using objFDHOUKOK As New FDHOUKOK
                Using myDbAccess As New Master
                    ' Category 2 is passed to GetFDHOUKOK for this field; the lookup in
                    ' Sub_ACT_一覧表 uses the same number.
                    If myDbAccess.GetFDHOUKOK(2, int報告区分週報, objFDHOUKOK) = Returns.RTN_SUCCESS Then
                        gcrB週報名.Text = objFDHOUKOK.HOUNAME
                        '正常終了
                        Return Returns.RTN_SUCCESS
                    End If
                    gcrB週報名.Text = Cst名称表示エラー12
                    If BlnMsg = True Then
                        gcnB週報.Focus()
                        SysMsg.MessageID = 1904
                        SysMsg.MessageItem1 = CSTERR05
                        SysMsg.MessageItem2 = CstrPGNAME
                        SysMsg.MessageDsp()
                    End If
                    blnError = True

                    Return Returns.RTN_ERROR
                End Using
            End Using
        Finally
            ' As in the supplier check, the colour follows blnError on every return, including the
            ' zero-code return.
            Call Sub_SET_CtrlColor(gcnB週報, blnError)
        End Try

    End Function
#End Region
#Region "Fnc_CHK_B報告区分_月報"
    Private Function Fnc_CHK_B報告区分_月報(ByVal BlnMsg As Boolean) As Returns

        Dim int報告区分月報 As Integer
        Dim blnError As Boolean = False
        int報告区分月報 = ObjToInt(gcnB月報.Value)

        gcrB月報名.Text = String.Empty

        Try
            '値チェック
            If int報告区分月報 = 0 Then
                '正常終了
                Return Returns.RTN_SUCCESS
            End If

            '名称表示チェック
            Using objFDHOUKOK As New FDHOUKOK
                Using myDbAccess As New Master
                    ' Same pattern as the weekly check, with category 3.
                    If myDbAccess.GetFDHOUKOK(3, int報告区分月報, objFDHOUKOK) = Returns.RTN_SUCCESS Then
                        gcrB月報名.Text = objFDHOUKOK.HOUNAME
                        '正常終了
                        Return Returns.RTN_SUCCESS
                    End If
                    gcrB月報名.Text = Cst名称表示エラー12
                    If BlnMsg = True Then
                        gcnB月報.Focus()
                        SysMsg.MessageID = 1904
                        SysMsg.MessageItem1 = CSTERR05
                        SysMsg.MessageItem2 = CstrPGNAME
                        SysMsg.MessageDsp()
                    End If
                    blnError = True

                    Return Returns.RTN_ERROR
                End Using
            End Using
        Finally
            Call Sub_SET_CtrlColor(gcnB月報, blnError)
        End Try

    End Function
#End Region
#Region "Fnc_CHK_B報告区分_他月報"
    Private Function Fnc_CHK_B報告区分_他月報(ByVal BlnMsg As Boolean) As Returns

        Dim int報告区分他月報 As Integer
        Dim blnError As Boolean = False
        int報告区分他月報 = ObjToInt(gcnB他月報.Value)

        gcrB他月報名.Text = String.Empty

        Try
            '値チェック
            If int報告区分他月報 = 0 Then
                '正常終了
                Return Returns.RTN_SUCCESS
            End If

            '名称表示チェック
            Using objFDHOUKOK As New FDHOUKOK
                Using myDbAccess As New Master
                    ' Same pattern with category 5.
                    If myDbAccess.GetFDHOUKOK(5, int報告区分他月報, objFDHOUKOK) = Returns.RTN_SUCCESS Then
                        gcrB他月報名.Text = objFDHOUKOK.HOUNAME
                        '正常終了
                        Return Returns.RTN_SUCCESS
                    End If
                    gcrB他月報名.Text = Cst名称表示エラー12
                    If BlnMsg = True Then
                        gcnB他月報.Focus()
                        SysMsg.MessageID = 1904
                        SysMsg.MessageItem1 = CSTERR05
                        SysMsg.MessageItem2 = CstrPGNAME
                        SysMsg.MessageDsp()
                    End If
                    blnError = True

                    Return Returns.RTN_ERROR
                End Using
            End Using
        Finally
            Call Sub_SET_CtrlColor(gcnB他月報, blnError)
        End Try

    End Function
#End Region
#Region "Fnc_CHK_B発注数指示"
    Private Function Fnc_CHK_B発注数指示(ByVal BlnMsg As Boolean) As Returns

        Dim int発注数指示 As Integer
        Dim blnError As Boolean = False
        int発注数指示 = ObjToInt(gcnB発注数指示.Value)

        gcrB発注数指示名.Text = String.Empty

        Try
            '値チェック
            If int発注数指示 = 0 Then
                '正常終了
                Return Returns.RTN_SUCCESS
            End If

            '名称表示チェック
            Using objFDHOUKOK As New FDHOUKOK
                Using myDbAccess As New Master
                    ' Same pattern with category 36, but the message uses CSTERR51 instead of
                    ' CSTERR05.
                    If myDbAccess.GetFDHOUKOK(36, int発注数指示, objFDHOUKOK) = Returns.RTN_SUCCESS Then
                        gcrB発注数指示名.Text = objFDHOUKOK.HOUNAME
                        '正常終了
                        Return Returns.RTN_SUCCESS
                    End If
                    gcrB発注数指示名.Text = Cst名称表示エラー12
                    If BlnMsg = True Then
                        gcnB発注数指示.Focus()
                        SysMsg.MessageID = 1904
                        SysMsg.MessageItem1 = CSTERR51
                        SysMsg.MessageItem2 = CstrPGNAME
                        SysMsg.MessageDsp()
                    End If
                    blnError = True

                    Return Returns.RTN_ERROR
                End Using
            End Using
        Finally
            Call Sub_SET_CtrlColor(gcnB発注数指示, blnError)
        End Try

    End Function
#End Region
#Region "Fnc_CHK_B発注群"
    Private Function Fnc_CHK_B発注群(ByVal BlnMsg As Boolean) As Returns

        Dim int発注群 As Integer
        Dim blnError As Boolean = False
        int発注群 = ObjToInt(gcnB発注群.Value)

        gcrB発注群名.Text = String.Empty

        Try
            '値チェック
            If int発注群 = 0 Then
                '正常終了
                Return Returns.RTN_SUCCESS
            End If

            '名称表示チェック
            Using objFDHOUKOK As New FDHOUKOK
                Using myDbAccess As New Master
                    ' Same pattern with category 6; its successful result is also what lets the
                    ' lookup move focus to the next control.
                    If myDbAccess.GetFDHOUKOK(6, int発注群, objFDHOUKOK) = Returns.RTN_SUCCESS Then
                        gcrB発注群名.Text = objFDHOUKOK.HOUNAME
                        '正常終了
                        Return Returns.RTN_SUCCESS
                    End If
                    gcrB発注群名.Text = Cst名称表示エラー12
                    If BlnMsg = True Then
                        gcnB発注群.Focus()
                        SysMsg.MessageID = 1904
                        SysMsg.MessageItem1 = CSTERR05
                        SysMsg.MessageItem2 = CstrPGNAME
                        SysMsg.MessageDsp()
                    End If
                    blnError = True

                    Return Returns.RTN_ERROR
                End Using
            End Using
        Finally
            Call Sub_SET_CtrlColor(gcnB発注群, blnError)
        End Try

    End Function
#End Region

#End Region

End Class
