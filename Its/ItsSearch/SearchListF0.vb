Namespace ItsSearch

    ''' <summary>
    ''' 検索一覧画面（全ての検索で共用）：一覧から1行を選ぶ。Enter・ダブルクリック・OKで決定、Escで取消
    ''' </summary>
    Public Class SearchListF0
        Inherits Form

        Private WithEvents dgv一覧 As New DataGridView
        Private WithEvents btnOK As New Button
        Private WithEvents btnCancel As New Button

        ''' <summary>選択された行</summary>
        Public ReadOnly Property SelectedRow As DataRow
            Get
                ' CurrentRow is Nothing when the list has no rows; otherwise the grid is bound to
                ' a DataTable, so the bound item is a DataRowView, and its underlying DataRow is
                ' returned.
                If dgv一覧.CurrentRow Is Nothing Then Return Nothing
                Return DirectCast(dgv一覧.CurrentRow.DataBoundItem, DataRowView).Row
            End Get
        End Property

        ''' <param name="strTitle">画面タイトル</param>
        ''' <param name="objDT">一覧データ</param>
        ''' <param name="strCaptions">列見出し（列の順）</param>
        ''' <param name="strStart">1列目がこの値以上の最初の行にカーソルを置く</param>
        Public Sub New(ByVal strTitle As String, ByVal objDT As DataTable, ByVal strCaptions() As String, ByVal strStart As String)
            Me.Text = strTitle
            Me.ClientSize = New Size(600, 420)
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.MinimizeBox = False
            Me.MaximizeBox = False
            Me.KeyPreview = True
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel

            With dgv一覧
                .SetBounds(8, 8, 584, 364)
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .ReadOnly = True
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .MultiSelect = False
                .RowHeadersVisible = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .StandardTab = True
                .DataSource = objDT
            End With
            btnOK.Text = "OK"
            btnOK.SetBounds(416, 384, 84, 28)
            btnOK.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
            btnCancel.Text = "キャンセル"
            btnCancel.SetBounds(508, 384, 84, 28)
            btnCancel.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
            ' btnOK has no DialogResult of its own, so it closes the form only when btnOK_Click
            ' sets one. This button's DialogResult closes the form directly, and Esc reaches it
            ' through CancelButton.
            btnCancel.DialogResult = DialogResult.Cancel
            Me.Controls.AddRange(New Control() {dgv一覧, btnOK, btnCancel})

            ' 見出しと開始位置は一覧が表示されてから設定する
            AddHandler Me.Shown, Sub()
                                     ' Captions are applied by position, and captions beyond the
                                     ' column count are ignored. Columns beyond the captions are
                                     ' hidden by the next loop: with 3 captions and 5 columns,
                                     ' columns 0–2 get labels and 3 and 4 are hidden.
                                     For i As Integer = 0 To Math.Min(strCaptions.Length, dgv一覧.Columns.Count) - 1
                                         dgv一覧.Columns(i).HeaderText = strCaptions(i)
                                     Next
                                     For i As Integer = strCaptions.Length To dgv一覧.Columns.Count - 1
                                         dgv一覧.Columns(i).Visible = False
                                     Next
                                     dgv一覧.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                                     ' The cursor goes to the first row, in grid order, whose
                                     ' first cell compares at or above strStart. If no row does,
                                     ' or strStart is empty, the grid keeps its default current
                                     ' cell. Example: with first-column values 100, 115 and 130
                                     ' and strStart "120", the cursor lands on 130.
                                     If Not String.IsNullOrEmpty(strStart) Then
                                         For Each row As DataGridViewRow In dgv一覧.Rows
                                             If Fnc_比較(row.Cells(0).FormattedValue.ToString, strStart) >= 0 Then
                                                 dgv一覧.CurrentCell = row.Cells(0)
                                                 Exit For
                                             End If
                                         Next
                                     End If
                                     dgv一覧.Focus()
                                 End Sub
        End Sub

        ''' <summary>数値どうしは数値で、それ以外は文字列で比較する</summary>
        Private Shared Function Fnc_比較(ByVal strA As String, ByVal strB As String) As Integer
            ' Both strings must parse as Decimal in the current culture for a numeric comparison,
            ' so "9" sorts below "10". If either one fails to parse, the ordinal comparison puts
            ' "9" above "10", because '9' > '1'.
            Dim decA, decB As Decimal
            If Decimal.TryParse(strA, decA) AndAlso Decimal.TryParse(strB, decB) Then Return decA.CompareTo(decB)
            Return String.CompareOrdinal(strA, strB)
        End Function

        Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
            ' With no current row, as in an empty list, OK does nothing and the form stays open.
            If Me.SelectedRow IsNot Nothing Then
                Me.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub dgv一覧_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv一覧.CellDoubleClick
            ' RowIndex is -1 for a double-click on the header, so that does not confirm.
            If e.RowIndex >= 0 Then btnOK.PerformClick()
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            ' Enterは一覧が次の行へ移る前に決定にする
            If keyData = Keys.Enter Then
                btnOK.PerformClick()
                ' Returning True consumes Enter, so the focused control never processes it,
                ' whichever control has focus.
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

    End Class

End Namespace
