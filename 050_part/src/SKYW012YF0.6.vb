' Loads, edits and saves order rows ("発注データ") for the form's grid through stored procedures.
' Fnc_DB_Read発注データ builds a date range and filters from the header and the shared parameter
' objects, then hands the result to Sub_SET_Display, which tidies "納入時間" and binds the table to
' gmrGrid. On save, Fnc_DB_Set発注データ更新 copies the grid's table and runs it through Sub_SET_更新用テーブル
' and Sub_SET_Null補完, which drop the trailing blank row, normalise dates, add key columns and
' queued deletions, and replace nulls, before sending it as one table parameter. The other lookups
' fill ByRef outputs from the first result row, and the remaining subs reset the header and body
' and set button states from where focus lies.
Imports System.Data
Imports ItsAppBase
Imports ItsAppBase.DB
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysValope
Imports ItsEntity
Imports ItsCustom
Imports ItsControls
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Spreads
Imports GrapeCity.Win.ValidationProvider

Partial Public Class SKYW012YF0
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' 指定された納入先コードのValidate処理を行う
    ''' </summary>
    ''' <param name="intRowIndex">行INDEX</param>
    ''' <param name="blnDspMessage">メッセージ表示区分</param>
    ''' <param name="bln直送区分書換">直送区分書換区分</param>
    Private Function Fnc_CHK_B納入先コード(ByVal intRowIndex As Integer, ByVal blnDspMessage As Boolean, ByVal bln直送区分書換 As Boolean) As Returns

        ' The result starts as SUCCESS, so a zero code, or a code found in either master, ends as
        ' SUCCESS; only a code missing from both masters returns FAILURE.
        Dim rtn As Returns = Returns.SUCCESS
        ' A blank or non-numeric cell is read as 0 by ObjToInt and takes the "not entered" branch
        ' below.
        Dim intNouCod As Integer = ObjToInt(gmrGrid.Rows(intRowIndex).Cells("gcn納入先コード").Value)

        If bln直送区分書換 = True Then
            ' "gcn直送区分" is cleared first so that a zero code leaves it at 0; it is set back to 1
            ' only when a master lookup succeeds.
            gmrGrid.Rows(intRowIndex).Cells("gcn直送区分").Value = 0
        End If

        'エラー初期化
        gmrGrid.Rows(intRowIndex).Cells("gct納入先名").Value = String.Empty

        ' The guide text is reset to the neutral message before checking, and is replaced only
        ' when the code is rejected.
        If blnDspMessage = True Then
            gcr案内メッセージ.Text = "明細の項目を訂正できます。"
        End If
        ' Zero means "not entered". It is accepted and shows the Cstr納入先名_未入力 text instead of a
        ' name.
        If intNouCod = 0 Then
            gmrGrid.Rows(intRowIndex).Cells("gct納入先名").Value = Cstr納入先名_未入力
            rtn = Returns.SUCCESS
        Else

            'Cuマスタークラス用意
            Using objCuMas As New ItsCustom.Master

                'Entityクラス用意
                Using objEnt As New ItsEntity.FDSCHOOLHD

                    '指定された納入先の存在をチェックする
                    rtn = objCuMas.GetFDSCHOOLHD(intNouCod, objEnt)
                    ' A return of 0 from GetFDSCHOOLHD means the code was found in the school
                    ' master. Any other value falls through to the second master.
                    If rtn = 0 Then

                        'データ設定
                        gmrGrid.Rows(intRowIndex).Cells("gct納入先名").Value = objEnt.SCHSCHNM.Trim

                        ' "gcn直送区分" is rewritten only when the caller asked for it, so callers can
                        ' check a code without changing the flag.
                        If bln直送区分書換 = True Then
                            gmrGrid.Rows(intRowIndex).Cells("gcn直送区分").Value = 1
                        End If

                    Else

                        ' 学校マスタになければSIRマスタを参照し、出荷先を検索する
                        Using objEnt2 As New ItsEntity.FDSIRMST

                            ' The same code is searched again, this time in the FDSIRMST master,
                            ' so a code found in either master is accepted.
                            rtn = objCuMas.GetFDSIRMST(intNouCod, objEnt2)
                            If rtn = 0 Then

                                '出荷先をセットする
                                gmrGrid.Rows(intRowIndex).Cells("gct納入先名").Value = objEnt2.SIRRYAKUNM.Trim
                                '直送区分セット
                                If bln直送区分書換 = True Then
                                    ' A code found only in the FDSIRMST master sets the same flag
                                    ' value of 1 as a school-master match.
                                    gmrGrid.Rows(intRowIndex).Cells("gcn直送区分").Value = 1
                                End If

                            Else
                                ' The name cell shows the error marker, so the bad row stays
                                ' visible even when no message is displayed.
                                gmrGrid.Rows(intRowIndex).Cells("gct納入先名").Value = Cstrエラー表示
                                If blnDspMessage = True Then
                                    gcr案内メッセージ.Text = "納入先が違います。再入力して下さい。"
                                End If
                                ' The method returns here, inside the Using blocks; both entities
                                ' and the master object are still disposed.
                                Return Returns.FAILURE
                            End If
                        End Using
                    End If
                End Using
            End Using
            ' Resets rtn, so a non-zero result left by the first lookup is not returned after the
            ' second lookup succeeded.
            rtn = Returns.SUCCESS
        End If

        Return rtn

    End Function

    ''' <summary>
    ''' Ｐ）発注データの内容をDBから読み込む
    ''' </summary>
    Private Function Fnc_DB_Read発注データ() As Returns

        'OUTパラメータセット用定義
        Dim rtn As Returns

        '使用するデータアクセスクラスインスタンス
        Using daTARGET As New DataAccess()


            '実行SPパラメータ
            Using cmnPara As New DataParam_SQLServer()

                Dim dtm使用日FR As Date
                Dim dtm使用日TO As Date

                ' When the date-range controls are shown, the user's range is used. Otherwise the
                ' range is the whole month given by PARYY2 and PARMM2.
                If cnt使用日.Visible = True Then
                    If ObjTryToDate(gcd使用日FR.Value, dtm使用日FR) <> Returns.SUCCESS Then
                        ' An empty or invalid date becomes Pdtm最小日付 instead of making the read
                        ' fail.
                        dtm使用日FR = Pdtm最小日付
                    End If

                    If ObjTryToDate(gcd使用日TO.Value, dtm使用日TO) <> Returns.SUCCESS Then
                        dtm使用日TO = Pdtm最小日付
                    End If
                Else
                    If V8IntTryToDate(Pobjパラメータ00.PARYY2, Pobjパラメータ00.PARMM2, dtm使用日FR) <> Returns.SUCCESS Then
                        dtm使用日FR = Pdtm最小日付
                    End If
                    ' The month is widened to full calendar bounds, so for a 30-day month FR
                    ' becomes day 1 and TO becomes day 30.
                    dtm使用日FR = DateGetFirstOfMonth(dtm使用日FR)
                    dtm使用日TO = DateGetEndOfMonth(dtm使用日FR)
                End If

                ' Clears the parameter list before any Add_In call, so only the parameters added
                ' here reach the procedure.
                cmnPara.Item.Clear()
                ' Penm実行区分 and the parameter-object values are passed as they are, while the
                ' header controls go through ObjToInt or Trim, so a blank control is sent as 0 or
                ' as an empty string.
                cmnPara.Add_In("@i実行区分", Penm実行区分)
                cmnPara.Add_In("@i対象区分", ObjToInt(gcn対象区分.Value))
                cmnPara.Add_In("@iグループ", ObjToInt(gcnグループ.Value))
                cmnPara.Add_In("@i学校コード", ObjToInt(gcn学校コード.Value))
                cmnPara.Add_In("@i使用日FR", dtm使用日FR)
                cmnPara.Add_In("@i使用日TO", dtm使用日TO)
                cmnPara.Add_In("@i食品コードFR", gct食品コードFR.Text.Trim)
                cmnPara.Add_In("@i食品コードTO", gct食品コードTO.Text.Trim)
                cmnPara.Add_In("@i見積分類FR", ObjToInt(gcn見積分類FR.Value))
                cmnPara.Add_In("@i見積分類TO", ObjToInt(gcn見積分類TO.Value))
                cmnPara.Add_In("@i仕入先コード", ObjToInt(gcn仕入先コード.Value))
                cmnPara.Add_In("@iグループ運用区分", ObjToInt(Pobjパラメータ00.PARCTL))
                cmnPara.Add_In("@i発注パターン区分", Pobjパラメータ00.PARHACPTN)
                cmnPara.Add_In("@i週発注区分", Pobjパラメータ01.PARKBN8)

                Using dttData As New DataTable
                    rtn = daTARGET.SP_GetData("SKYW012YS000Get発注データ", cmnPara, dttData)

                    ' WARNING is handled like SUCCESS, so an empty result still binds an empty
                    ' table and the method returns SUCCESS.
                    Select Case rtn

                        Case Returns.SUCCESS,
                            Returns.WARNING

                            Call Sub_SET_Display(dttData)

                        Case Else
                            ' Only a failure from the data layer gives FAILURE; the grid is then
                            ' left as it was.
                            Return Returns.FAILURE

                    End Select
                End Using
            End Using
        End Using

        Return Returns.SUCCESS

    End Function

    ''' <summary>
    ''' 発注データの内容をDBから読み込み、使用日範囲を取得する
    ''' </summary>
    ''' <param name="dtm使用日FR">使用日FR</param>
    ''' <param name="dtm使用日TO">使用日TO</param>
    Private Function Fnc_DB_Get使用日範囲(ByRef dtm使用日FR As Date, ByRef dtm使用日TO As Date) As Returns

        ' Both outputs are set to Pdtm最小日付 first, so a WARNING or FAILURE return still gives the
        ' caller defined dates.
        dtm使用日FR = Pdtm最小日付
        dtm使用日TO = Pdtm最小日付

        'OUTパラメータセット用定義
        Dim rtn As Returns

        '使用するデータアクセスクラスインスタンス
        Using objDA As New DataAccess()

            '実行SPパラメータ
            Using cmnPara As New DataParam_SQLServer()

                Dim dtm翌月範囲FR As Date
                Dim dtm翌月範囲TO As Date
                ' The range sent to the procedure is the whole month built from PARYY2 and PARMM2,
                ' worked out the same way as in Fnc_DB_Read発注データ.
                If V8IntTryToDate(Pobjパラメータ00.PARYY2, Pobjパラメータ00.PARMM2, dtm翌月範囲FR) <> Returns.SUCCESS Then
                    dtm翌月範囲FR = Pdtm最小日付
                End If
                dtm翌月範囲FR = DateGetFirstOfMonth(dtm翌月範囲FR)
                dtm翌月範囲TO = DateGetEndOfMonth(dtm翌月範囲FR)

                cmnPara.Item.Clear()
                cmnPara.Add_In("@i翌月範囲FR", dtm翌月範囲FR)
                cmnPara.Add_In("@i翌月範囲TO", dtm翌月範囲TO)

                Using dttData As New DataTable
                    rtn = objDA.SP_GetData("SKYW012YS100Get使用日範囲", cmnPara, dttData)

                    Select Case rtn

                        Case Returns.SUCCESS

                            ' Only the first result row is read. A value that cannot be parsed
                            ' falls back to Pdtm最小日付, and the method still reports SUCCESS.
                            If ObjTryToDate(dttData.Rows(0)("使用日FR"), dtm使用日FR) <> Returns.SUCCESS Then
                                dtm使用日FR = Pdtm最小日付
                            End If

                            If ObjTryToDate(dttData.Rows(0)("使用日TO"), dtm使用日TO) <> Returns.SUCCESS Then
                                dtm使用日TO = Pdtm最小日付
                            End If

                        Case Returns.WARNING

                            ' WARNING is passed on, not turned into FAILURE, so callers can tell
                            ' "no range found" apart from an error.
                            Return Returns.WARNING

                        Case Else
                            Return Returns.FAILURE

                    End Select
                End Using
            End Using
        End Using

        Return Returns.SUCCESS

    End Function

    ''' <summary>
    ''' 対象仕入先を取得するメソッド
    ''' </summary>
    ''' <param name="int仕入先コード">仕入先コード</param>
    ''' <param name="enm取得区分">取得区分</param>
    ''' <param name="int取得仕入先コード">取得した仕入先コード</param>
    Private Function Fnc_DB_Get対象仕入先情報(ByVal int仕入先コード As Integer, ByVal enm取得区分 As 取得区分, ByRef int取得仕入先コード As Integer) As Returns

        'OUTパラメータセット用定義
        Dim rtn As Returns
        ' The output starts at 0, so WARNING or FAILURE always leaves 0 in the caller's variable.
        int取得仕入先コード = 0

        '使用するデータアクセスクラスインスタンス
        Using objDA As New DataAccess()

            '実行SPパラメータ
            Using cmnPara As New DataParam_SQLServer()

                cmnPara.Item.Clear()
                cmnPara.Add_In("@i仕入先コード", int仕入先コード)
                cmnPara.Add_In("@i取得区分", enm取得区分)

                Using dttData As New DataTable

                    rtn = objDA.SP_GetData("SKYW012YS200Get対象仕入先情報", cmnPara, dttData)

                    Select Case rtn
                        Case Returns.SUCCESS
                            ' Only the first row's "仕入先コード" is taken, even when the procedure
                            ' returns more than one row.
                            int取得仕入先コード = ObjToInt(dttData.Rows(0)("仕入先コード"))

                        Case Returns.WARNING
                            Return Returns.WARNING

                        Case Else
                            Return Returns.FAILURE

                    End Select
                End Using
            End Using
        End Using

        Return Returns.SUCCESS


    End Function


    ''' <summary>
    ''' Ｐ）発注データの内容を追加・更新・削除する
    ''' </summary>
    Private Function Fnc_DB_Set発注データ更新() As Returns

        'OUTパラメータセット用定義
        Dim rtn As Returns

        '使用するデータアクセスクラスインスタンス
        Using daTARGET As New DataAccess()

            '実行SPパラメータ
            Using cmnPara As New DataParam_SQLServer()

                ' The table is copied because the next step deletes and adds rows and rewrites
                ' columns, and the grid's own bound table must stay as it is.
                Using dttPrm As DataTable = DirectCast(gmrGrid.DataSource, DataTable).Copy()

                    ' Prepares the copy: the blank last row is dropped, dates are cleaned, key
                    ' columns and queued deletions are added, and nulls are filled.
                    Call Sub_SET_更新用テーブル(dttPrm)

                    Dim int発注対象コード As Integer = 0

                    ' The target code depends on the order pattern: 1 uses the school code; 2 and
                    ' 3 use the group when PARCTL is 1 and "対象区分" otherwise. Any other pattern
                    ' sends 0.
                    Select Case Pobjパラメータ00.PARHACPTN
                        Case 1 '学校順
                            int発注対象コード = ObjToInt(gcn学校コード.Value)

                        Case 2 '集計
                            If ObjToInt(Pobjパラメータ00.PARCTL) = 1 Then 'グループ運用区分=1
                                int発注対象コード = ObjToInt(gcnグループ.Value)
                            Else
                                int発注対象コード = ObjToInt(gcn対象区分.Value)
                            End If

                        Case 3 '週発注
                            If ObjToInt(Pobjパラメータ00.PARCTL) = 1 Then 'グループ運用区分=1
                                int発注対象コード = ObjToInt(gcnグループ.Value)
                            Else
                                int発注対象コード = ObjToInt(gcn対象区分.Value)
                            End If

                    End Select

                    cmnPara.Item.Clear()
                    ' The rows are sent as one table-valued parameter, together with the pattern,
                    ' the target code and PARHACPTN-independent flag PARHTANKAKBN.
                    cmnPara.Add_In("@i発注パターン", Pobjパラメータ00.PARHACPTN) 'パラメータ.発注パターン
                    cmnPara.Add_In("@i発注対象コード", int発注対象コード)
                    cmnPara.Add_In("@i発注時単価自動更新区分", Pobjパラメータ00.PARHTANKAKBN)
                    cmnPara.Add_In("@iDATA", dttPrm)

                    'Ｐ）発注データの内容を追加・更新・削除する
                    rtn = daTARGET.SP_Execute("SKYW012YS300Set発注データ更新", cmnPara)

                    ' Any result other than SUCCESS, WARNING included, counts as a failed save.
                    If rtn <> Returns.SUCCESS Then
                        Return Returns.FAILURE
                    End If

                End Using

            End Using
        End Using

        Return Returns.SUCCESS

    End Function

    ''' <summary>
    ''' 使用日から納入日を取得する
    ''' </summary>
    ''' <param name="dtm使用日">使用日（検索条件）</param>
    ''' <param name="dtm納入日">納入日</param>
    Private Function Fnc_DB_Get納入日(ByVal dtm使用日 As Date, ByRef dtm納入日 As Date) As Returns

        'OUTパラメータセット用定義
        Dim rtn As Returns

        '使用するデータアクセスクラスインスタンス
        Using daTARGET As New DataAccess()


            '実行SPパラメータ
            Using cmnPara As New DataParam_SQLServer()

                ' On WARNING or FAILURE dtm納入日 is not written, so the caller keeps whatever value
                ' it passed in.
                cmnPara.Item.Clear()
                cmnPara.Add_In("@i使用日", dtm使用日)

                Using dttData As New DataTable
                    rtn = daTARGET.SP_GetData("SKYW012YS400Get納入日", cmnPara, dttData)

                    Select Case rtn

                        Case Returns.SUCCESS

                            ' An unparsable "納入日" falls back to the use date itself, so a SUCCESS
                            ' result always gives a usable date.
                            If ObjTryToDate(dttData.Rows(0)("納入日"), dtm納入日) <> Returns.SUCCESS Then
                                dtm納入日 = dtm使用日
                            End If

                        Case Returns.WARNING

                            Return Returns.WARNING

                        Case Else
                            Return Returns.FAILURE

                    End Select
                End Using
            End Using
        End Using

        Return Returns.SUCCESS

    End Function

    ''' <summary>
    ''' 食品コードから食品主規格情報を取得する
    ''' </summary>
    ''' <param name="str食品コード">食品コード</param>
    ''' <param name="objEnt規格">食品主規格</param>
    Private Function Fnc_DB_Get食品主規格(ByVal str食品コード As String, ByRef objEnt規格 As ItsEntity.FDKIKKFL) As Returns

        'OUTパラメータセット用定義
        Dim rtn As Returns

        '使用するデータアクセスクラスインスタンス
        Using daTARGET As New DataAccess()

            '実行SPパラメータ
            Using cmnPara As New DataParam_SQLServer()

                ' The caller must pass an existing entity, because AllValueSet fills it in place.
                ' On WARNING it keeps its earlier values.
                cmnPara.Item.Clear()
                cmnPara.Add_In("@i食品コード", str食品コード)
                Using dttData As New DataTable
                    rtn = daTARGET.SP_GetData("SKYW012YS500Get食品主規格", cmnPara, dttData)

                    Select Case rtn

                        Case Returns.SUCCESS

                            ' The whole first row is copied into the entity; any further rows are
                            ' ignored.
                            objEnt規格.AllValueSet(dttData.Rows(0))

                        Case Returns.WARNING

                            Return Returns.WARNING

                        Case Else
                            Return Returns.FAILURE

                    End Select
                End Using
            End Using
        End Using

        Return Returns.SUCCESS

    End Function

    ''' <summary>
    ''' 食品コード・使用日に基づく発注群コードを取得する
    ''' </summary>
    ''' <param name="dtm使用日">使用日</param>
    ''' <param name="str食品コード">食品コード</param>
    ''' <param name="int発注群コード">発注群コード</param>
    Private Function Fnc_DB_Get発注群コード(ByVal dtm使用日 As Date, ByVal str食品コード As String, ByRef int発注群コード As Integer) As Returns

        'OUTパラメータセット用定義
        Dim rtn As Returns
        ' The output starts at 0, so WARNING or FAILURE leaves 0 in the caller's variable.
        int発注群コード = 0

        '使用するデータアクセスクラスインスタンス
        Using daTARGET As New DataAccess()

            '実行SPパラメータ
            Using cmnPara As New DataParam_SQLServer()

                cmnPara.Item.Clear()
                cmnPara.Add_In("@i使用日", dtm使用日)
                cmnPara.Add_In("@i食品コード", str食品コード)
                Using dttData As New DataTable
                    rtn = daTARGET.SP_GetData("SKYW012YS600Get発注群コード", cmnPara, dttData)

                    Select Case rtn

                        Case Returns.SUCCESS
                            ' Only the first row is read; a null or non-numeric value becomes 0
                            ' through ObjToInt.
                            int発注群コード = ObjToInt(dttData.Rows(0)("発注群コード"))

                        Case Returns.WARNING

                            Return Returns.WARNING

                        Case Else
                            Return Returns.FAILURE

                    End Select
                End Using
            End Using
        End Using

        Return Returns.SUCCESS


    End Function

    ''' <summary>
    ''' 画面上のボタンの制御を行う
    ''' </summary>
    Private Sub Sub_SET_ボタン()

        ' Every listed button is disabled first, and each branch below enables only its own set,
        ' so no button stays enabled from an earlier state.
        gcb食品範囲集計.Enabled = False
        gcb仕入先一括変更.Enabled = False
        gcb次表示.Enabled = False
        gcb前表示.Enabled = False

        gcb挿入.Enabled = False
        gcb一覧照会.Enabled = False
        gcb更新.Enabled = False
        gcb削除.Enabled = False
        gcb取消.Enabled = False
        gcb終了.Enabled = False


        ' Focus inside cntHead means the user is still entering search conditions. Only paging,
        ' cancel and exit are allowed there.
        If cntHead.Contains(Me.ActiveControl) = True Then

            gcb次表示.Enabled = True
            gcb前表示.Enabled = True

            gcb取消.Enabled = True
            gcb終了.Enabled = True

            ' gcb一括変更 is not in the reset list above; it is disabled only while focus is in the
            ' header and is left untouched otherwise.
            gcb一括変更.Enabled = False
        Else

            ' Focus in the detail area enables the edit buttons. gcb一覧照会, gcb次表示 and gcb前表示 stay
            ' disabled there.
            gcb食品範囲集計.Enabled = True
            gcb仕入先一括変更.Enabled = True

            gcb更新.Enabled = True
            gcb取消.Enabled = True
            gcb終了.Enabled = True

            ' In food-range selection mode, rows cannot be inserted or deleted; only the
            ' range-related buttons are offered.
            If 食品範囲指定モード = False Then
                gcb挿入.Enabled = True
                gcb削除.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' ヘッダのクリアをする
    ''' </summary>
    Private Sub Sub_CLR_Head(ByVal bln初回 As Boolean)


        ' On the first clear, the selection fields and display order are reset, and 実行モード goes
        ' back to 使用日順. Later clears keep them.
        If bln初回 = True Then
            gcn対象区分.Value = 0
            gcnグループ.Value = 0
            gcrグループ名.Text = String.Empty
            gcn学校コード.Value = 0
            gcr学校名.Text = String.Empty

            grb表示区分_使用日順.Checked = True
            grb表示区分_食品順.Checked = False
            grb表示区分_見積分類順.Checked = False
            grb表示区分_仕入先順.Checked = False
            gcb略名表示.Checked = False
            実行モード = 実行区分.使用日順
        End If


        '使用日--------------------------------------------------------------------------------------------
        gcd使用日FR.Value = Pdtm最小使用日
        gcd使用日TO.Value = Pdtm最大使用日
        '食品コード----------------------------------------------------------------
        gct食品コードFR.Text = String.Empty
        gct食品コードTO.Text = String.Empty
        '見積分類----------------------------------------------------------------
        gcn見積分類FR.Value = gcn見積分類FR.MinValue
        gcn見積分類TO.Value = gcn見積分類TO.MaxValue
        '仕入コード-----------------------------------------------------------------------
        gcn仕入先コード.Value = 0
        gcr仕入先名.Text = String.Empty

    End Sub

    ''' <summary>
    ''' ボディのクリアをする
    ''' </summary>
    Private Sub Sub_CLR_Body()

        ' Unbinding the grid drops all rows; only cancel and exit stay usable until data is read
        ' again.
        gmrGrid.DataSource = Nothing

        gcb食品範囲集計.Enabled = False
        gcb仕入先一括変更.Enabled = False

        gcb挿入.Enabled = False
        gcb一覧照会.Enabled = False
        gcb更新.Enabled = False
        gcb削除.Enabled = False
        gcb取消.Enabled = True
        gcb終了.Enabled = True

        ' -1 in both range fields means no rows are selected.
        Pint範囲選択RowFR = -1
        Pint範囲選択RowTO = -1
        食品範囲指定モード = False


        'チェック報はクリアする必要あり
        FLG_Gridチェック済 = False

    End Sub
    ''' <summary>
    ''' Enterキーでの最終入力項目処理
    ''' </summary>
    ''' <remarks>ファンクションボタン壱を押すのと機能は同じ</remarks>
    Private Sub Sub_最終項目KeyEnter()

        Dim rtn As Returns
#Disable Warning BC42105 ' 関数は値を返すためすべてのパスに存在する必要があります
        Try
            ' Fnc_ControlPracticable(Begin) returning On means another action is already in
            ' progress, so this key press is ignored.
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            ' The inner Finally calls Fnc_ControlPracticable(End) on every path, including the
            ' early Exit Sub and exceptions, so the in-progress state is always released.
            Try
                rtn = Me.Fnc_ACT_読込(True)
                ' A WARNING counts as a completed read; any other non-success result sends focus
                ' back to PobjTopControl.
                If rtn <> Returns.SUCCESS AndAlso rtn <> Returns.WARNING Then
                    PobjTopControl.Focus()
                    Exit Sub
                End If
            Finally
                Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch exp As Exception
            ' Exceptions are shown to the user and not thrown further, so the key handler always
            ' returns normally.
            ErrMsgDsp(exp)
        End Try
#Enable Warning BC42105 ' 関数は値を返すためすべてのパスに存在する必要があります

    End Sub

    ''' <summary>
    ''' 対象_発注データをMultiRowに設定する。
    ''' </summary>
    ''' <param name="dttData">dttData</param>
    Private Sub Sub_SET_Display(ByVal dttData As DataTable)

        Dim int行 As Integer
        Dim drwData As DataRow
        Dim dtm納入時間 As Date

        ' Each "納入時間" is normalised before binding. A time of exactly 00:00 or an unparsable value
        ' becomes DBNull, so 08:30 shows as it is while 00:00 shows blank.
        For int行 = 0 To dttData.Rows.Count - 1
            drwData = dttData.Rows(int行)

            If ObjTryToDate(drwData("納入時間"), dtm納入時間) = Returns.SUCCESS Then
                If dtm納入時間.Hour = 0 AndAlso dtm納入時間.Minute = 0 Then
                    drwData("納入時間") = DBNull.Value
                End If
            Else
                drwData("納入時間") = DBNull.Value
            End If
        Next

        '明細数増加
        gmrGrid.DataSource = dttData
        Call Sub_挿入(gmrGrid.RowCount)

        For int行 = 0 To gmrGrid.RowCount - 1
            ' Only one of the full-name and short-name cells is visible, chosen by gcb略名表示.
            gmrGrid.Rows(int行).Cells("gct食品名").Visible = Not gcb略名表示.Checked
            gmrGrid.Rows(int行).Cells("gct食品略名").Visible = gcb略名表示.Checked
            ' Each row's quantity is re-checked without messages, so the grid shows its state
            ' without interrupting the user.
            Call Fnc_CHK_B発注数量(int行, False)

        Next


        '表示の中で定数計算をする
        If 実行モード <> 実行区分.仕入先順 Then
            ' The cumulative-kg calculation is skipped in 仕入先順 mode.
            Call Sub_SET_発注累計kg()
        End If
    End Sub

    ''' <summary>
    ''' MultiRowのデータを更新用テーブルに設定する。
    ''' </summary>
    ''' <param name="dttData">更新用テーブル</param>
    Private Sub Sub_SET_更新用テーブル(ByRef dttData As DataTable)

        Dim int行 As Integer
        Dim drwData As DataRow
        Dim dtm使用日 As Date
        Dim dtm納入日 As Date
        Dim dtm納入時間 As Date

        ' Rows are visited by grid index and read from the copy at the same index, so the copy
        ' must keep the grid's row order.
        For int行 = 0 To gmrGrid.RowCount - 1

            drwData = dttData.Rows(int行)

            '更新行データの最終行（ダミーレコードは更新に入れない）
            If int行 = gmrGrid.RowCount - 1 Then
                ' A last row with no "使用日" is the blank entry row and is not saved. It is the last
                ' index, so deleting it does not move any row the loop still has to visit.
                If drwData("使用日") Is DBNull.Value Then
                    drwData.Delete()
                    Continue For
                End If
            End If


            ' Missing or invalid dates fall back to Pdtm最小日付, so the formatting below always has a
            ' value to work with.
            If ObjTryToDate(drwData("使用日"), dtm使用日) <> Returns.SUCCESS Then
                dtm使用日 = Pdtm最小日付
            End If

            If ObjTryToDate(drwData("納入日"), dtm納入日) <> Returns.SUCCESS Then
                dtm納入日 = Pdtm最小日付
            End If

            If ObjTryToDate(drwData("納入時間"), dtm納入時間) <> Returns.SUCCESS Then
                dtm納入時間 = Pdtm最小日付
            End If


            drwData.BeginEdit()
            Try

                ' Weekly ordering (PARKBN8 = 1) stores the month of each row's own use date; for
                ' example, a use date in month 4 gives 4. Otherwise every row gets PARMM2.
                If Pobjパラメータ01.PARKBN8 <> 1 Then
                    '・通常発注の場合
                    drwData("発注月") = Pobjパラメータ00.PARMM2 '発注月は使用月
                Else
                    ' ・週発注の場合
                    drwData("発注月") = dtm使用日.Month '発注月は使用日の月
                End If

                ' Formatting to "yyyy/MM/dd" and parsing back removes the time part, so a value
                ' that held 14:25 is stored as midnight of the same day.
                ObjTryToDate(dtm使用日.ToString("yyyy/MM/dd"), dtm使用日) '日付をyyyy/MM/ddに戻す DBに不要な時刻を含ませない　
                ObjTryToDate(dtm納入日.ToString("yyyy/MM/dd"), dtm納入日) '日付をyyyy/MM/ddに戻す DBに不要な時刻を含ませない　
                drwData("使用日") = dtm使用日
                drwData("納入日") = dtm納入日
                ' The stored "納入時間" is built from the delivery date plus the hour and minute of
                ' the time. A missing time, which fell back to Pdtm最小日付, becomes 00:00 on the
                ' delivery date.
                ObjTryToDate(dtm納入日.ToString("yyyy/MM/dd") & " " & dtm納入時間.ToString("HH:mm"), dtm納入時間) 'DBに不要な時刻を含ませない　
                drwData("納入時間") = dtm納入時間

                'KEYマスタ
                If ObjToInt(drwData("行ステータス")) = Cint行ステータス_新規 Then

                    drwData("KEY_発注月") = drwData("発注月")
                    drwData("KEY_伝票番号") = 0
                    drwData("KEY_伝票枝番") = 0
                    drwData("KEY_使用日") = dtm使用日

                    drwData("KEY_食品コード") = ObjToStr(drwData("食品コード"))

                End If

                ' In 仕入先順 mode the supplier comes from the header, so every row is overwritten
                ' with the header's supplier code.
                If 実行モード = 実行区分.仕入先順 Then
                    'ヘッダにて仕入先が確定している場合(仕入先順の場合)
                    drwData("仕入先コード") = ObjToInt(gcn仕入先コード.Value)
                End If

            Finally
                drwData.EndEdit()
            End Try

        Next

        ' Rows removed in the grid are sent as extra rows that hold only key columns and the
        ' delete status. Their other columns stay null until Sub_SET_Null補完 fills them.
        For Each strc As strc削除行KEY In PList削除行KEY

            Dim drwData2 As DataRow = dttData.NewRow

            drwData2.BeginEdit()
            Try

                drwData2("KEY_発注月") = strc.発注月
                drwData2("KEY_伝票番号") = strc.伝票番号
                drwData2("KEY_伝票枝番") = strc.伝票枝番
                drwData2("KEY_使用日") = strc.使用日
                drwData2("KEY_食品コード") = strc.食品コード
                drwData2("行ステータス") = Cint行ステータス_削除

            Finally
                drwData2.EndEdit()
            End Try

            dttData.Rows.Add(drwData2)

        Next

        ' Null filling runs last, so it also covers the delete rows added above.
        Call Sub_SET_Null補完(dttData)

    End Sub

    ''' <summary>
    ''' SQL実行前処理としてテーブル内のNULL値を特定の値に補完する
    ''' </summary>
    ''' <param name="dttData">テーブルデータ</param>
    Private Sub Sub_SET_Null補完(ByRef dttData As DataTable)


        ' Every row and column is checked. Numeric columns get 0, String and Char get an empty
        ' string, and Date gets Pdtm最小日付.
        For int行 As Integer = 0 To dttData.Rows.Count - 1
            Dim drwData As DataRow = dttData.Rows(int行)

            drwData.BeginEdit()
            Try
                For int列 As Integer = 0 To dttData.Columns.Count - 1

                    If drwData(int列) Is DBNull.Value Then

                        Dim typ As Type = dttData.Columns(int列).DataType

                        ' Columns of any other type, such as Boolean, are left as DBNull.
                        If _
                        typ Is GetType(Byte) OrElse typ Is GetType(SByte) OrElse
                        typ Is GetType(Short) OrElse typ Is GetType(UShort) OrElse
                        typ Is GetType(Integer) OrElse typ Is GetType(UInteger) OrElse
                        typ Is GetType(Long) OrElse typ Is GetType(ULong) OrElse
                        typ Is GetType(Single) OrElse typ Is GetType(Double) OrElse typ Is GetType(Decimal) Then

                            ' The integer 0 is converted to the column's own type when it is
                            ' stored, so Decimal and Double columns accept it as well.
                            drwData(int列) = 0

                        ElseIf typ Is GetType(String) OrElse typ Is GetType(Char) Then

                            drwData(int列) = String.Empty

                        ElseIf typ Is GetType(Date) Then

                            drwData(int列) = Pdtm最小日付

                        End If
                    End If
                Next

            Finally
                drwData.EndEdit()
            End Try
        Next

    End Sub

End Class
