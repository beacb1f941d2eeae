' Drives one entry screen for a food code's six per-grade supply rows (spec, count, flour weight,
' supply amount): function-key handlers for list lookup, register, delete, cancel and close, the
' checks behind them, and the stored-procedure calls that read, check, save and delete the rows.
' Control runs from a key handler through the Fnc_CHK_ checks, which recalculate each grade's
' supply and copy it to linked grades, then into Fnc_DB_ calls keyed by the trimmed header food
' code. PintFODKENKY is set by the food code check and later decides whether flour weights are
' saved. MessageID and MessageItem1/2 are shared fields that must be set before each MessageDsp
' call, and Penm処理区分 picks the save-error message.
Option Compare Text
Option Explicit On
Option Strict On
Imports ItsAppBase
Imports ItsAppBase.Program
Imports ItsAppBase.SysConst
Imports ItsControls
Imports ItsCustom
Imports ItsEntity
Imports ItsSearch


Partial Public Class SKYS060_MainF0
    Inherits Form


#Region "ファンクション情報押下処理"

    ''' <summary>
    ''' ＦＮ：IN食品○○表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_一覧表()

        ' Starts as Cancel; every branch that tests it first overwrites it with a search result.
        Dim objRet As SysConst.Returns_Search = SysConst.Returns_Search.Cancel
        Dim strFODKEY As String = String.Empty

        ' The enabled state of the header food code box selects the target: when it is enabled the
        ' lookup fills the header key, otherwise it fills whichever body spec box has focus.
        If gctH食品コード.Enabled = True Then           'ヘッダー部
            ' An empty IN_食品コード opens the food list dialog; otherwise Pstr食品コード is placed in the
            ' box directly and no dialog is shown.
            If IN_食品コード = String.Empty Then
                Using objEntity As New FDFODMST
                    Using objSEARCH As New Search
                        ' The search object is disposed right after the call, but objEntity stays
                        ' alive because its own Using encloses the result handling.
                        objRet = objSEARCH.search食品一覧(objEntity)
                    End Using
                    If objRet = SysConst.Returns_Search.Succeed Then
                        gctH食品コード.Text = objEntity.FODKEY
                        ' Reuses the Enter-key handling so a picked code goes through the same
                        ' processing as a typed one.
                        Call Sub_PressEnter_H食品コード()
                    Else
                        'キャンセルされたら何もしない
                        gctH食品コード.Focus()
                    End If
                End Using
            Else
                'ユーザーコントロールから呼ばれた時
                gctH食品コード.Text = Pstr食品コード
                Call Sub_PressEnter_H食品コード()
            End If
        Else                                            'ボディー部
            ' Six branches differ only in the box and grade number 1 to 6; if focus is in none of
            ' these boxes, nothing is looked up and only SelectText runs.
            If Me.ActiveControl Is gcnB食品規格1 Then
                Using objENT As New FDKIKKFL
                    '規格一覧はあらかじめ検索キーに対象食品コードを設定する必要あり
                    strFODKEY = gctH食品コード.Text.TrimEnd
                    Using objSEARCH As New Search
                        objRet = objSEARCH.search食品規格一覧(strFODKEY, objENT)
                    End Using
                    If objRet = SysConst.Returns_Search.Succeed Then
                        ' The chosen spec quantity goes into the box, and the check with blntotal
                        ' True validates it, recalculates that grade's supply and copies it to
                        ' linked grades.
                        gcnB食品規格1.Value = objENT.KIKIKOSURYO
                        Call Fnc_CHK_B食品規格(1, True)
                    End If
                End Using

            ElseIf Me.ActiveControl Is gcnB食品規格2 Then
                Using objENT As New FDKIKKFL
                    '規格一覧はあらかじめ検索キーに対象食品コードを設定する必要あり
                    strFODKEY = gctH食品コード.Text.TrimEnd
                    Using objSEARCH As New Search
                        objRet = objSEARCH.search食品規格一覧(strFODKEY, objENT)
                    End Using
                    If objRet = SysConst.Returns_Search.Succeed Then
                        gcnB食品規格2.Value = objENT.KIKIKOSURYO
                        Call Fnc_CHK_B食品規格(2, True)
                    End If
                End Using

            ElseIf Me.ActiveControl Is gcnB食品規格3 Then
                Using objENT As New FDKIKKFL
                    '規格一覧はあらかじめ検索キーに対象食品コードを設定する必要あり
                    strFODKEY = gctH食品コード.Text.TrimEnd
                    Using objSEARCH As New Search
                        objRet = objSEARCH.search食品規格一覧(strFODKEY, objENT)
                    End Using
                    If objRet = SysConst.Returns_Search.Succeed Then
                        gcnB食品規格3.Value = objENT.KIKIKOSURYO
                        Call Fnc_CHK_B食品規格(3, True)
                    End If
                End Using

            ElseIf Me.ActiveControl Is gcnB食品規格4 Then
                Using objENT As New FDKIKKFL
                    '規格一覧はあらかじめ検索キーに対象食品コードを設定する必要あり
                    strFODKEY = gctH食品コード.Text.TrimEnd
                    Using objSEARCH As New Search
                        objRet = objSEARCH.search食品規格一覧(strFODKEY, objENT)
                    End Using
                    If objRet = SysConst.Returns_Search.Succeed Then
                        gcnB食品規格4.Value = objENT.KIKIKOSURYO
                        Call Fnc_CHK_B食品規格(4, True)
                    End If
                End Using

            ElseIf Me.ActiveControl Is gcnB食品規格5 Then
                Using objENT As New FDKIKKFL
                    '規格一覧はあらかじめ検索キーに対象食品コードを設定する必要あり
                    strFODKEY = gctH食品コード.Text.TrimEnd
                    Using objSEARCH As New Search
                        objRet = objSEARCH.search食品規格一覧(strFODKEY, objENT)
                    End Using
                    If objRet = SysConst.Returns_Search.Succeed Then
                        gcnB食品規格5.Value = objENT.KIKIKOSURYO
                        Call Fnc_CHK_B食品規格(5, True)
                    End If
                End Using

            ElseIf Me.ActiveControl Is gcnB食品規格6 Then
                Using objENT As New FDKIKKFL
                    '規格一覧はあらかじめ検索キーに対象食品コードを設定する必要あり
                    strFODKEY = gctH食品コード.Text.TrimEnd
                    Using objSEARCH As New Search
                        objRet = objSEARCH.search食品規格一覧(strFODKEY, objENT)
                    End Using
                    If objRet = SysConst.Returns_Search.Succeed Then
                        gcnB食品規格6.Value = objENT.KIKIKOSURYO
                        Call Fnc_CHK_B食品規格(6, True)
                    End If
                End Using

            End If

        End If

        '終了処理
        SelectText(Me)

    End Sub

    ''' <summary>
    ''' ＦＮ：登録
    ''' </summary>
    Private Sub Sub_ACT_登録()
        ' The Finally makes SelectText run on every exit, including the early Exit Sub paths.
        Try
            'チェック処理
            If Fnc_CHK_Body() <> SysConst.Returns.Succeed Then
                ' Stops at the first grade that fails; the failing check has already focused the
                ' box and shown its own message.
                Exit Sub
            End If
            '登録確認は呼び元で

            Select Case Fnc_DB_Set学年別供給内訳()
                ' After a successful save the screen returns to header entry: key and name
                ' cleared, body cleared, focus on the top header control, body disabled.
                Case SysConst.Returns.Succeed
                    'クリア処理
                    Call Sub_CLR_Head(True)
                    Call Sub_CLR_Body()
                    'コントロール制御
                    cntHead.Enabled = True
                    'ヘッダー部の初期フォーカス位置
                    PobjTopControl.Focus()
                    cntBody.Enabled = False
                ' Any result other than Succeed keeps the entered data; a message is shown only in
                ' the insert, insert-continue and update modes, and other modes exit silently.
                Case Else
                    'メッセージ表示
                    If Penm処理区分 = ExecuteMode.InsertMode Or
                   Penm処理区分 = ExecuteMode.Ins_Continue Then
                        MessageID = ID.Insert
                        MessageDsp()
                    ElseIf Penm処理区分 = ExecuteMode.UpdateMode Then
                        MessageID = ID.Update
                        MessageDsp()
                    End If
                    Exit Sub
            End Select

        Finally
            SelectText(Me)
        End Try

    End Sub

    ''' <summary>
    ''' ＦＮ：削除
    ''' </summary>
    Private Sub Sub_ACT_削除()
        Try
            ' MessageDsp reads these shared fields, so all three are set before the confirmation
            ' is shown.
            MessageID = ID.Delete
            MessageItem1 = "学年別供給"
            MessageItem2 = CstrPGNAME
            '削除件数チェック処理は登録時点で行っている
            '削除確認メッセージ表示
            If MessageDsp() <> DialogResult.OK Then
                ' Only OK proceeds; any other dialog result leaves the data untouched.
                Exit Sub
            End If

            ' The delete is keyed only by the trimmed header food code, so it covers that code's
            ' record as a whole.
            Select Case Fnc_DB_Delete学年別供給内訳()
                Case SysConst.Returns.Succeed
                    'クリア処理
                    Call Sub_CLR_Head(True)
                    Call Sub_CLR_Body()
                    'コントロール制御
                    cntHead.Enabled = True
                    'ヘッダー部の初期フォーカス位置
                    PobjTopControl.Focus()
                    cntBody.Enabled = False
                ' Failure and all other results leave without a message here and without clearing
                ' the screen.
                Case SysConst.Returns.Failure
                    Exit Sub
                Case Else
                    Exit Sub
            End Select

        Finally
            SelectText(Me)
        End Try
    End Sub

    ''' <summary>
    ''' ＦＮ：取消
    ''' </summary>
    Private Sub Sub_ACT_取消()

        Dim RET As Returns

        ' On confirmation the screen is reset to header entry the same way as after a save or
        ' delete; declining leaves everything as it is.
        Try
            '取消時、EXIT 判断
            If AskMsg.MessageDsp(AskMsg.種別.Cancel, Common.ProgramName) = DialogResult.OK Then
                If RET <> SysConst.Returns.Succeed Then
                    Exit Sub
                End If

                'クリア処理
                Call Sub_CLR_Head(True)
                Call Sub_CLR_Body()
                'コントロール制御
                cntHead.Enabled = True
                'ヘッダー部の初期フォーカス位置
                PobjTopControl.Focus()
                cntBody.Enabled = False
            End If
        Finally
            SelectText(Me)
        End Try

    End Sub

    ''' <summary>
    ''' ＦＮ：終了
    ''' </summary>
    Private Sub Sub_ACT_終了()

        '自画面クローズ
        Me.Close()

    End Sub

#End Region

#Region "チェック処理"

    ''' <summary>
    ''' 業務チェック（ヘッダー部）
    ''' </summary>
    Private Function Fnc_CHK_Head() As SysConst.Returns

        ' The header has no business rules yet, so this always reports Succeed.
        Return SysConst.Returns.Succeed

    End Function

    ''' <summary>
    ''' 共給コード（食品コード）のチェック処理
    ''' </summary>
    Private Function Fnc_CHK_H食品コード(ByVal blnMsg As Boolean) As SysConst.Returns

        ' The name label and PintFODKENKY are reset before the lookup, so a code that is not found
        ' leaves both cleared rather than holding the previous food's values.
        Dim strKYOKEY As String = SysValope.ObjToStr(gctH食品コード.Text.TrimEnd)
        gcrH食品名.Text = String.Empty
        ' PintFODKENKY is read later by Sub_DB_SetParam; only the values 10, 40 and 41 there cause
        ' the flour weights to be saved.
        PintFODKENKY = 0

        Try

            ' Looks the code up in the food master through Master.GetFDFODMST; every non-Succeed
            ' result is treated as not found.
            Using objENT As New FDFODMST
                Using objMST As New Master
                    '食品コードを取得する
                    Select Case objMST.GetFDFODMST(strKYOKEY, objENT)
                        Case SysConst.Returns.Succeed
                            gcrH食品名.Text = objENT.FODNAME
                            PintFODKENKY = objENT.FODKENKY
                        Case Else
                            ' With blnMsg False the lookup fails silently, without focusing the
                            ' box or showing a message, but Error is still returned.
                            If blnMsg = True Then
                                gctH食品コード.Focus()
                                MessageID = ID.Undefined
                                MessageItem1 = "食品コード"
                                MessageItem2 = CstrPGNAME
                                MessageDsp()
                            End If
                            ' This Return inside Try still runs the Finally, so the body enable
                            ' state is refreshed whether or not the code was found.
                            Return SysConst.Returns.Error
                    End Select
                End Using
            End Using

        Finally
            'ボディー部の制御
            Call Sub_Enabled_米パン区分()
            ' Rice/bread class options and body enabling are recomputed from the current lookup
            ' result on both success and failure.
            Call Sub_Enabled_Body()
        End Try

        Return SysConst.Returns.Succeed

    End Function

    ''' <summary>
    ''' 業務チェック（ボディー部）
    ''' </summary>
    Private Function Fnc_CHK_Body() As SysConst.Returns

        ' Grades are checked in order 1 to 6, spec before count; the first failure returns at
        ' once, so later grades are not validated or recalculated on that pass.
        For cntLoop As Integer = 1 To 6

            ' blntotal True makes an empty or zero spec an error, so a save needs a spec on every
            ' grade.
            If Fnc_CHK_B食品規格(cntLoop, True) <> SysConst.Returns.Succeed Then
                Return SysConst.Returns.Error
            End If

            If Fnc_CHK_B個数(cntLoop, True) <> SysConst.Returns.Succeed Then
                Return SysConst.Returns.Error
            End If
        Next

        Return SysConst.Returns.Succeed

    End Function

    ''' <summary>
    ''' 食品規格の該当性チェック
    ''' </summary>
    ''' <param name="int学年"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_B食品規格(ByVal int学年 As Integer, ByVal blntotal As Boolean) As SysConst.Returns

        Dim decKIKIKOSURYO As Decimal = 0
        ' Held as EditBase so a single code path can work on whichever of the six spec boxes the
        ' grade selects.
        Dim gcnB食品規格 As GrapeCity.Win.Editors.EditBase
        Dim IsError As Boolean = False

        ' Maps grade 1 to 6 to its spec box; any other number falls back to grade 1's box.
        Select Case int学年
            Case 1
                gcnB食品規格 = gcnB食品規格1
            Case 2
                gcnB食品規格 = gcnB食品規格2
            Case 3
                gcnB食品規格 = gcnB食品規格3
            Case 4
                gcnB食品規格 = gcnB食品規格4
            Case 5
                gcnB食品規格 = gcnB食品規格5
            Case 6
                gcnB食品規格 = gcnB食品規格6
            Case Else
                gcnB食品規格 = gcnB食品規格1
        End Select

        decKIKIKOSURYO = SysValope.ObjToDec(gcnB食品規格.Text)

        Try
            '入力規格重量が 0 の場合、処理を抜ける
            If decKIKIKOSURYO = 0 Then
                ' With blntotal False a zero spec is accepted and falls through to the
                ' recalculation, so clearing a box during entry is allowed while a save is not.
                If blntotal = False Then
                Else
                    gcnB食品規格.Focus()
                    MessageID = ID.NotInput
                    MessageItem1 = "食品規格未登録"
                    MessageItem2 = CstrPGNAME
                    MessageDsp()

                    Return SysConst.Returns.Error
                End If
            Else
                ' A non-zero spec must exist for the current header food code; for example a spec
                ' of 250 on a code with no 250 entry returns Failure and shows the no-data
                ' message.
                Select Case Fnc_DB_Chk規格情報(decKIKIKOSURYO)
                    Case SysConst.Returns.Succeed
                    Case SysConst.Returns.Failure
                        gcnB食品規格.Focus()
                        MessageID = ID.NoData
                        MessageItem1 = "食品規格情報なし"
                        MessageItem2 = CstrPGNAME
                        MessageDsp()

                        ' Setting IsError before the Return lets the Finally paint the box in
                        ' error colours.
                        IsError = True
                        Return SysConst.Returns.Error

                    Case Else
                        Return SysConst.Returns.Error
                End Select
            End If

            ' 供給量を再計算
            Call Sub_Calculation_供給量(int学年)
            ' The copy runs after the recalculation so linked grades receive the freshly computed
            ' supply text.
            Call Sub_SET_COPY(int学年)
        Finally
            ' Runs on every exit; when IsError is False it restores the default colours, which
            ' clears an earlier error highlight once the value is corrected.
            Call Sub_SET_CtrlColor(gcnB食品規格, IsError)
        End Try

        Return SysConst.Returns.Succeed

    End Function

    ''' <summary>
    ''' 個数の整数部分・少数部分をチェックする
    ''' </summary>
    ''' <param name="int学年"></param>
    ''' <param name="blntotal"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_B個数(ByVal int学年 As Integer, ByVal blntotal As Boolean) As SysConst.Returns

        Dim decKOSU As Decimal = 0
        Dim decSMALL As Decimal = 0
        Dim gcnB個数 As GrapeCity.Win.Editors.EditBase
        Dim IsError As Boolean = False

        Select Case int学年
            Case 1
                gcnB個数 = gcnB個数1
            Case 2
                gcnB個数 = gcnB個数2
            Case 3
                gcnB個数 = gcnB個数3
            Case 4
                gcnB個数 = gcnB個数4
            Case 5
                gcnB個数 = gcnB個数5
            Case 6
                gcnB個数 = gcnB個数6
            Case Else
                gcnB個数 = gcnB個数1
        End Select

        decKOSU = SysValope.ObjToDec(gcnB個数.Text)

        Try
            Using objMST As New Master

                ' Takes the absolute fractional part, e.g. 2.5 gives 0.5, -1.25 gives 0.25 and 3
                ' gives 0; whole numbers skip the master lookup.
                decSMALL = Math.Abs(decKOSU - Math.Truncate(decKOSU))

                '少数部分がある場合チェック
                If decSMALL <> 0 Then
                    Using objENT As New App個数
                        ' A fractional count is valid only if that fraction exists in the count
                        ' master; Failure focuses the box and shows the not-correct message.
                        Select Case objMST.GetApp個数(decSMALL, objENT)
                            Case SysConst.Returns.Succeed
                            Case SysConst.Returns.Failure
                                gcnB個数.Focus()
                                MessageID = ID.NotCorrect
                                MessageItem1 = "個数"
                                MessageItem2 = Common.ProgramName
                                MessageDsp()

                                IsError = True
                                Return SysConst.Returns.Error
                            Case Else
                                IsError = True
                                Return SysConst.Returns.Error
                        End Select
                    End Using
                End If
            End Using

            ' 供給量を再計算
            Call Sub_Calculation_供給量(int学年)
            Call Sub_SET_COPY(int学年)
        Finally
            ' Recolours the count box on every exit, the same way as the spec check does for spec
            ' boxes.
            Call Sub_SET_CtrlColor(gcnB個数, IsError)
        End Try

        Return SysConst.Returns.Succeed

    End Function

    ''' <summary>
    ''' 小麦粉重量の再計算＆表示
    ''' </summary>
    Private Function Fnc_CHK_B小麦粉重量(ByVal int学年 As Integer) As SysConst.Returns

        ' A flour weight change needs no validation; it only recalculates that grade and
        ' propagates it, and always reports Succeed.
        Call Sub_Calculation_供給量(int学年)
        Call Sub_SET_COPY(int学年)

        Return SysConst.Returns.Succeed

    End Function

#End Region

#Region "ＤＢアクセス"

    ''' <summary>
    ''' 規格情報の存在確認 1 or 0 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Chk規格情報(ByVal decIKOSURYO As Decimal) As SysConst.Returns
        ' Access, parameter and table objects are disposed in reverse order when the Select
        ' returns.
        Using objAccess As New DataAccess
            Using objParam As New DataParam_SQLServer
                Using objDT As New DataTable

                    '接続下で行う処理

                    objParam.Add_In("@iKIKFODCD", SysValope.ObjToStr(gctH食品コード.Text.TrimEnd))
                    ' The stored procedure gets the trimmed header food code and the spec
                    ' quantity; only its status is used, and the returned rows are not read.
                    objParam.Add_In("@iKIKIKOSURYO", decIKOSURYO)

                    Select Case objAccess.SP_GetData _
                        ("SKYS060S300Chk規格情報", objParam, objDT)
                        Case SysConst.Returns.Succeed
                            Return SysConst.Returns.Succeed
                        Case SysConst.Returns.Failure
                            Return SysConst.Returns.Failure
                        Case Else
                            Return SysConst.Returns.Error
                    End Select

                    '接続終端
                End Using
            End Using
        End Using
    End Function

    ''' <summary>
    ''' 学年別供給内訳の読込処理
    ''' </summary>
    ''' <param name="int読込区分"></param>
    ''' <param name="str食品コード"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Read学年別供給内訳(ByVal int読込区分 As Enm読込区分, ByVal str食品コード As String) As SysConst.Returns

        ' The initial read passes False to Sub_SET_Display and every other read mode passes True.
        Dim blnDispMsg As Boolean                                               'メッセージを表示させるか？

        Select Case int読込区分
            Case Enm読込区分.初期読込
                blnDispMsg = False
            Case Else
                blnDispMsg = True
        End Select

        Using objAccess As New DataAccess
            Using objParam As New DataParam_SQLServer

                '接続下で行う処理
                objParam.Add_In("@i読込区分", int読込区分)
                objParam.Add_In("@i食品コード", str食品コード)

                Using objDT As New DataTable
                    ' Only on Succeed is the table passed to Sub_SET_Display; Failure and other
                    ' results return without changing the screen.
                    Select Case objAccess.SP_GetData("SKYS060S000Get学年別供給内訳", objParam, objDT)
                        Case SysConst.Returns.Succeed
                            Sub_SET_Display(blnDispMsg, objDT)

                        Case SysConst.Returns.Failure
                            Return SysConst.Returns.Failure

                        Case Else
                            Return SysConst.Returns.Error

                    End Select
                End Using

                '接続終端
            End Using
        End Using

        Return SysConst.Returns.Succeed

    End Function

    ''' <summary>
    ''' 削除
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Delete学年別供給内訳() As SysConst.Returns
        Using objAccess As New DataAccess
            Using objParam As New DataParam_SQLServer

                '接続下で行う処理
                objParam.Add_In("@iKYOKEY", SysValope.ObjToStr(gctH食品コード.Text).TrimEnd)
                ' Only Succeed maps to Succeed; every other status, Failure included, is reported
                ' as Error.
                Select Case objAccess.SP_Execute("SKYS060S200Delete学年別供給内訳", objParam)
                    Case SysConst.Returns.Succeed
                        Return SysConst.Returns.Succeed

                    Case Else
                        Return SysConst.Returns.Error
                End Select

                '接続終端
            End Using
        End Using
    End Function

    ''' <summary>
    ''' 登録
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Set学年別供給内訳() As SysConst.Returns

        Using objAccess As New DataAccess
            Using objParam As New DataParam_SQLServer

                'パラメータ設定
                Call Sub_DB_SetParam(objParam)

                Select Case objAccess.SP_Execute _
                    ("SKYS060S100Set学年別供給内訳", objParam)
                    Case SysConst.Returns.Succeed
                        Return SysConst.Returns.Succeed
                    Case Else
                        Return SysConst.Returns.Error
                End Select
                '接続終端
            End Using
        End Using

    End Function

    ''' <summary>
    ''' パラメータの設定
    ''' 
    ''' </summary>
    ''' <remarks>2016/01 Add</remarks>
    Private Sub Sub_DB_SetParam(ByRef objParam As DataParam_SQLServer)

        ' The key is converted and then trimmed, matching the trimmed key used by the read, check
        ' and delete calls.
        Dim strKYOKEY As String = SysValope.ObjToStr(gctH食品コード.Text).TrimEnd

        '食品コード
        objParam.Add_In("@iKYOKEY", strKYOKEY)

        '米パン区分
        If gccB米パン区分_パン.Checked = True Then
            ' Exactly one @iKYOBRKBN is added: the first checked option in this order wins, and 0
            ' is sent when none is checked.
            objParam.Add_In("@iKYOBRKBN", 1)            'パン
        ElseIf gccB米パン区分_米飯.Checked = True Then
            objParam.Add_In("@iKYOBRKBN", 2)            '米飯
        ElseIf gccB米パン区分_小麦粉製品.Checked = True Then
            objParam.Add_In("@iKYOBRKBN", 3)            '小麦粉製品
        ElseIf gccB米パン区分_その他.Checked = True Then
            objParam.Add_In("@iKYOBRKBN", 7)            'その他
        Else
            objParam.Add_In("@iKYOBRKBN", 0)            '未設定
        End If
        '供給形態
        If gccB供給形態_学年別.Checked = True Then
            ' Same pattern for @iKYOKEITAI; the codes 1 to 3 match the modes that Sub_SET_COPY
            ' acts on.
            objParam.Add_In("@iKYOKEITAI", 1)           '学年別
        ElseIf gccB供給形態_低中高.Checked = True Then
            objParam.Add_In("@iKYOKEITAI", 2)           '低中高
        ElseIf gccB供給形態_低高.Checked = True Then
            objParam.Add_In("@iKYOKEITAI", 3)           '低高
        Else
            objParam.Add_In("@iKYOKEITAI", 0)           '未設定
        End If

        '供給量
        '共 給 重 量 1.DECIMAL
        objParam.Add_In("@iKYOGNEN1", SysValope.ObjToDec(gcrB供給量1.Text))
        '共 給 重 量 2.DECIMAL
        objParam.Add_In("@iKYOGNEN2", SysValope.ObjToDec(gcrB供給量2.Text))
        '共 給 重 量 3.DECIMAL
        objParam.Add_In("@iKYOGNEN3", SysValope.ObjToDec(gcrB供給量3.Text))
        '共 給 重 量 4.DECIMAL
        objParam.Add_In("@iKYOGNEN4", SysValope.ObjToDec(gcrB供給量4.Text))
        '共 給 重 量 5.DECIMAL
        objParam.Add_In("@iKYOGNEN5", SysValope.ObjToDec(gcrB供給量5.Text))
        '共 給 重 量 6.DECIMAL
        objParam.Add_In("@iKYOGNEN6", SysValope.ObjToDec(gcrB供給量6.Text))

        '小麦粉重量
        '食品規格該当性チェックが「10,40,41」の場合は小麦粉重量を入力に切り替えているため前処理でOKとする
        Select Case PintFODKENKY

            ' The flour weights are sent from the boxes only for these kinds; for example with
            ' PintFODKENKY 40 and box 1 holding 12.5, @iKYOKOMU1 is 12.5, but with 20, or with 0
            ' after a failed lookup, all six are sent as 0 whatever the boxes show.
            Case 10, 40, 41
                ' 食品規格該当性が10,40,41のもの(小麦粉使用量の対象)は小麦粉重量を設定
                '小 麦 粉 重 量 1.DECIMAL
                objParam.Add_In("@iKYOKOMU1", SysValope.ObjToDec(gcnB小麦粉重量1.Value))
                '小 麦 粉 重 量 2.DECIMAL
                objParam.Add_In("@iKYOKOMU2", SysValope.ObjToDec(gcnB小麦粉重量2.Value))
                '小 麦 粉 重 量 3.DECIMAL
                objParam.Add_In("@iKYOKOMU3", SysValope.ObjToDec(gcnB小麦粉重量3.Value))
                '小 麦 粉 重 量 4.DECIMAL
                objParam.Add_In("@iKYOKOMU4", SysValope.ObjToDec(gcnB小麦粉重量4.Value))
                '小 麦 粉 重 量 5.DECIMAL
                objParam.Add_In("@iKYOKOMU5", SysValope.ObjToDec(gcnB小麦粉重量5.Value))
                '小 麦 粉 重 量 6.DECIMAL
                objParam.Add_In("@iKYOKOMU6", SysValope.ObjToDec(gcnB小麦粉重量6.Value))
            Case Else
                ' それ以外の場合は0を設定
                Call objParam.Add_In("@iKYOKOMU1", 0)
                Call objParam.Add_In("@iKYOKOMU2", 0)
                Call objParam.Add_In("@iKYOKOMU3", 0)
                Call objParam.Add_In("@iKYOKOMU4", 0)
                Call objParam.Add_In("@iKYOKOMU5", 0)
                Call objParam.Add_In("@iKYOKOMU6", 0)
        End Select

        '食 品 規 格 1.DECIMAL
        objParam.Add_In("@iKYOKIKSU1", SysValope.ObjToDec(gcnB食品規格1.Value))
        '食 品 規 格 2.DECIMAL
        objParam.Add_In("@iKYOKIKSU2", SysValope.ObjToDec(gcnB食品規格2.Value))
        '食 品 規 格 3.DECIMAL
        objParam.Add_In("@iKYOKIKSU3", SysValope.ObjToDec(gcnB食品規格3.Value))
        '食 品 規 格 4.DECIMAL
        objParam.Add_In("@iKYOKIKSU4", SysValope.ObjToDec(gcnB食品規格4.Value))
        '食 品 規 格 5.DECIMAL
        objParam.Add_In("@iKYOKIKSU5", SysValope.ObjToDec(gcnB食品規格5.Value))
        '食 品 規 格 6.DECIMAL
        objParam.Add_In("@iKYOKIKSU6", SysValope.ObjToDec(gcnB食品規格6.Value))

        '個数
        '個 数 1.DECIMAL
        objParam.Add_In("@iKYOKOSUU1", SysValope.ObjToDec(gcnB個数1.Value))
        '個 数 2.DECIMAL
        objParam.Add_In("@iKYOKOSUU2", SysValope.ObjToDec(gcnB個数2.Value))
        '個 数 3.DECIMAL
        objParam.Add_In("@iKYOKOSUU3", SysValope.ObjToDec(gcnB個数3.Value))
        '個 数 4.DECIMAL
        objParam.Add_In("@iKYOKOSUU4", SysValope.ObjToDec(gcnB個数4.Value))
        '個 数 5.DECIMAL
        objParam.Add_In("@iKYOKOSUU5", SysValope.ObjToDec(gcnB個数5.Value))
        '個 数 6.DECIMAL
        objParam.Add_In("@iKYOKOSUU6", SysValope.ObjToDec(gcnB個数6.Value))

    End Sub

    ''' <summary>
    ''' エラーの場合は色変更を行う
    ''' </summary>
    ''' <param name="objGcEdiror"></param>
    ''' <param name="IsError"></param>
    ''' <remarks></remarks>
    Private Sub Sub_SET_CtrlColor(ByVal objGcEdiror As GrapeCity.Win.Editors.EditBase, ByVal IsError As Boolean)
        ' Error colours and default colours both come from shared colour settings, so each call
        ' fully resets the box to one of the two states.
        If IsError = True Then
            objGcEdiror.BackColor = Color_Err_BackColor
            objGcEdiror.ForeColor = Color_Err_ForeColor
        Else
            objGcEdiror.BackColor = Color_Def_BackColor
            objGcEdiror.ForeColor = Color_Def_ForeColor
        End If

        ' The colours just applied are stored in the shared Color_Tag fields, which are
        ' overwritten on every check call.
        Color_Tag_BackColor = objGcEdiror.BackColor
        Color_Tag_ForeColor = objGcEdiror.ForeColor

    End Sub

    ''' <summary>
    ''' 低中高、低高の場合、それぞれの関連項目をコピーする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_SET_COPY(ByVal int学年 As Integer)

        ' In per-grade mode each grade is independent and nothing is copied.
        If gccB供給形態_学年別.Checked = True Then
            Exit Sub
        End If

        If gccB供給形態_低中高.Checked = True Then

            ' Low/middle/high mode links the pairs 1→2, 3→4 and 5→6; only the first grade of each
            ' pair propagates, so editing grade 2, 4 or 6 copies nothing.
            Select Case int学年
                Case 1
                    gcnB食品規格2.Value = gcnB食品規格1.Value
                    gcnB個数2.Value = gcnB個数1.Value
                    gcnB小麦粉重量2.Value = gcnB小麦粉重量1.Value
                    gcrB供給量2.Text = gcrB供給量1.Text

                Case 3
                    gcnB食品規格4.Value = gcnB食品規格3.Value
                    gcnB個数4.Value = gcnB個数3.Value
                    gcnB小麦粉重量4.Value = gcnB小麦粉重量3.Value
                    gcrB供給量4.Text = gcrB供給量3.Text

                Case 5
                    gcnB食品規格6.Value = gcnB食品規格5.Value
                    gcnB個数6.Value = gcnB個数5.Value
                    gcnB小麦粉重量6.Value = gcnB小麦粉重量5.Value
                    gcrB供給量6.Text = gcrB供給量5.Text

                Case Else
                    Exit Sub
            End Select

        ElseIf gccB供給形態_低高.Checked = True Then

            ' Low/high mode links grade 1 to 2 and 3, and grade 4 to 5 and 6; any other grade
            ' copies nothing, and if no mode is checked at all nothing is copied.
            Select Case int学年
                Case 1
                    gcnB食品規格2.Value = gcnB食品規格1.Value
                    gcnB個数2.Value = gcnB個数1.Value
                    gcnB小麦粉重量2.Value = gcnB小麦粉重量1.Value
                    gcrB供給量2.Text = gcrB供給量1.Text

                    gcnB食品規格3.Value = gcnB食品規格1.Value
                    gcnB個数3.Value = gcnB個数1.Value
                    gcnB小麦粉重量3.Value = gcnB小麦粉重量1.Value
                    gcrB供給量3.Text = gcrB供給量1.Text
                Case 4
                    gcnB食品規格5.Value = gcnB食品規格4.Value
                    gcnB個数5.Value = gcnB個数4.Value
                    gcnB小麦粉重量5.Value = gcnB小麦粉重量4.Value
                    gcrB供給量5.Text = gcrB供給量4.Text

                    gcnB食品規格6.Value = gcnB食品規格4.Value
                    gcnB個数6.Value = gcnB個数4.Value
                    gcnB小麦粉重量6.Value = gcnB小麦粉重量4.Value
                    gcrB供給量6.Text = gcrB供給量4.Text
                Case Else
                    Exit Sub
            End Select

        End If

    End Sub
#End Region

#Region "クリア"
    ''' <summary>
    ''' ヘッダー部のクリア
    ''' </summary>
    Private Sub Sub_CLR_Head(ByVal blnClearKEY As Boolean)

        'キー項目クリア
        If IN_食品コード <> String.Empty Then
            ' A caller-supplied food code survives every clear: it is restored from Pstr食品コード even
            ' when blnClearKEY is False.
            gctH食品コード.Text = Pstr食品コード
        ElseIf blnClearKEY = True Then
            ' With no caller-supplied code, the key is emptied only when blnClearKEY is True;
            ' otherwise the typed key stays.
            gctH食品コード.Text = String.Empty
        End If
        '食品名称
        gcrH食品名.Text = String.Empty
        '食品規格該当性チェック
        PintFODKENKY = 0

        '入力モードを初期化
        Penm処理区分 = ExecuteMode.Ins_Init

    End Sub
#End Region

End Class
