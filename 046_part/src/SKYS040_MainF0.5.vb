' Fills this form's drop-down lists, resets its header and body inputs, sets normal or error
' colors on editors, and turns the function buttons on or off by where the focus is. Each
' Sub_Set_ComboBox_ routine binds the DataSet built by its matching Fnc_Cmb_CreateDataSet_
' function, whose one table must be named "CmbTable", and shows only its 選択肢 column. Three lists
' load rows from Master.GetFDHOUKOK_DataTable, each with its own kind number, and label them
' "code：name". The 基礎食品群 list is fixed and depends on Pstr区分4, which Sub_CLR_Body also reads, so
' Pstr区分4 must be set before either runs. Sub_CLR_Head resets Penm処理区分, which Sub_SET_Buttom reads
' to decide the body buttons.
Option Compare Text

Partial Public Class SKYS040_MainF0
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds the 個数表示 list and starts it with nothing selected. Each call appends one more
    ''' ListColumn, so it is meant to run once per combo.
    ''' </summary>
    Private Sub Sub_Set_ComboBox_個数表示()
        Dim dsCmb As DataSet = Fnc_Cmb_CreateDataSet_個数表示()
        ' With auto-generation off, the HOUCODE and HOUNAME columns in the table stay hidden and
        ' only the column added below is listed.
        cmbB個数表示.AutoGenerateColumns = False
        cmbB個数表示.DataSource = dsCmb
        ' Must match the table name "CmbTable" that every Fnc_Cmb_CreateDataSet_ function creates,
        ' or the combo binds to nothing.
        cmbB個数表示.DataMember = "CmbTable"
        Dim Ocolumn1 As New GrapeCity.Win.Editors.ListColumn("選択肢")
        Ocolumn1.DataPropertyName = "選択肢"
        Ocolumn1.AutoWidth = True
        cmbB個数表示.ListColumns.Add(Ocolumn1)
        ' "[0]" refers to list column index 0, which is the only column added here, so the edit
        ' box shows the 選択肢 text.
        cmbB個数表示.TextFormat = "[0]"
        ' Index -1 means no selection, the same state Sub_CLR_Body restores.
        cmbB個数表示.SelectedIndex = -1
        cmbB個数表示.DropDown.Direction = GrapeCity.Win.Editors.DropDownDirection.Down
    End Sub

    ''' <summary>
    ''' Same binding as the 個数表示 list. The rows depend on Pstr区分4, so that value must be set before
    ''' this runs.
    ''' </summary>
    Private Sub Sub_Set_ComboBox_基礎食品群()
        Dim dsCmb As DataSet = Fnc_Cmb_CreateDataSet_基礎食品群()

        cmbB基礎食品群.AutoGenerateColumns = False
        cmbB基礎食品群.DataSource = dsCmb
        cmbB基礎食品群.DataMember = "CmbTable"

        Dim Ocolumn1 As New GrapeCity.Win.Editors.ListColumn("選択肢")

        Ocolumn1.DataPropertyName = "選択肢"

        Ocolumn1.AutoWidth = True

        cmbB基礎食品群.ListColumns.Add(Ocolumn1)

        cmbB基礎食品群.TextFormat = "[0]"

        cmbB基礎食品群.SelectedIndex = -1
        cmbB基礎食品群.DropDown.Direction = GrapeCity.Win.Editors.DropDownDirection.Down


    End Sub
    ''' <summary>
    ''' Same binding as the 個数表示 list, fed by the kind-33 master rows.
    ''' </summary>
    Private Sub Sub_Set_ComboBox_産地区分()
        Dim dsCmb As DataSet = Fnc_Cmb_CreateDataSet_産地区分()

        cmbB産地区分.AutoGenerateColumns = False
        cmbB産地区分.DataSource = dsCmb
        cmbB産地区分.DataMember = "CmbTable"

        Dim Ocolumn1 As New GrapeCity.Win.Editors.ListColumn("選択肢")

        Ocolumn1.DataPropertyName = "選択肢"

        Ocolumn1.AutoWidth = True

        cmbB産地区分.ListColumns.Add(Ocolumn1)

        cmbB産地区分.TextFormat = "[0]"

        cmbB産地区分.SelectedIndex = -1
        cmbB産地区分.DropDown.Direction = GrapeCity.Win.Editors.DropDownDirection.Down


    End Sub
    ''' <summary>
    ''' Same binding as the 個数表示 list, fed by the kind-32 master rows.
    ''' </summary>
    Private Sub Sub_Set_ComboBox_見積区分()
        Dim dsCmb As DataSet = Fnc_Cmb_CreateDataSet_見積区分()

        cmbB見積区分.AutoGenerateColumns = False
        cmbB見積区分.DataSource = dsCmb
        cmbB見積区分.DataMember = "CmbTable"

        Dim Ocolumn1 As New GrapeCity.Win.Editors.ListColumn("選択肢")

        Ocolumn1.DataPropertyName = "選択肢"

        Ocolumn1.AutoWidth = True

        cmbB見積区分.ListColumns.Add(Ocolumn1)

        cmbB見積区分.TextFormat = "[0]"

        cmbB見積区分.SelectedIndex = -1
        cmbB見積区分.DropDown.Direction = GrapeCity.Win.Editors.DropDownDirection.Down


    End Sub

    ''' <summary>
    ''' Builds the rows of the 個数表示 list from the master rows of kind 7. Each row keeps the code and
    ''' trimmed name and a display label such as 3 and "ABC  " giving "3：ABC".
    ''' </summary>
    Private Function Fnc_Cmb_CreateDataSet_個数表示() As DataSet
        ' Full-width colon placed between the code and the name in the label.
        Const CstrCmpKey As String = "："
        Dim DS As DataSet = New DataSet

        Dim Td As DataTable = New DataTable("CmbTable")
        DS.Tables.Add(Td)

        Td.Columns.Add("選択肢", GetType(System.String))
        Td.Columns.Add("HOUCODE", GetType(System.Int32))
        Td.Columns.Add("HOUNAME", GetType(System.String))

        Dim Int_ID As Integer = 0
        Dim Pstr名称 As String = String.Empty
        Dim drRow As DataRow

        ' Both the temporary table and the master object are disposed once their rows are copied
        ' into Td. Td lives on inside the returned DS.
        Using dtaTemp As New DataTable  'テンポラリーテーブル
            Using Mst As New ItsCustom.Master

                ' When the read does not return OK, no rows are added and the combo gets an empty
                ' list rather than an error.
                If Mst.GetFDHOUKOK_DataTable(7, dtaTemp) = ItsAppBase.SysConst.Returns.OK Then

                    For intIDX As Integer = 0 To dtaTemp.Rows.Count - 1 Step 1
                        Dim Prow As DataRow = dtaTemp.Rows(intIDX)

                        Int_ID = ItsAppBase.SysValope.ObjToInt(Prow("HOUCODE"))
                        ' TrimEnd drops trailing blanks from the stored name so the label and the
                        ' HOUNAME column carry no padding.
                        Pstr名称 = ItsAppBase.SysValope.ObjToStr(Prow("HOUNAME")).TrimEnd()


                        drRow = Td.NewRow
                        ' Format "0" writes the code with no padding or separators, so 12 gives
                        ' "12：" and -1 gives "-1：".
                        drRow("選択肢") = String.Concat(Int_ID.ToString("0"), CstrCmpKey, Pstr名称)
                        drRow("HOUCODE") = Int_ID
                        drRow("HOUNAME") = Pstr名称
                        Td.Rows.Add(drRow)
                    Next
                End If
            End Using
        End Using
        Return DS
    End Function
    ''' <summary>
    ''' Builds the 基礎食品群 rows from fixed names, not from the database. The labels carry no code
    ''' prefix. Pstr区分4 "1" gives eight rows with CODE 0 to 7, "0" gives five rows with CODE 0 to 4,
    ''' and any other value leaves the table empty.
    ''' </summary>
    Private Function Fnc_Cmb_CreateDataSet_基礎食品群() As DataSet

        Dim DS As DataSet = New DataSet

        Dim Td As DataTable = New DataTable("CmbTable")
        DS.Tables.Add(Td)

        Td.Columns.Add("選択肢", GetType(System.String))
        Td.Columns.Add("CODE", GetType(System.Int32))
        Td.Columns.Add("NAME", GetType(System.String))

        Dim Int_ID As Integer = 0
        Dim Pstr名称 As String = String.Empty
        Dim drRow As DataRow

        Select Case Pstr区分4
            Case "1"
                ' CODE equals the row's position in the table, so list index and CODE match.
                ' Sub_CLR_Body relies on this when it selects index 0.
                For Int_ID = 0 To 7
                    Select Case Int_ID
                        Case 0
                            Pstr名称 = "一群(赤)"
                        Case 1
                            Pstr名称 = "二群(赤)"
                        Case 2
                            Pstr名称 = "三群(緑)"
                        Case 3
                            Pstr名称 = "四群(緑)"
                        Case 4
                            Pstr名称 = "五群(黄)"
                        Case 5
                            Pstr名称 = "六群(黄)"
                        Case 6
                            Pstr名称 = "調味料"
                        Case 7
                            Pstr名称 = "その他"
                    End Select
                    drRow = Td.NewRow
                    drRow("選択肢") = Pstr名称
                    drRow("CODE") = Int_ID
                    drRow("NAME") = Pstr名称
                    Td.Rows.Add(drRow)
                Next
            ' Shorter set of five rows for the "0" setting.
            Case "0"
                For Int_ID = 0 To 4
                    Select Case Int_ID
                        Case 0
                            Pstr名称 = "赤"
                        Case 1
                            Pstr名称 = "黄"
                        Case 2
                            Pstr名称 = "緑"
                        Case 3
                            Pstr名称 = "調味料"
                        Case 4
                            Pstr名称 = "その他"
                    End Select
                    drRow = Td.NewRow
                    drRow("選択肢") = Pstr名称
                    drRow("CODE") = Int_ID
                    drRow("NAME") = Pstr名称
                    Td.Rows.Add(drRow)
                Next
        End Select

        Return DS
    End Function
    ''' <summary>
    ''' Same row shape and label format as the 個数表示 list, with master kind 33.
    ''' </summary>
    Private Function Fnc_Cmb_CreateDataSet_産地区分() As DataSet
        Const CstrCmpKey As String = "："
        Dim DS As DataSet = New DataSet

        Dim Td As DataTable = New DataTable("CmbTable")
        DS.Tables.Add(Td)

        Td.Columns.Add("選択肢", GetType(System.String))
        Td.Columns.Add("HOUCODE", GetType(System.Int32))
        Td.Columns.Add("HOUNAME", GetType(System.String))

        Dim Int_ID As Integer = 0
        Dim Pstr名称 As String = String.Empty
        Dim drRow As DataRow

        Using dtaTemp As New DataTable  'テンポラリーテーブル
            Using Mst As New ItsCustom.Master

                If Mst.GetFDHOUKOK_DataTable(33, dtaTemp) = ItsAppBase.SysConst.Returns.OK Then

                    For intIDX As Integer = 0 To dtaTemp.Rows.Count - 1 Step 1
                        Dim Prow As DataRow = dtaTemp.Rows(intIDX)

                        Int_ID = ItsAppBase.SysValope.ObjToInt(Prow("HOUCODE"))
                        Pstr名称 = ItsAppBase.SysValope.ObjToStr(Prow("HOUNAME")).TrimEnd()


                        drRow = Td.NewRow
                        drRow("選択肢") = String.Concat(Int_ID.ToString("0"), CstrCmpKey, Pstr名称)
                        drRow("HOUCODE") = Int_ID
                        drRow("HOUNAME") = Pstr名称
                        Td.Rows.Add(drRow)
                    Next
                End If
            End Using
        End Using
        Return DS
    End Function

    ''' <summary>
    ''' Same row shape and label format as the 個数表示 list, with master kind 32.
    ''' </summary>
    Private Function Fnc_Cmb_CreateDataSet_見積区分() As DataSet
        Const CstrCmpKey As String = "："
        Dim DS As DataSet = New DataSet

        Dim Td As DataTable = New DataTable("CmbTable")
        DS.Tables.Add(Td)

        Td.Columns.Add("選択肢", GetType(System.String))
        Td.Columns.Add("HOUCODE", GetType(System.Int32))
        Td.Columns.Add("HOUNAME", GetType(System.String))

        Dim Int_ID As Integer = 0
        Dim Pstr名称 As String = String.Empty
        Dim drRow As DataRow

        Using dtaTemp As New DataTable  'テンポラリーテーブル
            Using Mst As New ItsCustom.Master

                If Mst.GetFDHOUKOK_DataTable(32, dtaTemp) = ItsAppBase.SysConst.Returns.OK Then

                    For intIDX As Integer = 0 To dtaTemp.Rows.Count - 1 Step 1
                        Dim Prow As DataRow = dtaTemp.Rows(intIDX)

                        Int_ID = ItsAppBase.SysValope.ObjToInt(Prow("HOUCODE"))
                        Pstr名称 = ItsAppBase.SysValope.ObjToStr(Prow("HOUNAME")).TrimEnd()


                        drRow = Td.NewRow
                        drRow("選択肢") = String.Concat(Int_ID.ToString("0"), CstrCmpKey, Pstr名称)
                        drRow("HOUCODE") = Int_ID
                        drRow("HOUNAME") = Pstr名称
                        Td.Rows.Add(drRow)
                    Next
                End If
            End Using
        End Using
        Return DS
    End Function
    ''' <summary>
    ''' In the error case the error colors are applied to both the enabled and the disabled state,
    ''' so the mark stays visible even on a disabled editor. Otherwise normal colors are used, with
    ''' read-only colors for the disabled state.
    ''' </summary>
    Private Sub Sub_SET_CtrlColor(ByVal objGcEdiror As GrapeCity.Win.Editors.EditBase,
                                     ByVal IsError As Boolean)

        If IsError Then
            objGcEdiror.BackColor = Color_Err_BackColor
            objGcEdiror.ForeColor = Color_Err_ForeColor
            objGcEdiror.DisabledBackColor = Color_Err_BackColor
            objGcEdiror.DisabledForeColor = Color_Err_ForeColor
        Else
            ' This is a reference test against that one control. gcnB他月報 keeps the read-only back
            ' color even while enabled.
            If objGcEdiror Is gcnB他月報 Then  '非表示項目
                objGcEdiror.BackColor = ItsAppBase.SysColor.ReadOnlyBackColor
                objGcEdiror.ForeColor = Color_Def_ForeColor
            Else
                objGcEdiror.BackColor = Color_Def_BackColor
                objGcEdiror.ForeColor = Color_Def_ForeColor
            End If

            objGcEdiror.DisabledBackColor = ItsAppBase.SysColor.ReadOnlyBackColor
            objGcEdiror.DisabledForeColor = ItsAppBase.SysColor.ReadOnlyForeColor

        End If

        ' These shared fields are overwritten on every call, so they hold only the last editor's
        ' colors. After Sub_CLR_Body they hold gcnB発注群's colors.
        Color_Tag_BackColor = objGcEdiror.BackColor
        Color_Tag_ForeColor = objGcEdiror.ForeColor

    End Sub

    ''' <summary>
    ''' When blnClearKEY is False, the entered 食品コード is kept while the reference code is cleared.
    ''' Focus entry is reopened on the code only.
    ''' </summary>
    Private Sub Sub_CLR_Head(ByVal blnClearKEY As Boolean)

        If blnClearKEY Then
            gctH食品コード.Text = String.Empty
        End If
        gctH参照コード.Text = String.Empty
        ' Shows today's date with a zero-padded month and day, such as 2桁 months like "05月".
        gcrシステム日付.Text = Date.Today.ToString("yyyy年MM月dd日")

        gctH食品コード.Enabled = True
        gctH参照コード.Enabled = False

        ' Sub_SET_Buttom compares this mode with Update, so after a head reset the delete and 作成
        ' buttons stay off until the mode changes.
        Penm処理区分 = ItsAppBase.Program.ExecuteMode.PROCCESING_SELECT
    End Sub

    ''' <summary>
    ''' Returns the body to its empty state. It restores the default colors of the six editors that
    ''' Sub_SET_CtrlColor can mark, zeroes or blanks every field, clears the lists and allergy
    ''' checks, and then calls Sub_SET_BEnabled once all values are reset.
    ''' </summary>
    Private Sub Sub_CLR_Body()
        Sub_SET_CtrlColor(gcnB仕入先コード, False)
        Sub_SET_CtrlColor(gcnB週報, False)
        Sub_SET_CtrlColor(gcnB月報, False)
        Sub_SET_CtrlColor(gcnB他月報, False)
        Sub_SET_CtrlColor(gcnB発注数指示, False)
        Sub_SET_CtrlColor(gcnB発注群, False)

        gctB食品名.Text = String.Empty
        gctBカナ名.Text = String.Empty
        gctB略名1.Text = String.Empty
        gctB略名2.Text = String.Empty
        gctBひらがな名.Text = String.Empty
        gctB発注用食品名.Text = String.Empty
        gcnB仕入先コード.Value = 0
        gcrB仕入先名.Text = String.Empty
        gcnBグラム単価.Value = 0
        gcnB廃棄率.Value = 0
        gcnB週報.Value = 0
        gcrB週報名.Text = String.Empty
        gcnB月報.Value = 0
        gcrB月報名.Text = String.Empty
        gcnB他月報.Value = 0
        gcrB他月報名.Text = String.Empty
        ' These three are set to checked, giving a default choice instead of being cleared like
        ' the flags below.
        gccB消費税_外税.Checked = True
        gccB容量単位_g.Checked = True
        gccB発注サイクル_日単位.Checked = True
        gctBメーカー名.Text = String.Empty

        gcfB配合.Checked = False
        gcfB学年別供給.Checked = False
        gcfB終売区分.Checked = False
        gcfB調味料区分.Checked = False
        gcfB在庫区分.Checked = False
        gcfB見本品添付.Checked = False
        gcnB発注数指示.Value = 0
        gcrB発注数指示名.Text = String.Empty

        gctBコメント1.Text = String.Empty
        gctBコメント2.Text = String.Empty
        gctBコメント3.Text = String.Empty
        gctBコメント4.Text = String.Empty

        gcnB納入予定日.Value = 0
        gcnB納入予定時.Value = 0
        gcnB納入予定分.Value = 0

        gcnB発注群.Value = 0
        gcrB発注群名.Text = String.Empty

        gcnB成分1.Value = 0
        gcnB成分2.Value = 0
        gcnB成分3.Value = 0
        gcnB成分4.Value = 0
        gcnB成分5.Value = 0
        gcnB成分6.Value = 0
        gcnB成分7.Value = 0
        gcnB成分8.Value = 0
        gcnB成分9.Value = 0
        gcnB成分10.Value = 0
        gcnB成分11.Value = 0
        gcnB成分12.Value = 0
        gcnB成分13.Value = 0
        gcnB成分14.Value = 0
        gcnB成分15.Value = 0
        gcnB成分16.Value = 0
        gcnB成分17.Value = 0
        gcnB成分18.Value = 0
        gcnB成分19.Value = 0
        gcnB成分20.Value = 0
        gcnB成分21.Value = 0
        gcnB成分22.Value = 0
        gcnB成分23.Value = 0
        gcnB成分24.Value = 0
        cmbB個数表示.SelectedIndex = -1
        cmbB見積区分.SelectedIndex = -1
        cmbB産地区分.SelectedIndex = -1
        ' Index 0 exists only when the 基礎食品群 list was built ("0" or "1"), and it selects the row
        ' with CODE 0. Any other value leaves the list empty, so -1 is used.
        Select Case Pstr区分4
            Case "0", "1"
                cmbB基礎食品群.SelectedIndex = 0
            Case Else
                cmbB基礎食品群.SelectedIndex = -1
        End Select

        ' Only the direct children of gbfアレルギー are visited. Check boxes nested in a further
        ' container inside it are not cleared.
        For Each ctl As System.Windows.Forms.Control In gbfアレルギー.Controls
            If TypeOf ctl Is GrapeCity.Win.Buttons.GcCheckBox Then
                DirectCast(ctl, GrapeCity.Win.Buttons.GcCheckBox).Checked = False
            End If
        Next

        gcr最終更新日.Text = String.Empty

        Sub_SET_BEnabled()
    End Sub
    ''' <summary>
    ''' Sets the buttons from the panel that contains the focused control. If the focus is in none
    ''' of the four panels, no button is changed.
    ''' </summary>
    Private Sub Sub_SET_Buttom()
        If cntHead.Contains(Me.ActiveControl) Then
            gcb次表示.Enabled = True
            gcb前表示.Enabled = True
            gcb食品規格作成_S3.Enabled = False
            gcb一覧表示_S3.Enabled = True
            gcb食品配合作成_S3.Enabled = False
            gcb学年別供給作成_S3.Enabled = False
            gcb削除.Enabled = False
            gcb登録_S2.Enabled = False
            gcb取消.Enabled = True
            gcb終了.Enabled = True
            gcb画面印刷.Enabled = False
            ' Auto-create is offered only while the focus is on the code field itself, not on
            ' other header fields.
            If Me.ActiveControl Is gctH食品コード Then
                gcb自動作成_S3.Enabled = True
            Else
                gcb自動作成_S3.Enabled = False
            End If

        ElseIf cntBody1.Contains(Me.ActiveControl) Or
               cntBody2.Contains(Me.ActiveControl) Or
               cntBody3.Contains(Me.ActiveControl) Then
            gcb次表示.Enabled = True
            gcb前表示.Enabled = True
            gcb登録_S2.Enabled = True
            gcb取消.Enabled = True
            gcb終了.Enabled = True
            gcb画面印刷.Enabled = True
            gcb自動作成_S3.Enabled = False
            gcb一覧表示_S3.Enabled = False
            ' Delete and the three 作成 buttons need an existing record, so they are enabled only in
            ' Update mode.
            If Penm処理区分 = ItsAppBase.Program.ExecuteMode.Update Then
                gcb削除.Enabled = True
                gcb食品規格作成_S3.Enabled = True
                gcb食品配合作成_S3.Enabled = True
                gcb学年別供給作成_S3.Enabled = True
            Else
                gcb削除.Enabled = False
                gcb食品規格作成_S3.Enabled = False
                gcb食品配合作成_S3.Enabled = False
                gcb学年別供給作成_S3.Enabled = False
            End If
        End If

    End Sub

End Class
