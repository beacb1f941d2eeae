' Helpers for a MultiRow order grid bound to a DataTable. They insert rows with type-based initial
' values, fill a row's delivery date from a lookup, and recompute a running kilogram total per
' food code. After the user confirms, they copy a row's unit price or supplier to every row with
' the same food code. Because of Option Compare Text, every food code comparison here ignores
' case.
Option Compare Text

Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysValope
Imports ItsAppBase.SysMsg
Imports GrapeCity.Win.MultiRow

Partial Public Class SKYW012YF0
    Inherits System.Windows.Forms.Form

#Region "定数宣言"

#Region "タイトル文字"
#End Region

#End Region

    'Windows フォーム デザイナーで必要です。

#Region "グリッド定期処理"
    ''' <summary>
    ''' グリッド行の挿入
    ''' </summary>
    ''' <param name="intRowIndex">挿入ポジション</param>
    ''' <remarks></remarks>
#Region "Sub_挿入 : グリッド行の挿入"
    Private Sub Sub_挿入(ByVal intRowIndex As Integer)
        ' The grid's DataSource is assumed to be a DataTable, and new rows go into that table so
        ' the grid picks them up through binding.
        Dim objTable As DataTable = CType(gmrGrid.DataSource, DataTable)
            Dim drowWork As DataRow
            drowWork = objTable.NewRow
            ' Finally makes sure EndEdit runs even if setting initial values throws, so the row
            ' never stays in edit mode.
            drowWork.BeginEdit()
            Try
                Sub_SET_DataRow初期値(drowWork)
            Finally
                drowWork.EndEdit()
            End Try
            ' An index inside the existing rows inserts before that row, and any larger index
            ' appends. For example, with 3 rows, index 1 inserts before the old second row, while
            ' index 3 or 10 adds at the end.
            If intRowIndex <= objTable.Rows.Count - 1 Then
                objTable.Rows.InsertAt(drowWork, intRowIndex)
            Else
                objTable.Rows.Add(drowWork)
            End If
    End Sub
#End Region

    ''' <summary>
    ''' 引数の行オブジェクトに初期値を設定する処理
    ''' </summary>
    ''' <param name="dtrDR">行オブジェクト</param>
    ''' <remarks></remarks>
#Region "Sub_SET_DataRow初期値 : 引数の行オブジェクトに初期値を設定する処理"
    Private Sub Sub_SET_DataRow初期値(ByRef dtrDR As DataRow)
        Dim dtbTable As DataTable = dtrDR.Table
            ' Each column gets a default by its data type. Columns of any other type, such as
            ' Boolean, keep the table's own default.
            For i As Integer = 0 To dtbTable.Columns.Count - 1
                Dim gtypColumnType As Type
                gtypColumnType = dtbTable.Columns(i).DataType
                Select Case True
                    Case gtypColumnType Is GetType(Byte),
                         gtypColumnType Is GetType(SByte),
                         gtypColumnType Is GetType(Int16),
                         gtypColumnType Is GetType(UInt16),
                         gtypColumnType Is GetType(Int32),
                         gtypColumnType Is GetType(UInt32),
                         gtypColumnType Is GetType(Int64),
                         gtypColumnType Is GetType(UInt64),
                         gtypColumnType Is GetType(Single),
                         gtypColumnType Is GetType(Double),
                         gtypColumnType Is GetType(Decimal)
                        dtrDR(i) = 0
                    Case gtypColumnType Is GetType(String),
                         gtypColumnType Is GetType(Char)
                        dtrDR(i) = String.Empty
                    Case gtypColumnType Is GetType(DateTime)
                        ' DateTime columns are set to DBNull rather than a date, so a new row has
                        ' no date until one is entered.
                        dtrDR(i) = DBNull.Value
                End Select
            Next
    End Sub
#End Region

    ''' <summary>
    ''' 納入日をセットする
    ''' </summary>
    ''' <param name="intRowIndex"></param>
    ''' <param name="dtm使用日"></param>
    ''' <remarks></remarks>
#Region "Sub_SET_納入日 : 納入日をセットする"
    Private Sub Sub_SET_納入日(intRowIndex As Integer, dtm使用日 As Date)
        ' This fixed value is only the starting value handed to the lookup.
        Dim dtm納入日 As New DateTime(599266080000000000)

        ' The cell is written only when the lookup returns Returns.ValueFalse. For any other
        ' result the grid is left unchanged.
        If Fnc_DB_Get納入日(dtm使用日, dtm納入日) = Returns.ValueFalse Then
            gmrGrid.Rows(intRowIndex).Cells("gcd納入日").Value = dtm納入日
        End If
    End Sub
#End Region

    ''' <summary>
    ''' 発注累計ｋｇの再計算
    ''' </summary>
    ''' <remarks></remarks>
#Region "Sub_SET_発注累計kg : 発注累計ｋｇの再計算"
    Private Sub Sub_SET_発注累計kg()
        Dim n As Integer
        Dim kg As Decimal
        Dim wrkS食品コード As String

        Dim sumkg As Decimal
        sumkg = 0

        wrkS食品コード = String.Empty
        ' Rows are scanned top to bottom and the total restarts whenever the food code differs
        ' from the previous row's code. It therefore accumulates only across consecutive rows of
        ' one food.
        For n = 0 To gmrGrid.RowCount - 1
            Dim WrkS食品et As String = ObjToStr(gmrGrid.Rows(n).Cells("gct食品コード").Value)
            Dim WrkD規格容量 As Decimal = ObjToDec(gmrGrid.Rows(n).Cells("gcn規格容量").Value)
            Dim WrkD発注数et As Decimal = ObjToDec(gmrGrid.Rows(n).Cells("gcn発注数量").Value)

            ' Example: a row with 500 capacity and 2 ordered gives 1000, and the next row of the
            ' same food with 250 × 4 adds 1000. The cells then show 1.00 and 2.00 after dividing
            ' by 1000 and rounding to 2 places.
            kg = WrkD規格容量 * WrkD発注数et

            If WrkS食品et = wrkS食品コード Then
                sumkg = sumkg + kg
            Else
                sumkg = kg
            End If

            gmrGrid.Rows(n).Cells("gcn発注累計kg").Value = NumRound(sumkg / 1000, 2)
            wrkS食品コード = WrkS食品et
        Next
    End Sub
#End Region

    '''= ---------------------------------------------------------------------------------------------------------------
    ''' <summary>発注単価を一括変更します。</summary>
    '''= ---------------------------------------------------------------------------------------------------------------
#Region "Sub_ACT_発注単価一括変更 : 発注単価を一括変更します。"
    Private Sub Sub_ACT_発注単価一括変更(ByVal intRowIndex As Integer)
        Dim str食品コード As String
        Dim intNo As Integer
        Dim dec発注単価 As Decimal

        ' 選択行の食品コードを取得
        str食品コード = ObjToStr(gmrGrid.Rows(intRowIndex).Cells("gct食品コード").Value)

        ' 選択行の1行前の食品コードが同じ場合は変更なし
        If intRowIndex <> 0 AndAlso
           str食品コード = ObjToStr(gmrGrid.Rows(intRowIndex - 1).Cells("gct食品コード").Value) Then
            Exit Sub
        End If

        ' 一括変更確認
        MessageID = ID.MSG3902
        MessageItem1 = "この単価を、同じ食品にコピー"
        MessageItem2 = Fnc_Get_TitleText()
        ' The price is read only after the user confirms. Every row with the same food code
        ' anywhere in the grid receives it, not just the adjacent run.
        If MessageDsp() = Windows.Forms.DialogResult.OK Then
            dec発注単価 = ObjToDec(gmrGrid.Rows(intRowIndex).Cells("gcn発注単価").Value)

            For intNo = 0 To gmrGrid.RowCount - 1
                If ObjToStr(gmrGrid.Rows(intNo).Cells("gct食品コード").Value) = str食品コード Then
                    gmrGrid.Rows(intNo).Cells("gcn発注単価").Value = dec発注単価
                End If
            Next
        End If
    End Sub
#End Region

    '''= ---------------------------------------------------------------------------------------------------------------
    ''' <summary>仕入先を一括変更します。</summary>
    '''= ---------------------------------------------------------------------------------------------------------------
#Region "Sub_ACT_仕入先一括変更 : 仕入先を一括変更します。"
    Private Sub Sub_ACT_仕入先一括変更(ByVal intRowIndex As Integer)
        Dim str食品コード As String
        Dim intNo As Integer
        Dim int仕入先コード As Integer

        ' 選択行の食品コードを取得
        str食品コード = ObjToStr(gmrGrid.Rows(intRowIndex).Cells("gct食品コード").Value)

        ' 選択行の1行前の食品コードが同じ場合は変更なし
        If intRowIndex <> 0 AndAlso
           str食品コード = ObjToStr(gmrGrid.Rows(intRowIndex - 1).Cells("gct食品コード").Value) Then
            Exit Sub
        End If

        ' 一括変更確認
        MessageID = ID.MSG3902
        MessageItem1 = "この仕入先を、同じ食品にコピー"
        MessageItem2 = Fnc_Get_TitleText()
        If MessageDsp() = Windows.Forms.DialogResult.OK Then
            ' The supplier code is converted to Integer before copying, so every matching row gets
            ' the same numeric value.
            int仕入先コード = ObjToInt(gmrGrid.Rows(intRowIndex).Cells("gcn仕入先コード").Value)

            For intNo = 0 To gmrGrid.RowCount - 1
                If ObjToStr(gmrGrid.Rows(intNo).Cells("gct食品コード").Value) = str食品コード Then
                    gmrGrid.Rows(intNo).Cells("gcn仕入先コード").Value = int仕入先コード
                    ' 仕入先の名称をセットするため、呼び出し
                    Fnc_CHK_B仕入先コード(intNo, False)
                End If
            Next
        End If
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' 実行モードにより画面タイトルを返却する
    ''' </summary>
    ''' <remarks></remarks>
#Region "Fnc_Get_TitleText : 実行モードにより画面タイトルを返却する"
    Private Function Fnc_Get_TitleText() As String
        ' This maps the current run mode to one of four title constants and falls back to
        ' ProgramName for any other mode. The bulk-change confirmations use the result as their
        ' second message item.
        Select Case 実行モード
            Case 実行区分.使用日順
                Fnc_Get_TitleText = CstrTitleText1
            Case 実行区分.食品順
                Fnc_Get_TitleText = CstrTitleText2
            Case 実行区分.見積分類順
                Fnc_Get_TitleText = CstrTitleText3
            Case 実行区分.仕入先順
                Fnc_Get_TitleText = CstrTitleText4
            Case Else
                Fnc_Get_TitleText = ProgramName
        End Select
    End Function
#End Region

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the component container
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
