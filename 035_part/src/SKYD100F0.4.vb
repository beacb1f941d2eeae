' Supports an ingredient-list form whose grid is bound to a DataTable. It recalculates each row's
' usage for four groups from the head counts in the grid's column header, inserts blank rows,
' clears a selection highlight and builds a print table. The grid's DataSource table is the shared
' state: the row-insert routines change it, and the print builder reads it by the same column
' names. Rows with 料理区分 0 count as blank, so recalculation skips them and printing restarts the
' sequence on them. Option Compare Text makes the unit comparisons text-based rather than binary,
' so letter case is ignored.
Option Compare Text

Imports ItsAppBase.SysValope

Partial Public Class SKYD100F0
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recalculates grid rows intStart through intEnd inclusive. The four head counts are read once
    ''' from the first column-header row before the loop, and every row in the range is multiplied
    ''' by the same counts.
    ''' </summary>
    Private Sub Sub_再計算(intStart As Integer, intEnd As Integer)

        Dim int1人数 As Integer = ObjToInt(gmrGrid.ColumnHeaders(0).Cells("gcn1人数").Value)
        Dim int2人数 As Integer = ObjToInt(gmrGrid.ColumnHeaders(0).Cells("gcn2人数").Value)
        Dim int3人数 As Integer = ObjToInt(gmrGrid.ColumnHeaders(0).Cells("gcn3人数").Value)
        Dim int4人数 As Integer = ObjToInt(gmrGrid.ColumnHeaders(0).Cells("gcn4人数").Value)
        With gmrGrid
            For i1 As Integer = intStart To intEnd
                ' Rows whose 料理区分 is 0 are left exactly as they are.
                If ObjToInt(.Item(i1, "gcn料理区分").Value) <> 0 Then
                    Dim cstrTanni As String = .Item(i1, "gct一人当り単位").Value.ToString
                    ' Gram and cc amounts, half- or full-width, are divided by 1000 so the results
                    ' read as ㎏ or Ｌ. For example, 30 people × 15 g = 450 g, which is stored as
                    ' 0.45 with the unit ㎏.
                    If cstrTanni = "g" Or cstrTanni = "ｇ" _
                        Or cstrTanni = "cc" Or cstrTanni = "㏄" Then
                        .Item(i1, "gcn1使用量").Value = NumRound_Down(((int1人数 * ObjToDec(.Item(i1, "gcn一人当り使用量").Value)) / 1000), 2)
                        .Item(i1, "gcn2使用量").Value = NumRound_Down(((int2人数 * ObjToDec(.Item(i1, "gcn一人当り使用量").Value)) / 1000), 2)
                        .Item(i1, "gcn3使用量").Value = NumRound_Down(((int3人数 * ObjToDec(.Item(i1, "gcn一人当り使用量").Value)) / 1000), 2)
                        .Item(i1, "gcn4使用量").Value = NumRound_Down(((int4人数 * ObjToDec(.Item(i1, "gcn一人当り使用量").Value)) / 1000), 2)
                        If cstrTanni = "g" Or cstrTanni = "ｇ" Then
                            .Item(i1, "gct合計単位").Value = "㎏"
                        Else
                            .Item(i1, "gct合計単位").Value = "Ｌ"
                        End If

                    Else
                        ' Any other unit is multiplied directly and keeps the per-person unit,
                        ' e.g. 30 × 2 個 = 60 個. In both branches, each group value goes through
                        ' NumRound_Down with 2 digits.
                        .Item(i1, "gcn1使用量").Value = NumRound_Down((int1人数 * ObjToDec(.Item(i1, "gcn一人当り使用量").Value)), 2)
                        .Item(i1, "gcn2使用量").Value = NumRound_Down((int2人数 * ObjToDec(.Item(i1, "gcn一人当り使用量").Value)), 2)
                        .Item(i1, "gcn3使用量").Value = NumRound_Down((int3人数 * ObjToDec(.Item(i1, "gcn一人当り使用量").Value)), 2)
                        .Item(i1, "gcn4使用量").Value = NumRound_Down((int4人数 * ObjToDec(.Item(i1, "gcn一人当り使用量").Value)), 2)
                        .Item(i1, "gct合計単位").Value = cstrTanni
                    End If
                    ' The total adds the four stored group values rather than recomputing from the
                    ' total head count, so it always equals the sum of the displayed columns.
                    .Item(i1, "gcn合計使用量").Value = ObjToDec(.Item(i1, "gcn1使用量").Value) + _
                                                        ObjToDec(.Item(i1, "gcn2使用量").Value) + _
                                                        ObjToDec(.Item(i1, "gcn3使用量").Value) + _
                                                        ObjToDec(.Item(i1, "gcn4使用量").Value)
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Inserts a blank row into the grid's bound table at position intRIndex. 料理区分 0 marks it as
    ''' blank for recalculation and printing, and 既存行 0 sets its existing-row flag to 0.
    ''' </summary>
    Private Sub Sub_挿入(ByVal intRIndex As Integer)
        Using dt As DataTable = CType(gmrGrid.DataSource, DataTable)

            Dim dr As DataRow = dt.NewRow
            ' The Try/Finally ends the edit even if a column assignment throws, so the row is
            ' never left in edit mode.
            dr.BeginEdit()
            Try
                dr("名称") = ""
                dr("使用量") = 0
                dr("単位名") = ""
                dr("使用量1") = 0
                dr("使用量2") = 0
                dr("使用量3") = 0
                dr("使用量4") = 0
                dr("合計使用量") = 0
                dr("合計単位名") = ""
                dr("下処理") = ""
                dr("作り方") = ""
                dr("料理区分") = 0
                dr("既存行") = 0

            Finally
                dr.EndEdit()
            End Try

            dt.Rows.InsertAt(dr, intRIndex)
        End Using
    End Sub
    ''' <summary>
    ''' Scans only cells 0 to 8 of every row.
    ''' </summary>
    Private Sub Sub_背景色クリア()
        With gmrGrid
            For i1 As Integer = 0 To .RowCount - 1
                For i2 As Integer = 0 To 8

                    ' Only cells painted with the selection color are reset to white, and all
                    ' other background colors are kept.
                    If .Rows(i1).Cells(i2).Style.BackColor = ItsAppBase.SysColor.SelectionItemBackColorG Then
                        .Rows(i1).Cells(i2).Style.BackColor = Color.White
                    End If
                Next
            Next
        End With
    End Sub
    ''' <summary>
    ''' Appends 24 columns to dttData, so the caller must pass a table that lacks them; an existing
    ''' column of the same name makes Columns.Add throw. Every output row repeats the header fields
    ''' (date, menu label, target, names, head counts, remarks).
    ''' </summary>
    Private Sub Sub_印刷Data作成(ByRef dttData As DataTable)
        With dttData


            .Columns.Add("日付", GetType(DateTime))
            .Columns.Add("対象", GetType(String))
            .Columns.Add("献立区分連番", GetType(String))
            .Columns.Add("献立名1", GetType(String))
            .Columns.Add("献立名2", GetType(String))
            .Columns.Add("人数1", GetType(Integer))
            .Columns.Add("人数2", GetType(Integer))
            .Columns.Add("人数3", GetType(Integer))
            .Columns.Add("人数4", GetType(Integer))
            .Columns.Add("人数合計", GetType(Integer))
            .Columns.Add("連番", GetType(Integer))
            .Columns.Add("名称", GetType(String))
            .Columns.Add("一人当たり使用量", GetType(Decimal))
            .Columns.Add("単位名", GetType(String))
            .Columns.Add("使用量1", GetType(Decimal))
            .Columns.Add("使用量2", GetType(Decimal))
            .Columns.Add("使用量3", GetType(Decimal))
            .Columns.Add("使用量4", GetType(Decimal))
            .Columns.Add("使用量合計", GetType(Decimal))
            .Columns.Add("単位名合計", GetType(String))
            .Columns.Add("下処理", GetType(String))
            .Columns.Add("作り方", GetType(String))
            .Columns.Add("備考1", GetType(String))
            .Columns.Add("備考2", GetType(String))

        End With
        Using dtGrid As DataTable = CType(gmrGrid.DataSource, DataTable)
            Dim int連番 As Integer = 0
            ' Grid row i is read through dtGrid.Rows(i), which relies on the grid order matching
            ' the table order. The grid's last row is not printed.
            For i As Integer = 0 To gmrGrid.RowCount - 2
                Dim dr As System.Data.DataRow = dtGrid.Rows(i)
                Dim dr1 As DataRow = dttData.NewRow '1行を取得

                dr1("日付") = dtm指定日付.Date
                ' 0 gives an empty label, 1 gives 選択献立 and any other value gives バイキング. The number
                ' is padded to width 2, so 3 becomes " 3".
                If ObjToInt(gcn献立区分.Value) = 0 Then
                    dr1("献立区分連番") = ""
                ElseIf ObjToInt(gcn献立区分.Value) = 1 Then
                    dr1("献立区分連番") = "選択献立－" & ObjToInt(gct連番.Text).ToString.PadLeft(2)
                Else
                    dr1("献立区分連番") = "バイキング－" & ObjToInt(gct連番.Text).ToString.PadLeft(2)
                End If
                ' Values 1 to 3 pick the matching name, and any other value, including 0, falls
                ' back to 対象区分名4.
                If ObjToInt(gcn対象区分.Value) = 1 Then
                    dr1("対象") = "(" & PobjWKFDPARAF.対象区分名1 & "用)"
                ElseIf ObjToInt(gcn対象区分.Value) = 2 Then
                    dr1("対象") = "(" & PobjWKFDPARAF.対象区分名2 & "用)"
                ElseIf ObjToInt(gcn対象区分.Value) = 3 Then
                    dr1("対象") = "(" & PobjWKFDPARAF.対象区分名3 & "用)"
                Else
                    dr1("対象") = "(" & PobjWKFDPARAF.対象区分名4 & "用)"
                End If

                dr1("献立名1") = gcr献立名1.Text
                dr1("献立名2") = gcr献立名2.Text
                dr1("人数1") = ObjToInt(gmrGrid.ColumnHeaders(0)("gcn1人数").Value)
                dr1("人数2") = ObjToInt(gmrGrid.ColumnHeaders(0)("gcn2人数").Value)
                dr1("人数3") = ObjToInt(gmrGrid.ColumnHeaders(0)("gcn3人数").Value)
                dr1("人数4") = ObjToInt(gmrGrid.ColumnHeaders(0)("gcn4人数").Value)
                dr1("人数合計") = ObjToInt(gmrGrid.ColumnHeaders(0)("gcn人数合計").Value)

                dr1("備考1") = gct備考1.Text
                dr1("備考2") = gct備考2.Text

                ' For 料理区分 values 2, 1, 1, 0, 1, the printed 連番 values are 0, 1, 2, 0, 1. A kind-2
                ' row increments and then resets, so the rows after it count from 1.
                If ObjToInt(dr("料理区分")) <> 0 Then
                    int連番 += 1
                    dr1("一人当たり使用量") = dr("使用量")
                    dr1("単位名") = dr("単位名")
                    dr1("使用量1") = dr("使用量1")
                    dr1("使用量2") = dr("使用量2")
                    dr1("使用量3") = dr("使用量3")
                    dr1("使用量4") = dr("使用量4")
                    dr1("使用量合計") = dr("合計使用量")
                    dr1("単位名合計") = dr("合計単位名")
                    dr1("下処理") = dr("下処理")
                    dr1("作り方") = dr("作り方")
                    If ObjToInt(dr("料理区分")) = 2 Then
                        int連番 = 0
                    End If
                Else
                    ' Blank rows print 連番 0 and leave the amount columns as DBNull.
                    int連番 = 0
                End If
                dr1("連番") = int連番
                dr1("名称") = dr("名称")
                dr1.EndEdit()
                dttData.Rows.Add(dr1)
            Next

            ' Pads the output to a whole number of 47-row pages, where intpage is the count of
            ' full pages in the last index. For example, RowCount 12 gives last index 10 and
            ' intpage 0, so the loop runs from 11 to 46 and adds 36 rows, making 11 + 36 = 47.
            ' When the data rows exactly fill a page, the start is 47, which is above 46, so
            ' nothing is added.
            Dim intpage As Integer = ObjToInt(NumRound_Down(ObjToDec(ObjToInt(gmrGrid.RowCount - 2) / 47)))
            For i2 As Integer = ObjToInt(gmrGrid.RowCount - 2) - (intpage * 47) + 1 To 46

                ' Filler rows carry only the header fields, and 連番, 名称 and the amounts stay
                ' DBNull.
                Dim dr1 As DataRow = dttData.NewRow '1行を取得

                dr1("日付") = dtm指定日付.Date
                If ObjToInt(gcn献立区分.Value) = 0 Then
                    dr1("献立区分連番") = ""
                ElseIf ObjToInt(gcn献立区分.Value) = 1 Then
                    dr1("献立区分連番") = "選択献立－" & ObjToInt(gct連番.Text).ToString.PadLeft(2)
                Else
                    dr1("献立区分連番") = "バイキング－" & ObjToInt(gct連番.Text).ToString.PadLeft(2)
                End If
                If ObjToInt(gcn対象区分.Value) = 1 Then
                    dr1("対象") = "(" & PobjWKFDPARAF.対象区分名1 & "用)"
                ElseIf ObjToInt(gcn対象区分.Value) = 2 Then
                    dr1("対象") = "(" & PobjWKFDPARAF.対象区分名2 & "用)"
                ElseIf ObjToInt(gcn対象区分.Value) = 3 Then
                    dr1("対象") = "(" & PobjWKFDPARAF.対象区分名3 & "用)"
                Else
                    dr1("対象") = "(" & PobjWKFDPARAF.対象区分名4 & "用)"
                End If

                dr1("献立名1") = gcr献立名1.Text
                dr1("献立名2") = gcr献立名2.Text
                dr1("人数1") = ObjToInt(gmrGrid.ColumnHeaders(0)("gcn1人数").Value)
                dr1("人数2") = ObjToInt(gmrGrid.ColumnHeaders(0)("gcn2人数").Value)
                dr1("人数3") = ObjToInt(gmrGrid.ColumnHeaders(0)("gcn3人数").Value)
                dr1("人数4") = ObjToInt(gmrGrid.ColumnHeaders(0)("gcn4人数").Value)
                dr1("人数合計") = ObjToInt(gmrGrid.ColumnHeaders(0)("gcn人数合計").Value)

                dr1("備考1") = gct備考1.Text
                dr1("備考2") = gct備考2.Text

                dr1.EndEdit()
                dttData.Rows.Add(dr1)

            Next

        End Using
    End Sub
    ''' <summary>
    ''' Puts as many blank rows as the table had at the start ahead of all existing rows.
    ''' </summary>
    Private Sub Sub_Insert_TempRow()
        Using dt As DataTable = CType(gmrGrid.DataSource, DataTable)
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim dr As System.Data.DataRow = dt.NewRow
                dr.BeginEdit()
                Try

                    dr("料理区分") = 0
                    dr("名称") = String.Empty
                    dr("使用量") = 0.0
                    dr("単位名") = String.Empty
                    dr("使用量1") = 0.0
                    dr("使用量2") = 0.0
                    dr("使用量3") = 0.0
                    dr("使用量4") = 0.0
                    dr("合計使用量") = 0.0
                    dr("合計単位名") = String.Empty
                    dr("下処理") = String.Empty
                    dr("作り方") = String.Empty
                    dr("既存行") = 0
                Finally
                    dr.EndEdit()
                End Try
                ' The For bound is evaluated once, so the loop runs over the original count. With
                ' rows A and B, i=0 gives [X, A, B] and i=1 gives [X, X, A, B].
                dt.Rows.InsertAt(dr, i)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Disposes the designer components container, and the Finally ensures the base Form is
    ''' disposed even if that throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
