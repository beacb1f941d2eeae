' Validates and loads the menu-entry form: header fields (date, school code, meal type, menu type,
' print range) are checked, grid rows get per-person quantities based on the 水F column, and menu
' data is read and written through ItsAppBase.DataAccess stored procedures. The header checks fill
' form-level fields that later calls rely on. Fnc_CHK_H献立実施日 sets Pdtm献立実施日付, and Fnc_CHK_H学校コード
' sets Pint読込学校コード and Pint合計指定F; the DB functions send these as parameters. Fnc_DB_Get実施人員 stores
' Pint実施人員 and Pint先頭人員, and Fnc_DB_Get献立明細 and Fnc_DB_Set献立明細ファイル send those on, so it has to run
' before them. Each function returns a SysConst.Returns value: cstttnNml for success, cstttnNon
' for no data, anything else for an error. Callers stop at the first result that is not normal.
Imports ItsAppBase
Imports ItsEntity
Imports ItsCustom
Imports ItsV8Tools
Imports ItsControls
Imports GrapeCity.Win.Buttons
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.PlusPak
Imports GrapeCity.ActiveReports


Partial Public Class SKYD300YF0
    Inherits System.Windows.Forms.Form
    '=========================================================================================
    '　処理説明：献立情報入力
    '=========================================================================================
    '✲【スキーマ名】YD
    '✲【プログラム名】献立情報入力
    '=========================================================================================

#Region " Ｗｉｎｄｏｗｓフォームデザイナで生成されたコード "

#End Region

    '-------------------------------------------------------------
    '--  メンバー変数宣言
    '-------------------------------------------------------------
    '                            ' 2:ヘッダー部
    '                            ' 3:Grid部

    '*****************************************************************************************************
    '*  機能    :   終了
    '*  機能説明:   終了処理
    '*****************************************************************************************************
    Private Sub Sub_ACT_終了()
        ' The flag is raised before Close so that anything reading FLG_Gridチェック済 while the form is
        ' closing already sees True; setting it after Close would come too late for that.
        FLG_Gridチェック済 = True   'ここでフラグをONにする

        Me.Close()
    End Sub

    '---------------------------------------------------------------------------------------------------------
    '   切替時チェック
    '---------------------------------------------------------------------------------------------------------
    Private Sub Sub_ACT_切替()
        ' Pint入力群 holds the active input group, 2 for the header and 3 for the grid. Each branch
        ' runs the grid check first and stays in the current group if it fails, then switches the
        ' value to the other group.
        Select Case Pint入力群
            Case 2  'ヘッダー部
                'ボディエラーチェック
                If Fnc_CHK_Body() <> ItsAppBase.SysConst.Returns.cstttnNml Then Exit Sub

                ' CurrentCell is cleared before Sub_SET_GridCellEnabled so enablement can change
                ' without an active cell. The cursor then goes to the 水F cell of row 0, which
                ' needs the grid to hold at least one row.
                Pint入力群 = 3
                gmrGrid.CurrentCell = Nothing
                Sub_SET_GridCellEnabled()
                gmrGrid.Focus()
                gmrGrid.CurrentCell = gmrGrid.Rows(0).Cells("gcn水F")
            Case 3  'Grid部
                'ボディエラーチェック
                If Fnc_CHK_Body() <> ItsAppBase.SysConst.Returns.cstttnNml Then Exit Sub

                ' Going back to the header runs the same reset sequence, so the grid is refocused
                ' on row 0's 水F cell after enablement is recalculated for group 2.
                Pint入力群 = 2

                gmrGrid.CurrentCell = Nothing
                Sub_SET_GridCellEnabled()
                gmrGrid.Focus()
                gmrGrid.CurrentCell = gmrGrid.Rows(0).Cells("gcn水F")
        End Select

        ' Runs after either branch; a failed grid check leaves through Exit Sub before this line.
        SelectText(Me)

    End Sub

    '*****************************************************************************************************
    '*   機能   : Fnc_CHK_Head1 ヘッダ部学校コード・食事区分＆日付部ﾁｪｯｸ
    '*   返り値 : 0 = 正常    以外 = 異常
    '*   機能説明:
    '*****************************************************************************************************
    Private Function Fnc_CHK_Head1(ByVal bln連番入力時 As Boolean) As ItsAppBase.SysConst.Returns
        '献立実施年チェック
        If Fnc_CHK_H献立実施年() <> ItsAppBase.SysConst.Returns.cstttnNml Then Return ItsAppBase.SysConst.Returns.cstttnErr
        '献立実施月チェック
        If Fnc_CHK_H献立実施月() <> ItsAppBase.SysConst.Returns.cstttnNml Then Return ItsAppBase.SysConst.Returns.cstttnErr
        '献立実施日チェック
        If Fnc_CHK_H献立実施日() <> ItsAppBase.SysConst.Returns.cstttnNml Then Return ItsAppBase.SysConst.Returns.cstttnErr
        '学校コードチェック　連番に移動する場合のみ
        If bln連番入力時 Then
            ' The school code is checked only when bln連番入力時 is True. The date checks run first
            ' because the lookup for total codes sends Pdtm献立実施日付, which the day check sets.
            If Fnc_CHK_H学校コード() <> ItsAppBase.SysConst.Returns.cstttnNml Then Return ItsAppBase.SysConst.Returns.cstttnErr
        End If

        '食事区分チェック 
        If Fnc_CHK_H食事区分() <> ItsAppBase.SysConst.Returns.cstttnNml Then Return ItsAppBase.SysConst.Returns.cstttnErr
        '献立区分チェック　連番に移動する場合のみ
        If bln連番入力時 Then
            ' Like the school code, the menu-type range check runs only in the serial-entry case;
            ' with False only year, month, day and meal type are checked.
            If Fnc_CHK_H献立区分() <> ItsAppBase.SysConst.Returns.cstttnNml Then Return ItsAppBase.SysConst.Returns.cstttnErr
        End If

        ' Reached only when every check that ran returned normal. Any failure, including the
        ' school check's cstttnNon for an unregistered school, is passed up as cstttnErr.
        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*   機能   : Fnc_CHK_H献立実施年 献立実施年チェック
    '*   返り値 : 0 = 正常    以外 = 異常
    '*   機能説明:
    '*****************************************************************************************************
    Private Function Fnc_CHK_H献立実施年() As ItsAppBase.SysConst.Returns
        '********************************************************************************
        '日付　チェック
        '********************************************************************************
        '献立実施年　必須入力チェック
        If ObjToInt(gcn献立実施年.Value) = 0 Then
            ' A value that converts to 0 counts as missing; the focus moves to the field so the
            ' user can re-enter it.
            gcn献立実施年.Focus()
            Return ItsAppBase.SysConst.Returns.cstttnErr
        End If

        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*   機能   : Fnc_CHK_H献立実施月 献立実施月チェック
    '*   返り値 : 0 = 正常    以外 = 異常
    '*   機能説明:
    '*****************************************************************************************************
    Private Function Fnc_CHK_H献立実施月() As ItsAppBase.SysConst.Returns
        '献立実施月　必須入力チェック
        If ObjToInt(gcn献立実施月.Value) = 0 Then
            ' Same required-value rule as the year: a month that converts to 0 fails and takes the
            ' focus.
            gcn献立実施月.Focus()
            Return ItsAppBase.SysConst.Returns.cstttnErr
        End If

        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*   機能   : Fnc_CHK_H献立実施日 献立実施日チェック
    '*   返り値 : 0 = 正常    以外 = 異常
    '*   機能説明:
    '*****************************************************************************************************
    Private Function Fnc_CHK_H献立実施日() As ItsAppBase.SysConst.Returns
        Dim intYY As Integer
        Dim intMM As Integer
        Dim intDD As Integer

        '献立実施日　必須入力チェック
        If ObjToInt(gcn献立実施日.Value) = 0 Then
            ' A day of 0 fails here, before any date is built.
            gcn献立実施日.Focus()
            Return ItsAppBase.SysConst.Returns.cstttnErr
        End If

        ' All three fields are read again because the date is built from them; through
        ' Fnc_CHK_Head1 the year and month have already passed their zero checks.
        intYY = ItsAppBase.SysValope.ObjToInt(gcn献立実施年.Value)     '年
        intMM = ItsAppBase.SysValope.ObjToInt(gcn献立実施月.Value)     '月
        intDD = ItsAppBase.SysValope.ObjToInt(gcn献立実施日.Value)     '日

        '日付変換
        If ItsAppBase.SysValope.V8IntTryToDate(intYY, intMM, intDD, Pdtm献立実施日付) <> ItsAppBase.SysConst.Returns.cstttnNml Then    '正常終了は0
            ' When V8IntTryToDate rejects the combination, the shared date is reset to #1/1/1900#
            ' so later DB calls do not reuse a date from an earlier entry. Focus goes to the year,
            ' the first of the three fields.
            Pdtm献立実施日付 = #1/1/1900#
            gcn献立実施年.Focus()
            Return ItsAppBase.SysConst.Returns.cstttnErr
        End If

        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*   機能   : Fnc_CHK_H学校コードチェック ヘッダ部学校コードチェック
    '*   返り値 : 0 = 正常    以外 = 異常
    '*   機能説明:
    '*****************************************************************************************************
    Private Function Fnc_CHK_H学校コード() As ItsAppBase.SysConst.Returns
        Dim intSCHCODE As Integer

        intSCHCODE = ObjToInt(gcn学校コード.Value)
        ' The name label is cleared first, so a failed check leaves it blank instead of showing
        ' the previous school.
        gct学校名.Text = String.Empty

        ' Pint読込学校コード starts as the entered code and Pint合計指定F as 0. Both are overwritten below
        ' only for codes defined in enm合計学校コード.
        Pint読込学校コード = intSCHCODE
        Pint合計指定F = 0
        '学校コード存在チェック
        If [Enum].IsDefined(GetType(enm合計学校コード), intSCHCODE) Then
            ' A code that is a member of enm合計学校コード shows the member name in 【】 instead of a
            ' master name. The code used for reading is then replaced by the smallest school code
            ' the procedure returns for it.
            gct学校名.Text = "【" & ObjToStr([Enum].ToObject(GetType(enm合計学校コード), intSCHCODE)).TrimEnd() & "】"
            ' When no row is found or the lookup fails, the check fails.
            If Fnc_DB_Get最小学校コード(Pint読込学校コード) <> ItsAppBase.SysConst.Returns.cstttnNml Then
                ' Fnc_DB_Get最小学校コード sets its ByRef target to 0 first, so after this failure
                ' Pint読込学校コード is 0.
                gcn学校コード.Focus()
                Return ItsAppBase.SysConst.Returns.cstttnErr
            End If
            ' 1 marks the total case; Fnc_DB_Get実施人員, Fnc_DB_Get献立明細 and Fnc_DB_Set献立明細ファイル pass
            ' it to their procedures.
            Pint合計指定F = 1
        Else    '通常の学校の場合
            ' Both lookup objects are disposed by Using even when a Return leaves the Select
            ' early.
            Using objFDSCHOOLHD As New FDSCHOOLHD
                Using objMaster As New Master

                    '学校コードFDSCHOOLHD存在チェック
                    Select Case objMaster.GetFDSCHOOLHD(intSCHCODE, objFDSCHOOLHD)
                        Case ItsAppBase.SysConst.Returns.cstttnNml
                            gct学校名.Text = objFDSCHOOLHD.SCHSCHNM
                        ' An unregistered school returns cstttnNon with a guidance message. Any
                        ' other lookup failure returns cstttnErr with no message and no focus
                        ' change.
                        Case ItsAppBase.SysConst.Returns.cstttnNon
                            gcn学校コード.Focus()
                            gcf操作案内1.Text = "指定した学校はマスタ未登録です。   再入力"
                            Return ItsAppBase.SysConst.Returns.cstttnNon
                        Case Else
                            Return ItsAppBase.SysConst.Returns.cstttnErr
                    End Select
                End Using
            End Using
        End If

        '---------------------------------------------------------------------------------------------------
        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*   機能   : Fnc_CHK_H食事区分 食事区分チェック
    '*   返り値 : 0 = 正常    以外 = 異常
    '*   機能説明:
    '*****************************************************************************************************
    Private Function Fnc_CHK_H食事区分() As ItsAppBase.SysConst.Returns
        Dim int食事区分 As Integer

        int食事区分 = ObjToInt(gcn食事区分.Value)
        ' Cleared first so an out-of-range value leaves the label empty.
        gct食事区分名.Text = String.Empty

        ' Only 1 to 3 pass, and the label shows the enm食事区分 member name for that value. For
        ' example, 2 shows the name of the member whose value is 2, while 0 or 4 returns an error
        ' without moving focus.
        If int食事区分 >= 1 AndAlso int食事区分 <= 3 Then
            gct食事区分名.Text = [Enum].GetName(GetType(enm食事区分), int食事区分)
        Else
            Return ItsAppBase.SysConst.Returns.cstttnErr
        End If

        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*   機能   : Fnc_CHK_H献立区分 献立区分チェック
    '*   返り値 : 0 = 正常    以外 = 異常
    '*   機能説明:
    '*****************************************************************************************************
    Private Function Fnc_CHK_H献立区分() As ItsAppBase.SysConst.Returns
        Dim int献立区分 As Integer

        int献立区分 = ObjToInt(gcn献立区分.Value)

        ' The bounds come from the input control's own MinValue and MaxValue, so changing the
        ' control's range changes what this check accepts.
        If int献立区分 < gcn献立区分.MinValue OrElse int献立区分 > gcn献立区分.MaxValue Then
            Return ItsAppBase.SysConst.Returns.cstttnErr
        End If

        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*   機能   : メニューセレクト 印刷範囲
    '*   返り値 : 0 = 正常    以外 = 異常
    '*   機能説明:
    '*****************************************************************************************************
    Private Function Fnc_CHK_Head3() As ItsAppBase.SysConst.Returns
        ' Only the TO check runs here; it compares TO against FR.
        If Fnc_CHK_H印刷範囲TO() <> ItsAppBase.SysConst.Returns.cstttnNml Then
            Return ItsAppBase.SysConst.Returns.cstttnErr
        End If

        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*   機能   : Fnc_CHK_H印刷範囲TO 印刷範囲TOチェック
    '*   返り値 : 0 = 正常    以外 = 異常
    '*   機能説明:
    '*****************************************************************************************************
    Private Function Fnc_CHK_H印刷範囲TO() As ItsAppBase.SysConst.Returns
        Dim int印刷範囲FR As Integer
        Dim int印刷範囲TO As Integer

        int印刷範囲FR = ObjToInt(gcn印刷範囲FR.Value)
        int印刷範囲TO = ObjToInt(gcn印刷範囲TO.Value)

        ' For example, FR 120 with TO 80 fails and puts the focus on FR, while FR 80 with TO 80
        ' passes as a one-code range.
        If int印刷範囲FR > int印刷範囲TO Then
            gcn印刷範囲FR.Focus()
            gcf操作案内1.Text = "指定された学校コードの範囲がおかしい。"
            Return ItsAppBase.SysConst.Returns.cstttnErr
        End If

        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*   機能   : Fnc_CHK_Body Gridチェック
    '*   返り値 : 0 = 正常    以外 = 異常
    '*   機能説明:
    '*****************************************************************************************************
    Private Function Fnc_CHK_Body() As ItsAppBase.SysConst.Returns
        Dim i As Integer

        ' CommitEdit moves a value still in the cell editor into the cell first, so the check sees
        ' what the user just typed.
        gmrGrid.CommitEdit()

        'Grid部入力チェック
        For i = 0 To gmrGrid.RowCount - 1
            ' Fnc_CHK_G水F returns normal on every path, so the loop visits every row and applies
            ' the water setting to each changed row.
            If Fnc_CHK_G水F(i) <> ItsAppBase.SysConst.Returns.cstttnNml Then Return ItsAppBase.SysConst.Returns.cstttnErr
        Next

        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*  機能    :Fnc_CHK_G水F
    '*  返り値  :0 = 正常     以外 = 異常
    '*  機能説明:
    '*****************************************************************************************************
    Private Function Fnc_CHK_G水F(ByVal intRIndex As Integer) As ItsAppBase.SysConst.Returns
        With gmrGrid.Rows(intRIndex)

            ' The cell's Style.Tag holds the 水F value last applied to the row. Comparing it with
            ' the current value shows whether the user changed it since the last check.
            Dim celCurrent As Cell = .Item("gcn水F")
            Dim intValue As Integer = ObjToInt(celCurrent.Value)
            Dim intTagValue As Integer = ObjToInt(celCurrent.Style.Tag)
            Dim intSingleFlgValue As Integer = 0
            ' The grid's DataSource is taken as a DataTable, and its row is read at the same index
            ' as the grid row.
            Using dttData As DataTable = gmrGrid.DataSource
                Dim drData As DataRow = dttData.Rows(intRIndex)
                intSingleFlgValue = ObjToInt(drData("単独食品F"))

                ' Only a changed value causes work. For example, value 1 with Tag 0 and 単独食品F 0
                ' copies 一人当配給量水あり into 一人当配給量 and sets Tag to 1, so the next call finds them
                ' equal and skips the row.
                If intValue <> intTagValue Then
                    ' The Tag holds the marker CintTagErr_数値コード while the row is updated and gets
                    ' the applied value only at the end.
                    celCurrent.Style.Tag = CintTagErr_数値コード
                    ' A row with 単独食品F = 1 is forced back to 0 whatever was entered, so it always
                    ' takes the 水なし quantity.
                    If intSingleFlgValue = 1 Then
                        intValue = 0
                        celCurrent.Value = intValue
                    End If
                    Try
                        drData.BeginEdit()
                        ' 0 selects the 水なし quantity and any other value the 水あり one. EndEdit sits
                        ' in Finally so the row edit is closed even if the copy throws.
                        If intValue = 0 Then
                            drData("一人当配給量") = drData("一人当配給量水なし")
                        Else
                            drData("一人当配給量") = drData("一人当配給量水あり")
                        End If
                    Finally
                        drData.EndEdit()
                    End Try
                    celCurrent.Style.Tag = intValue
                End If
            End Using


        End With

        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*  機能    :   select MIN(SDKYMD) from FDSYUUKDH 
    '*  返り値  :   0 : ＯＫ    以外:ＮＧ
    '*  機能説明:   表作成日付取得
    '*****************************************************************************************************
    Private Function Fnc_DB_Get最小日付(ByVal dtm対象日付 As Date, ByRef dtm最小日付 As Date) As ItsAppBase.SysConst.Returns
        ' Set up front so the output holds #1/1/1900# on the no-data and error paths as well.
        dtm最小日付 = #1/1/1900#

        Using objDB As New ItsAppBase.DataAccess(ItsAppBase.DataAccess.DBConnection.DB2)
            Using objParam As New ItsAppBase.DataParam_SQLServer
                objParam.Add_In("@i対象日付", dtm対象日付)

                Using dttData As DataTable = New DataTable
                    ' Only row 0 is read on success. If SDKYMD there cannot be converted, the
                    ' result is still cstttnNml but the date stays #1/1/1900#, so callers have to
                    ' look at the date as well as the status.
                    Select Case objDB.SP_GetData("SKYD300YS800Get最小日付", objParam, dttData)
                        Case ItsAppBase.SysConst.Returns.cstttnNml
                            With dttData
                                If ObjTryToDate(.Rows(0).Item("SDKYMD"), dtm最小日付) <> SysConst.Returns.cstttnNml Then
                                    dtm最小日付 = #1/1/1900#
                                End If
                            End With

                        Case ItsAppBase.SysConst.Returns.cstttnNon
                            Return ItsAppBase.SysConst.Returns.cstttnNon
                        Case Else
                            Return ItsAppBase.SysConst.Returns.cstttnErr
                    End Select
                End Using
            End Using
        End Using

        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*  機能    :   select min(SDKCODE) from FDS0500
    '*  返り値  :   0 : ＯＫ    以外:ＮＧ
    '*  機能説明:   献立情報のある最小の学校コードを取得する。
    '*****************************************************************************************************
    Private Function Fnc_DB_Get最小学校コード(ByRef int学校コード As Integer) As ItsAppBase.SysConst.Returns
        ' Reset first, so the ByRef target, which Fnc_CHK_H学校コード passes as Pint読込学校コード, is 0 after
        ' no data or an error.
        int学校コード = 0

        Using objDB As New ItsAppBase.DataAccess(ItsAppBase.DataAccess.DBConnection.DB2)
            Using objParam As New ItsAppBase.DataParam_SQLServer
                ' The entered code and Pdtm献立実施日付 are sent, so the day check must already have set
                ' the date; only SDKCODE from the first row is used.
                objParam.Add_In("@i学校コード", ObjToInt(gcn学校コード.Value))
                objParam.Add_In("@i献立実施日付", Pdtm献立実施日付)
                Using dttData As DataTable = New DataTable
                    Select Case objDB.SP_GetData("SKYD300YS000Get最小学校コード", objParam, dttData)
                        Case ItsAppBase.SysConst.Returns.cstttnNml
                            int学校コード = ObjToInt(dttData.Rows(0).Item("SDKCODE"))

                        Case ItsAppBase.SysConst.Returns.cstttnNon
                            Return ItsAppBase.SysConst.Returns.cstttnNon
                        Case Else
                            Return ItsAppBase.SysConst.Returns.cstttnErr
                    End Select
                End Using
            End Using
        End Using

        '---------------------------------------------------------------------------------------------------
        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*  機能    :   select min(SDKKCODE) from FDS0500
    '*  返り値  :   0 : ＯＫ    以外:ＮＧ
    '*  機能説明:   献立情報のある最小の献立コードを取得する。
    '*****************************************************************************************************
    Private Function Fnc_DB_Get最小献立コード(ByRef int献立コード As Integer, ByRef str献立名 As String) As ItsAppBase.SysConst.Returns
        ' Both outputs are reset so the no-data and error paths return 0 and an empty name.
        int献立コード = 0
        str献立名 = String.Empty

        Using objDB As New DataAccess(ItsAppBase.DataAccess.DBConnection.DB2)
            Using objParam As New DataParam_SQLServer
                ' The keys are the current date, the read school code (the smallest one for a
                ' total code), and the meal type, menu type and serial fields. Only the first
                ' row's SDKKCODE and SDKKONNM are taken.
                objParam.Add_In("@i献立実施日付", Pdtm献立実施日付)
                objParam.Add_In("@i学校コード", Pint読込学校コード)
                objParam.Add_In("@i食事区分", ObjToInt(gcn食事区分.Value))
                objParam.Add_In("@i献立区分", ObjToInt(gcn献立区分.Value))
                objParam.Add_In("@i連番", ObjToInt(gcn連番.Value))

                Using dttData As DataTable = New DataTable
                    Select Case objDB.SP_GetData("SKYD300YS100Get最小献立コード", objParam, dttData)
                        Case ItsAppBase.SysConst.Returns.cstttnNml
                            int献立コード = ObjToInt(dttData.Rows(0).Item("SDKKCODE"))
                            str献立名 = ObjToStr(dttData.Rows(0).Item("SDKKONNM"))

                        Case ItsAppBase.SysConst.Returns.cstttnNon
                            Return ItsAppBase.SysConst.Returns.cstttnNon
                        Case Else
                            Return ItsAppBase.SysConst.Returns.cstttnErr
                    End Select
                End Using
            End Using
        End Using

        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*  機能    :   指定された献立情報を取得する
    '*  返り値  :   0 : ＯＫ    以外:ＮＧ
    '*  機能説明:   fdsyukah,fdsyukal,fdsyukah2,fdsyukal2
    '*             ＋   0500,mdsyukal
    '*****************************************************************************************************
    Private Function Fnc_DB_Get学校別日別献立(ByVal bln印刷範囲 As Boolean) As ItsAppBase.SysConst.Returns
        Using objDB As New DataAccess(ItsAppBase.DataAccess.DBConnection.DB2)
            Using objParam As New DataParam_SQLServer

                ' With True, the search covers the school-code range FR..TO and sends the school,
                ' menu-type and serial keys as 0. With False, it sends the single-school keys and
                ' the range as 0; @i印刷範囲F tells the procedure which set applies.
                If bln印刷範囲 = True Then
                    objParam.Add_In("@i印刷範囲F", 1)
                    objParam.Add_In("@i献立実施日付", Pdtm献立実施日付)
                    objParam.Add_In("@i学校コード", 0)
                    objParam.Add_In("@i食事区分", ObjToInt(gcn食事区分.Value))
                    objParam.Add_In("@i献立区分", 0)
                    objParam.Add_In("@i連番", 0)
                    objParam.Add_In("@i印刷範囲FR", ObjToInt(gcn印刷範囲FR.Value))
                    objParam.Add_In("@i印刷範囲TO", ObjToInt(gcn印刷範囲TO.Value))
                Else
                    objParam.Add_In("@i印刷範囲F", 0)
                    objParam.Add_In("@i献立実施日付", Pdtm献立実施日付)
                    objParam.Add_In("@i学校コード", Pint読込学校コード)
                    objParam.Add_In("@i食事区分", ObjToInt(gcn食事区分.Value))
                    objParam.Add_In("@i献立区分", ObjToInt(gcn献立区分.Value))
                    objParam.Add_In("@i連番", ObjToInt(gcn連番.Value))
                    objParam.Add_In("@i印刷範囲FR", 0)
                    objParam.Add_In("@i印刷範囲TO", 0)
                End If

                Using dttData As DataTable = New DataTable
                    ' Only the status code reaches the caller, since the rows read into dttData
                    ' are dropped when the Using ends. The call therefore acts as an existence
                    ' check that returns the procedure's result as is.
                    Return objDB.SP_GetData("SKYD300YS200Get学校別日別献立", objParam, dttData)
                End Using
            End Using
        End Using
    End Function

    '*****************************************************************************************************
    '*  機能    :   指定された献立の実施人数を取得する
    '*  返り値  :   0 : ＯＫ    以外:ＮＧ
    '*  機能説明:   
    '*****************************************************************************************************
    Private Function Fnc_DB_Get実施人員() As ItsAppBase.SysConst.Returns
        ' Both counts are zeroed first, so a no-data result returns normal with 0 people rather
        ' than cstttnNon as the other readers do.
        Pint実施人員 = 0        '初期化してから取得
        Pint先頭人員 = 0

        Using objDb As New ItsAppBase.DataAccess(ItsAppBase.DataAccess.DBConnection.DB2)
            Using objParam As New ItsAppBase.DataParam_SQLServer

                ' Both the entered school code and Pint読込学校コード are sent, with Pint合計指定F telling
                ' whether the entered code is a total code. For a normal school both hold the same
                ' value set by the school check.
                objParam.Add_In("@i合計指定F", Pint合計指定F)
                objParam.Add_In("@i献立実施日付", Pdtm献立実施日付)
                objParam.Add_In("@i学校コード", ObjToInt(gcn学校コード.Value))
                objParam.Add_In("@i先頭学校コード", Pint読込学校コード)
                objParam.Add_In("@i食事区分", ObjToInt(gcn食事区分.Value))
                objParam.Add_In("@i献立区分", ObjToInt(gcn献立区分.Value))
                objParam.Add_In("@i連番", ObjToInt(gcn連番.Value))

                ' The current field values go in as the output parameters' initial values, and the
                ' results are read back from objParam after the call.
                objParam.Add_Out("@o実施人員", Pint実施人員, SqlDbType.Int)
                objParam.Add_Out("@o先頭人員", Pint先頭人員, SqlDbType.Int)
                Select Case objDb.SP_Execute("SKYD300YS300Get実施人数", objParam)
                    Case ItsAppBase.SysConst.Returns.cstttnNml
                        Pint実施人員 = ObjToInt(objParam.Item("@o実施人員").Value)
                        Pint先頭人員 = ObjToInt(objParam.Item("@o先頭人員").Value)

                    ' No data is not an error here: the counts stay 0 and the method falls through
                    ' to return normal.
                    Case ItsAppBase.SysConst.Returns.cstttnNon

                    Case Else
                        Return ItsAppBase.SysConst.Returns.cstttnErr

                End Select
            End Using
        End Using
        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*  機能    :   指定された献立情報の献立と食材を取得する
    '*  返り値  :   0 : ＯＫ    以外:ＮＧ
    '*  機能説明:   fdsyukah,fdsyukal,fdsyukah2,fdsyukal2
    '*             ＋   0500,mdsyukal
    '*****************************************************************************************************
    Private Function Fnc_DB_Get献立明細() As ItsAppBase.SysConst.Returns
        ' Constructed without a connection argument, unlike the readers above that pass
        ' DBConnection.DB2.
        Using objDB As New DataAccess
            Using objParam As New DataParam_SQLServer
                objParam.Add_In("@i献立実施日付", Pdtm献立実施日付)
                objParam.Add_In("@i学校コード", Pint読込学校コード)
                objParam.Add_In("@i食事区分", ObjToInt(gcn食事区分.Value))
                objParam.Add_In("@i献立区分", ObjToInt(gcn献立区分.Value))
                objParam.Add_In("@i連番", ObjToInt(gcn連番.Value))
                objParam.Add_In("@i合計指定F", Pint合計指定F)
                ' These counts come from Fnc_DB_Get実施人員, which must run first for them to match
                ' the current keys.
                objParam.Add_In("@i実績人数", Pint実施人員)
                objParam.Add_In("@i先頭人数", Pint先頭人員)

                Using dttData As DataTable = New DataTable
                    Select Case objDB.SP_GetData("SKYD300YS400Get献立明細", objParam, dttData)
                        Case ItsAppBase.SysConst.Returns.cstttnNml
                            ' The grid is filled only on a normal read; on no data or an error the
                            ' display is left as it was.
                            Sub_SET_Display(dttData)

                        Case ItsAppBase.SysConst.Returns.cstttnNon
                            Return ItsAppBase.SysConst.Returns.cstttnNon
                        Case Else
                            Return ItsAppBase.SysConst.Returns.cstttnErr
                    End Select
                End Using
            End Using
        End Using

        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

    '*****************************************************************************************************
    '*  機能    :   指定された献立情報を登録する
    '*  返り値  :   0 : ＯＫ    以外:ＮＧ
    '*  機能説明:   学校別日別献立ファイル（FDSYUKAH,FDSYUKAL）
    '*****************************************************************************************************
    Private Function Fnc_DB_Set献立明細ファイル() As ItsAppBase.SysConst.Returns
        ' The grid's whole DataTable is sent as @iDATA, including the quantities set by
        ' Fnc_CHK_G水F. Fnc_CHK_Body has to run first for water changes to be written.
        Dim dttData As DataTable = gmrGrid.DataSource

        Using objDB As New ItsAppBase.DataAccess
            Using objParam As New ItsAppBase.DataParam_SQLServer

                objParam.Add_In("@i献立実施日付", Pdtm献立実施日付)
                ' The entered school code is written, not Pint読込学校コード, together with Pint合計指定F and
                ' Pint実施人員 from the earlier steps.
                objParam.Add_In("@i学校コード", ObjToInt(gcn学校コード.Value))
                objParam.Add_In("@i食事区分", ObjToInt(gcn食事区分.Value))
                objParam.Add_In("@i献立コード", ObjToInt(gcn献立コード.Value))
                objParam.Add_In("@i献立区分", ObjToInt(gcn献立区分.Value))
                objParam.Add_In("@i連番", ObjToInt(gcn連番.Value))
                objParam.Add_In("@i合計指定F", Pint合計指定F)
                objParam.Add_In("@i実施人員", Pint実施人員)

                objParam.Add_In("@iDATA", dttData)

                Select Case objDB.SP_Execute("SKYD300YS500Set学校別日別献立", objParam)
                    Case ItsAppBase.SysConst.Returns.cstttnNml
                        Return ItsAppBase.SysConst.Returns.cstttnNml

                    ' Any result other than normal, including no data, is reported as an error.
                    Case Else
                        Return ItsAppBase.SysConst.Returns.cstttnErr
                End Select
            End Using
        End Using
    End Function

    '*****************************************************************************************************
    '*  機能    :   残菜按分表の作成（学校毎）
    '*  返り値  :   0 : ＯＫ    以外:ＮＧ
    '*  機能説明:   その日の指定の学校の献立の残菜按分表を作成する
    '*****************************************************************************************************
    Private Function Fnc_DB_Get残菜按分表(ByRef dttData As DataTable) As ItsAppBase.SysConst.Returns
        Using objDB As New ItsAppBase.DataAccess(ItsAppBase.DataAccess.DBConnection.DB2)
            Using objParam As New ItsAppBase.DataParam_SQLServer

                objParam.Add_In("@i献立実施日付", Pdtm献立実施日付)
                objParam.Add_In("@i印刷範囲FR", ObjToInt(gcn印刷範囲FR.Value))
                objParam.Add_In("@i印刷範囲TO", ObjToInt(gcn印刷範囲TO.Value))
                objParam.Add_In("@i食事区分", ObjToInt(gcn食事区分.Value))
                ' Pint処理区分 is passed through unchanged, and the FR..TO range selects the schools.
                objParam.Add_In("@i処理区分", Pint処理区分)

                ' chk合計作成 picks the procedure: checked reads the totalled table (YS700), unchecked
                ' the per-school table (YS600). Both fill the caller's DataTable through the ByRef
                ' parameter.
                Select Case If(chk合計作成.Checked,
                                objDB.SP_GetData("SKYD300YS700Get残菜按分表合計", objParam, dttData),
                                objDB.SP_GetData("SKYD300YS600Get残菜按分表", objParam, dttData))

                    ' A normal read leaves the rows in dttData for the caller and falls through to
                    ' return cstttnNml.
                    Case ItsAppBase.SysConst.Returns.cstttnNml

                    Case ItsAppBase.SysConst.Returns.cstttnNon
                        Return ItsAppBase.SysConst.Returns.cstttnNon
                    Case Else
                        Return ItsAppBase.SysConst.Returns.cstttnErr
                End Select
            End Using
        End Using

        Return ItsAppBase.SysConst.Returns.cstttnNml
    End Function

End Class
