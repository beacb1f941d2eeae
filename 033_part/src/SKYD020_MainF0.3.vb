' Sets up the form's screen and wires its buttons and function keys. Fnc_INI_Program copies four
' target names and rates from a parameter record into Pobj対象, picks the first target whose rate is
' 1 as the base target, and relabels the nutrient header buttons to suit a display mode read from
' SysFile.Pivot3. Sub_INI_Grid0, Sub_INI_Grid1 and Sub_INI_Grid2 each apply a template to a
' MultiRow grid through SetIniGrid_Entry and then change that grid's key bindings; Grid0 and Grid2
' are filled from Pobj対象 or cleared. Every button handler except 終了 brackets its action between
' Fnc_ControlPracticable(ProcessMode.Begin) and a Finally that calls ProcessMode.End, and it exits
' without acting when Begin returns ProcessState.On. GcShortcut1 catches F1 to F12 and forwards
' most of them to button clicks through PerformClick.
Option Explicit On

Imports GrapeCity.Win
Imports GrapeCity.Win.MultiRow

Imports ItsAppBase
Imports ItsControls
Imports ItsCustom
Imports ItsEntity
Imports System.Math

Partial Public Class SKYD020_MainF0
    Inherits System.Windows.Forms.Form

#Region " Initプロシージャ "

    ''' <summary>
    ''' Always returns OKProc, so the caller never sees a failed parameter read. Pobj対象 and the
    ''' controls it touches must already exist before this runs.
    ''' </summary>
    Private Function Fnc_INI_Program() As SysConst.Returns
        Using cst As New Master
            Using prm As New FDPARAF
                ' Only a return of 0 copies the four name/rate pairs. On any other result, each
                ' Pobj対象 entry keeps whatever it held before.
                If cst.GetFDPARAF(Master.パラメータ取得区分.指定キー取得, prm) = 0 Then
                    Pobj対象(0).str名称 = prm.PARTAISYORYAK1
                    Pobj対象(0).dec掛率 = prm.PARKAKE1
                    Pobj対象(1).str名称 = prm.PARTAISYORYAK2
                    Pobj対象(1).dec掛率 = prm.PARKAKE2
                    Pobj対象(2).str名称 = prm.PARTAISYORYAK3
                    Pobj対象(2).dec掛率 = prm.PARKAKE3
                    Pobj対象(3).str名称 = prm.PARTAISYORYAK4
                    Pobj対象(3).dec掛率 = prm.PARKAKE4
                End If
            End Using
        End Using

        '対象フラグ取得
        For i As Integer = 0 To 3
            ' The first index whose rate is exactly 1 wins. For rates 0.8, 1, 1, 0, index 1
            ' matches, so Pint基準列 = 2 (one-based column) and Pint対象フラグ = 1 (zero-based index). If
            ' no rate equals 1, neither field nor the gcf対象名_S3 caption changes.
            If CDbl(Pobj対象(i).dec掛率) = 1 Then
                Pint基準列 = i + 1
                Pint対象フラグ = i
                gcf対象名_S3.Text = "【" & Pobj対象(Pint対象フラグ).str名称 & "】"

                Exit For
            End If
        Next
        '栄養価表示方法の設定
        Pint栄養価表示方法 = SysValope.ObjToInt(SysFile.Pivot3)
        ' Mode 0 relabels only the salt button. Mode 1 also makes fiber a single total and locks
        ' the second fiber button. Mode 2 does the same for both protein and fiber. Any other
        ' value leaves every header as designed.
        Select Case Pint栄養価表示方法
            Case 0
                gcbB3塩分.Text = "食塩相当"
                gcbB3塩分.Font = New Font(gcbB3塩分.Font.FontFamily, 7, FontStyle.Bold)
            Case 1

                gcbB3塩分.Text = "食塩相当"
                gcbB3塩分.Font = New Font(gcbB3塩分.Font.FontFamily, 7, FontStyle.Bold)

                gcbB3繊維1.Text = "繊維(総量)"
                gcbB3繊維1.Font = New Font(gcbB3繊維1.Font.FontFamily, 9, FontStyle.Bold)
                gcbB3繊維2.Text = "---"
                gcbB3繊維2.Font = New Font(gcbB3繊維2.Font.FontFamily, 9, FontStyle.Bold)
                ' The second button is disabled, and its paired gcl label gets the read-only back
                ' color, so the unused column looks locked.
                gcbB3繊維2.Enabled = False
                gclB3繊維2.BackColor = SysColor.ReadOnlyBackColor
            Case 2
                gcbB3塩分.Text = "食塩相当"
                gcbB3塩分.Font = New Font(gcbB3塩分.Font.FontFamily, 7, FontStyle.Bold)

                gcbB3蛋白1.Text = "蛋白(総量)"
                gcbB3蛋白1.Font = New Font(gcbB3蛋白1.Font.FontFamily, 9, FontStyle.Bold)
                gcbB3蛋白2.Text = "---"
                gcbB3蛋白2.Font = New Font(gcbB3蛋白2.Font.FontFamily, 9, FontStyle.Bold)
                gcbB3蛋白2.Enabled = False
                gclB3蛋白2.BackColor = SysColor.ReadOnlyBackColor

                gcbB3繊維1.Text = "繊維(総量)"
                gcbB3繊維1.Font = New Font(gcbB3繊維1.Font.FontFamily, 9, FontStyle.Bold)
                gcbB3繊維2.Text = "---"
                gcbB3繊維2.Font = New Font(gcbB3繊維2.Font.FontFamily, 9, FontStyle.Bold)
                gcbB3繊維2.Enabled = False
                gclB3繊維2.BackColor = SysColor.ReadOnlyBackColor
        End Select

        '成分色を設定する
        Call Sub_SET_成分色ガイド()
        ' Runs after the color guide and the display-mode settings, as the last initialization
        ' step before the OKProc return.
        Call Sub_Set_ComboBox()
        Return SysConst.Returns.OKProc
    End Function

    ''' <summary>
    ''' Shortcutキー定義登録
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_Shortcut()
        ' All twelve function keys are registered, F8 included, although the ShortcutKeyDown
        ' handler maps no button to F8.
        With GcShortcut1
            .ShortcutKeys.Add(Keys.F1)
            .ShortcutKeys.Add(Keys.F2)
            .ShortcutKeys.Add(Keys.F3)
            .ShortcutKeys.Add(Keys.F4)
            .ShortcutKeys.Add(Keys.F5)
            .ShortcutKeys.Add(Keys.F6)
            .ShortcutKeys.Add(Keys.F7)
            .ShortcutKeys.Add(Keys.F8)
            .ShortcutKeys.Add(Keys.F9)
            .ShortcutKeys.Add(Keys.F10)
            .ShortcutKeys.Add(Keys.F11)
            .ShortcutKeys.Add(Keys.F12)
        End With
    End Sub


    ''' <summary>
    ''' 入力欄グリッドの初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_Grid0()

        '3.グリッド環境設定
        Dim objTemplate As Template = New SKYD020_MainT0
        ' The key overrides below run after SetIniGrid_Entry, so they act on the grid as that call
        ' left it.
        Call SetIniGrid_Entry(objTemplate, gmrGrid0_掛率)
        Dim objGrid As GcMultiRow = gmrGrid0_掛率
        With objGrid

            'デフォルト定義の上書き 'メンテナンス入力
            .ShortcutKeyManager.Unregister(Keys.Enter)
            ' Enter is bound to both BeginEdit and EndEdit, so the same key is used to start and
            ' to finish editing a rate cell.
            .ShortcutKeyManager.Register(EditingActions.BeginEdit, Keys.Enter)
            .ShortcutKeyManager.Register(EditingActions.EndEdit, Keys.Enter)
            ' Tab and Shift+Tab move focus to the next or previous form control instead of from
            ' cell to cell.
            .ShortcutKeyManager.Unregister(Keys.Tab)
            .ShortcutKeyManager.Register(ComponentActions.SelectNextControl, Keys.Tab)
            .ShortcutKeyManager.Unregister(Keys.Shift + Keys.Tab)
            .ShortcutKeyManager.Register(ComponentActions.SelectPreviousControl, Keys.Shift + Keys.Tab)


            ' Cut, copy, paste and Delete are unregistered, so these keys do nothing in the rate
            ' grid.
            .ShortcutKeyManager.Unregister(Keys.Control + Keys.X)
            .ShortcutKeyManager.Unregister(Keys.Shift + Keys.Delete)
            .ShortcutKeyManager.Unregister(Keys.Control + Keys.C)

            .ShortcutKeyManager.Unregister(Keys.Control + Keys.Insert)
            .ShortcutKeyManager.Unregister(Keys.Control + Keys.V)

            .ShortcutKeyManager.Unregister(Keys.Shift + Keys.Insert)
            .ShortcutKeyManager.Unregister(Keys.Delete)
            'End Shortcutキー定義の変更 ================================================================================= 

            .CurrentRowBorderLine = Nothing

            'データ設定
            .RowCount = 1

            ' The single row holds all four targets in numbered cells. For example, i = 2 gives
            ' the suffix "3", which addresses gcc対象名称3 and gcn対象掛率3.
            For i As Integer = 0 To 3
                Dim rowidx = i + 1
                Dim strIndex1 As String = rowidx.ToString("0")
                Dim str対象名 As String = "gcc対象名称" & strIndex1
                Dim str対象掛率 As String = "gcn対象掛率" & strIndex1

                .Rows(0).Cells(str対象名).Value = Pobj対象(i).str名称
                ' A rate of 0 is shown as an empty cell rather than as 0.
                If Pobj対象(i).dec掛率 = 0 Then
                    .Rows(0).Cells(str対象掛率).Value = Nothing
                Else
                    .Rows(0).Cells(str対象掛率).Value = Pobj対象(i).dec掛率
                End If
            Next
        End With
    End Sub


    ''' <summary>
    ''' 料理食品一覧グリッドの初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_Grid1()
        ' Every listed cell is moved to y = 0, and the row height is set to the height of gcn行No.
        ' This turns the template row into a single line before it is applied to the grid.
        Dim objTemplate As New SKYD020_MainT1
        '行テンプレート
        '【 テンプレート1段目】
        objTemplate.Row.Cells("cmb料理区分名").Location = New Point(objTemplate.Row.Cells("cmb料理区分名").Left, 0)
        objTemplate.Row.Cells("gctひらがな料理名").Location = New Point(objTemplate.Row.Cells("gctひらがな料理名").Left, 0)
        objTemplate.Row.Cells("gct食品コード").Location = New Point(objTemplate.Row.Cells("gct食品コード").Left, 0)
        objTemplate.Row.Cells("gct食品名").Location = New Point(objTemplate.Row.Cells("gct食品名").Left, 0)
        objTemplate.Row.Cells("gct空白").Location = New Point(objTemplate.Row.Cells("gct空白").Left, 0)
        objTemplate.Row.Height = objTemplate.Row.Cells("gcn行No").Height
        SetIniGrid_Entry(objTemplate, gmrGrid1_料理食品一覧)
        With gmrGrid1_料理食品一覧

            'デフォルト定義の上書き
            .ShortcutKeyManager.Unregister(Keys.Enter)
            ' Here Enter only starts editing. Unlike the rate grid, no EndEdit binding is added
            ' and Tab keeps its default behavior.
            .ShortcutKeyManager.Register(EditingActions.BeginEdit, Keys.Enter)


            .ShortcutKeyManager.Unregister(Keys.Control + Keys.X)
            .ShortcutKeyManager.Unregister(Keys.Shift + Keys.Delete)
            .ShortcutKeyManager.Unregister(Keys.Control + Keys.C)

            .ShortcutKeyManager.Unregister(Keys.Control + Keys.Insert)
            .ShortcutKeyManager.Unregister(Keys.Control + Keys.V)

            .ShortcutKeyManager.Unregister(Keys.Shift + Keys.Insert)
            .ShortcutKeyManager.Unregister(Keys.Delete)
            'End Shortcutキー定義の変更 ================================================================================= 

        End With
        ' Tab stops are set after the template and the key bindings are in place.
        Sub_SET_GridCellTabStop()

        ' The grid's DataSource is the table built by Fnc_Create_GridDataTable.
        Using table As DataTable = Fnc_Create_GridDataTable()
            gmrGrid1_料理食品一覧.DataSource = table
        End Using
    End Sub

    ''' <summary>
    ''' 合計栄養価グリッドの初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_Grid2()

        '3.グリッド環境設定
        Dim objTemplate As Template = New SKYD020_MainT2
        ' Only Tab and Shift+Tab are overridden here. Enter and the clipboard keys keep the
        ' defaults left by SetIniGrid_Entry.
        Call SetIniGrid_Entry(objTemplate, gmrGrid2_合計)
        Dim objGrid As GcMultiRow = gmrGrid2_合計
        With objGrid

            'デフォルト定義の上書き
            .ShortcutKeyManager.Unregister(Keys.Tab)
            .ShortcutKeyManager.Register(ComponentActions.SelectNextControl, Keys.Tab)
            .ShortcutKeyManager.Unregister(Keys.Shift + Keys.Tab)
            .ShortcutKeyManager.Register(ComponentActions.SelectPreviousControl, Keys.Shift + Keys.Tab)


            .CurrentRowBorderLine = Nothing

            'データ設定
            .RowCount = 1
            ' The four price and weight cell pairs are cleared to Nothing. Their suffixes 1 to 4
            ' follow the same numbering as the targets in the rate grid.
            For i As Integer = 1 To 4
                Dim strIndex As String = i.ToString("0")
                .Rows(0).Cells("gcn献立価格" & strIndex).Value = Nothing
                .Rows(0).Cells("gcn献立重量" & strIndex).Value = Nothing
            Next

        End With
    End Sub

    ''' <summary>
    ''' 入力不可コントロールの背景色初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_DisabledColor()
        ' Each of the four containers passed here, gcnB料理掛率 included, goes to the GcContainer
        ' overload.
        Sub_INI_DisabledColor(cntHead)
        Sub_INI_DisabledColor(cntBody1)
        Sub_INI_DisabledColor(cntBody2)
        Sub_INI_DisabledColor(gcnB料理掛率)

    End Sub
    Private Sub Sub_INI_DisabledColor(ByVal objGcContainer As Containers.GcContainer)
        ' Only the container's direct children are checked, and a nested container is not
        ' searched.
        For Each objControl As Control In objGcContainer.Controls
            ' IsAssignableFrom also matches subclasses of EditBase, so any derived editor gets the
            ' colors.
            If GetType(Editors.EditBase).IsAssignableFrom(objControl.GetType) Then
                Sub_INI_DisabledColor(CType(objControl, Editors.EditBase))
            End If
        Next
    End Sub
    Private Sub Sub_INI_DisabledColor(ByVal objGcEditor As Editors.EditBase)
        ' These colors apply only while the editor is disabled. An enabled editor keeps its own
        ' colors.
        objGcEditor.DisabledBackColor = SysColor.ReadOnlyBackColor
        objGcEditor.DisabledForeColor = SysColor.ReadOnlyForeColor
    End Sub

#End Region

#Region "Controlイベント定義 "
    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Keys are handled only while this form is the active form. Otherwise e.Handled stays
        ' False and the key is left alone.
        If Me Is Form.ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F1 : gcb次表示_S2.PerformClick() '次表示
                Case Keys.F2 : gcb前表示_S2.PerformClick() '前表示
                Case Keys.F3 : gcb料理作成_S3.PerformClick() '料理作成
                Case Keys.F4 : gcb食品作成_S3.PerformClick() '食品作成
                Case Keys.F5 : gcb一覧表示_S1.PerformClick() '一覧表示
                Case Keys.F6 : gcb登録_S1.PerformClick() '登録
                Case Keys.F7 : gcb削除_S4.PerformClick() '削除
                Case Keys.F9 : gcb取消_S4.PerformClick() '取消
                Case Keys.F10 : gcb終了_S4.PerformClick() '終了
                Case Keys.F11 : gcb献立名再構築_S1.PerformClick()
                Case Keys.F12 : gcb栄養価対象.PerformClick()
            End Select
            ' Handled is set for every registered key, so F8 is swallowed even though it clicks
            ' nothing.
            e.Handled = True

        End If
    End Sub
    '<Botton>
    Private Sub gcb一覧表示_Click(sender As Object, e As EventArgs) Handles gcb一覧表示_S1.Click
        ' If Begin returns On, Exit Sub runs before the inner Try, so End is not called for that
        ' click. Otherwise End runs in Finally even when the action throws, and the exception then
        ' reaches the outer Catch and is shown by ErrMsgDsp.
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Call Sub_ACT_一覧表示()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb献立名再構築_S1_Click(sender As Object, e As EventArgs) Handles gcb献立名再構築_S1.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Call Sub_ACT_献立名再構築()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub


    Private Sub gcb行移動_S2_Click(sender As Object, e As EventArgs) Handles gcb行移動_S2.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' The True argument is passed to the row-move mode switch. No function key reaches
                ' this button; it runs only by click.
                Call Sub_ACT_行移動モード切替(True)
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub


    Private Sub gcb行挿入_S2_Click(sender As Object, e As EventArgs) Handles gcb行挿入_S2.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' Row insert has no function key and is reached only by clicking the button.
                Call Sub_ACT_行挿入()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub


    Private Sub gcb行削除_S2_Click(sender As Object, e As EventArgs) Handles gcb行削除_S2.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' Row delete also runs only by click, under the same Begin/End bracket.
                Call Sub_ACT_行削除()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb分析_S3_Click(sender As Object, e As EventArgs) Handles gcb分析_S3.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' Analysis has no function key in the shortcut handler.
                Call Sub_ACT_分析()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcbアレルギー表示_S3_Click(sender As Object, e As EventArgs) Handles gcbアレルギー表示_S3.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' Allergy display is reached only by click.
                Call Sub_ACT_アレルギー表示()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb次表示_Click(sender As Object, e As EventArgs) Handles gcb次表示_S2.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' Next and previous share Sub_ACT_前後 and differ only in the Enm読込区分 value passed.
                ' F1 triggers next and F2 triggers previous.
                Call Sub_ACT_前後(Enm読込区分.次コード)
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb前表示_Click(sender As Object, e As EventArgs) Handles gcb前表示_S2.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Call Sub_ACT_前後(Enm読込区分.前コード)
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb食品作成_S3_Click(sender As Object, e As EventArgs) Handles gcb食品作成_S3.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' F4 reaches this handler through PerformClick. Because of that, a key press and a
                ' mouse click go through the same Begin/End bracket.
                Call Sub_ACT_食品作成()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
    Private Sub gcb規格作成_S3_Click(sender As Object, e As EventArgs) Handles gcb規格作成_S3.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' The standard-creation action has no function key.
                Call Sub_ACT_規格作成()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
    Private Sub gcb登録_Click(sender As Object, e As EventArgs) Handles gcb登録_S1.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' Register is reached by F6 or by a click. While Begin returns On, the
                ' registration is skipped.
                Call Sub_ACT_登録()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消_S4.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' Cancel is reached by F9 or by a click.
                Call Sub_ACT_取消()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb削除_Click(sender As Object, e As EventArgs) Handles gcb削除_S4.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' Delete is reached by F7 or by a click.
                Call Sub_ACT_削除()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub


    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了_S4.Click
        Try
            ' Exit calls neither Begin nor End, so it runs even while Begin would return On for
            ' the other buttons.
            Call Sub_ACT_終了()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb料理作成_S3_Click(sender As Object, e As EventArgs) Handles gcb料理作成_S3.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' Dish creation is reached by F3 or by a click.
                Call Sub_ACT_料理作成()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb指示書入力_S3_Click(sender As Object, e As EventArgs) Handles gcb指示書入力_S3.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' Instruction-sheet input has no function key.
                Call Sub_ACT_指示書入力()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb料理検索食品指定_S3_Click(sender As Object, e As EventArgs) Handles gcb料理検索食品指定_S3.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' Dish search by food has no function key and is reached only by click.
                Call Sub_ACT_料理検索食品指定()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb漢字名ひらがな名_S2_Click(sender As Object, e As EventArgs) Handles gcb漢字名ひらがな名_S2.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' The kanji/hiragana name switch is reached only by clicking the button.
                Call Sub_ACT_漢字ひらがな切替()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

End Class
