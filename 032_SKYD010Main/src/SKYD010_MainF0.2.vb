' Sets up the screen at load time and routes button and function-key input to action routines.
' Fnc_INI_Program reads FDPARAF parameter rows into the four Pobj対象 entries, picks the entry whose
' rate is exactly 1 as the reference, relabels the nutrient headers according to the
' SysFile.Pivot3 mode and sets FLG_釜数入力. The Sub_INI_Grid routines then prepare the rate, food
' list and total grids, and Sub_INI_Grid0 reads the Pobj対象 values, so it relies on Fnc_INI_Program
' having filled them first. Sub_INI_Shortcut registers F1 to F12, and GcShortcut1_ShortcutKeyDown
' turns each of those keys into a click on the matching button. Each button handler runs its
' Sub_ACT_ routine between Begin and End calls of Fnc_ControlPracticable, and any exception is
' shown through ErrMsgDsp.
#Region " Imports宣言 "
Imports ItsAppBase                                  '「アプリケーション基幹機能」
Imports ItsEntity                                   '「エンティティ機能」
Imports ItsCustom                                   '「カスタマイズ機能」
Imports ItsControls                                 '「コントロール機能」
Imports ItsSearch                                   '「検索機能」
Imports ItsV8Tools
Imports GrapeCity.Win.MultiRow

#End Region
Partial Public Class SKYD010_MainF0
    Inherits System.Windows.Forms.Form

#Region " 宣言領域 "

    ''' <summary>
    ''' This is Nothing until it is assigned from outside, so any code that indexes it must check
    ''' for Nothing first.
    ''' </summary>
    Property コマンドライン引数 As String()                             '// コマンドライン引数
    ''' <summary>
    ''' This is a plain Integer with no setter logic here, so it reads 0 until a caller assigns it.
    ''' </summary>
    Property IN_料理コード As Integer
#End Region

#Region " INIファイルを参照 "

    '''============================================================================
    ''' <summary>
    '''     「Fnc_INI_Program」メソッド                     </summary>
    ''' <remarks>
    '''     INIファイルからプログラム情報を取得する                                                 <br/>
    ''' </remarks>
    '''------------------------------------------------------------------------
    Private Function Fnc_INI_Program() As SysConst.Returns

        ' Reads the 通常 parameter row. On success, the four names and rates PARTAISYORYAK1 to 4 and
        ' PARKAKE1 to 4 are copied in order into Pobj対象(0) to Pobj対象(3). On failure nothing is
        ' copied and Pobj対象 keeps its previous contents, which the scan below still reads.
        Using objMas = New Master
            Using objInFDPARAF = New FDPARAF
                If objMas.GetFDPARAF(Master.パラメータ取得区分.通常, objInFDPARAF) = Returns.Successful Then
                    Pobj対象(0).str名称 = objInFDPARAF.PARTAISYORYAK1
                    Pobj対象(0).dec掛率 = objInFDPARAF.PARKAKE1
                    Pobj対象(1).str名称 = objInFDPARAF.PARTAISYORYAK2
                    Pobj対象(1).dec掛率 = objInFDPARAF.PARKAKE2
                    Pobj対象(2).str名称 = objInFDPARAF.PARTAISYORYAK3
                    Pobj対象(2).dec掛率 = objInFDPARAF.PARKAKE3
                    Pobj対象(3).str名称 = objInFDPARAF.PARTAISYORYAK4
                    Pobj対象(3).dec掛率 = objInFDPARAF.PARKAKE4
                End If
            End Using
        End Using

        ' Scans the four entries in order and stops at the first whose rate converts to exactly 1.
        ' Pint基準列 gets the 1-based position and Pint対象フラグ the 0-based index. For rates 0.8, 1,
        ' 1.2, 0 the scan stops at i = 1, giving Pint基準列 = 2, Pint対象フラグ = 1 and the second name in
        ' brackets. If no rate equals 1, both fields and gcf対象名 are left as they were.
        Dim i As Integer = 0
        Do Until (i > 3)
            If CDbl(Pobj対象(i).dec掛率) = 1 Then
                Pint基準列 = i + 1
                Pint対象フラグ = i
                gcf対象名.Text = "【" + Pobj対象(Pint対象フラグ).str名称 + "】"
                Exit Do
            End If
            i += 1
        Loop

        ' The display mode comes from SysFile.Pivot3. Modes 0, 1 and 2 relabel headers, and any
        ' other value leaves the designer labels untouched. Every handled mode renames the salt
        ' header and sets it to 7 point bold.
        Pint栄養価表示方法 = SysValope.ObjToInt(SysFile.Pivot3)
        Select Case Pint栄養価表示方法
            Case 0      'ピボット①
                gcbB3塩分.Text = "食塩相当"
                gcbB3塩分.Font = New Font(gcbB3塩分.Font.FontFamily, 7, FontStyle.Bold)
            ' Mode 1 also shows fibre as a single total. The first fibre header is relabelled, and
            ' the second header shows ---, is disabled, and has its gcl cell painted with the
            ' read-only back color.
            Case 1      'ピボット②
                gcbB3塩分.Text = "食塩相当"
                gcbB3塩分.Font = New Font(gcbB3塩分.Font.FontFamily, 7, FontStyle.Bold)
                gcbB3繊維1.Text = "繊維(総量)"
                gcbB3繊維1.Font = New Font(gcbB3繊維1.Font.FontFamily, 9, FontStyle.Bold)
                gcbB3繊維2.Text = "---"
                gcbB3繊維2.Font = New Font(gcbB3繊維2.Font.FontFamily, 9, FontStyle.Bold)
                gcbB3繊維2.Enabled = False
                gclB3繊維2.BackColor = SysColor.ReadOnlyBackColor
            ' Mode 2 applies the same single-total treatment to both protein and fibre, so two
            ' second columns end up disabled.
            Case 2      'ピボット③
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

        ' The flag is reset before the read, so a failed fetch or a zero PARKBN10 leaves it False.
        ' Only a successful 食材の加工 fetch with a non-zero PARKBN10 turns it on.
        FLG_釜数入力 = False
        Using objMas = New Master
            Using objParam As New FDPARAF
                If objMas.GetFDPARAF(Master.パラメータ取得区分.食材の加工, objParam) = Returns.Successful Then
                    If objParam.PARKBN10 <> 0 Then
                        FLG_釜数入力 = True
                    End If
                End If
            End Using
        End Using

        ' Success is returned whether or not either parameter fetch worked, so callers cannot
        ' detect a failed read from this result.
        Return Returns.Successful

    End Function

#End Region

#Region " ショートカット設定 "

    '''============================================================================
    ''' <summary>
    '''     コマンドボタン押下処理を設定する　　　　                                                <br/>
    ''' </summary>
    '''----------------------------------------------------------------------------
    Private Sub Sub_INI_Shortcut()

        ' Registers F1 through F12 so that GcShortcut1 raises ShortcutKeyDown for them. Each key
        ' is mapped to a button in GcShortcut1_ShortcutKeyDown, so a key added here needs a case
        ' there, or the Case Else branch swallows it.
        GcShortcut1.ShortcutKeys.Add(Keys.F1)
        GcShortcut1.ShortcutKeys.Add(Keys.F2)
        GcShortcut1.ShortcutKeys.Add(Keys.F3)
        GcShortcut1.ShortcutKeys.Add(Keys.F4)
        GcShortcut1.ShortcutKeys.Add(Keys.F5)
        GcShortcut1.ShortcutKeys.Add(Keys.F6)
        GcShortcut1.ShortcutKeys.Add(Keys.F7)
        GcShortcut1.ShortcutKeys.Add(Keys.F8)
        GcShortcut1.ShortcutKeys.Add(Keys.F9)
        GcShortcut1.ShortcutKeys.Add(Keys.F10)
        GcShortcut1.ShortcutKeys.Add(Keys.F11)
        GcShortcut1.ShortcutKeys.Add(Keys.F12)

    End Sub

#End Region

#Region " グリッドの初期化処理 "

    '''============================================================================
    ''' <summary>
    '''     グリッドを初期化する </summary>
    '''------------------------------------------------------------------------
    Private Sub Sub_INI_Grid0()

        ' Applies the shared entry-grid setup with the SKYD010_MainT0 template before the key
        ' bindings below are changed.
        ControlSettings.SetIniGrid_Entry(New SKYD010_MainT0, gmrGrid0_掛率)

        With gmrGrid0_掛率

            '// Enterキー動作
            .ShortcutKeyManager.Unregister(Keys.Enter)
            ' Enter is bound to both the begin-edit and the end-edit action in this grid, whereas
            ' the food list grid binds it to begin-edit only.
            .ShortcutKeyManager.Register(EditingActions.BeginEdit, Keys.Enter)
            .ShortcutKeyManager.Register(EditingActions.EndEdit, Keys.Enter)
            '// Tab
            .ShortcutKeyManager.Unregister(Keys.Tab)
            ' Tab and Shift+Tab move focus to the next or previous form control instead of to
            ' another cell, so one key press leaves the grid.
            .ShortcutKeyManager.Register(ComponentActions.SelectNextControl, Keys.Tab)
            '// Shift + Tab
            .ShortcutKeyManager.Unregister(Keys.Shift Or Keys.Tab)
            .ShortcutKeyManager.Register(ComponentActions.SelectPreviousControl, Keys.Shift Or Keys.Tab)
            '// 切り取り[Ctrl + X]
            .ShortcutKeyManager.Unregister(Keys.X Or Keys.Control)
            ' Both the Ctrl form and the Shift/Insert form of cut, copy and paste are removed, and
            ' the Delete key is unbound too. As a result, the grid's own clipboard shortcuts do
            ' not work in this grid.
            .ShortcutKeyManager.Unregister(Keys.Shift Or Keys.Delete)
            '// コピー　 [Ctrl + C]
            .ShortcutKeyManager.Unregister(Keys.C Or Keys.Control)
            .ShortcutKeyManager.Unregister(Keys.Control Or Keys.Insert)
            '// 貼付　　[Ctrl + V]
            .ShortcutKeyManager.Unregister(Keys.V Or Keys.Control)
            .ShortcutKeyManager.Unregister(Keys.Shift Or Keys.Insert)
            '// 行削除
            .ShortcutKeyManager.Unregister(Keys.Delete)

            .CurrentRowBorderLine = Nothing                            '// 行自在終端罫線色解除

            ' The rate grid holds a single row whose four name and rate cell pairs are addressed
            ' by name. The suffix is i + 1, so Pobj対象(0) fills gcc対象名称1 and gcn対象掛率1, and
            ' Pobj対象(3) fills the cells ending in 4.
            .RowCount = 1
            For i As Integer = 0 To 3
                Dim str連番 As String = (i + 1).ToString("0")
                Dim str名称 As String = "gcc対象名称" & str連番
                Dim str掛率 As String = "gcn対象掛率" & str連番
                .Rows(0)(str名称).Value = Pobj対象(i).str名称
                ' A rate of 0 is shown as an empty cell rather than as 0, and any other rate is
                ' shown as it is.
                If Pobj対象(i).dec掛率 = 0 Then
                    .Rows(0)(str掛率).Value = Nothing
                Else
                    .Rows(0)(str掛率).Value = Pobj対象(i).dec掛率
                End If
            Next
        End With
    End Sub

#End Region

#Region " グリッドの初期化処理 "

    '''============================================================================
    ''' <summary>
    '''     グリッドを初期化する </summary>
    '''------------------------------------------------------------------------
    Private Sub Sub_INI_Grid1()

        ' Uses the same shared setup with the SKYD010_MainT1 template. Unlike the other two grids,
        ' this one keeps the default bindings for Tab and Shift+Tab.
        ControlSettings.SetIniGrid_Entry(New SKYD010_MainT1, gmrGrid1_食品一覧)

        With gmrGrid1_食品一覧
            '// Enterキー動作
            .ShortcutKeyManager.Unregister(Keys.Enter)
            ' Enter only begins an edit here. The same cut, copy, paste and Delete chords as in
            ' the rate grid are removed.
            .ShortcutKeyManager.Register(EditingActions.BeginEdit, Keys.Enter)
            '// 切り取り[Ctrl + X]
            .ShortcutKeyManager.Unregister(Keys.X Or Keys.Control)
            .ShortcutKeyManager.Unregister(Keys.Shift Or Keys.Delete)
            '// コピー　 [Ctrl + C]
            .ShortcutKeyManager.Unregister(Keys.C Or Keys.Control)
            .ShortcutKeyManager.Unregister(Keys.Control Or Keys.Insert)
            '// 貼付　　[Ctrl + V]
            .ShortcutKeyManager.Unregister(Keys.V Or Keys.Control)
            .ShortcutKeyManager.Unregister(Keys.Shift Or Keys.Insert)
            '// 行削除
            .ShortcutKeyManager.Unregister(Keys.Delete)
        End With

        ' Per-cell tab stops are set after the key bindings are changed and before the data source
        ' is attached.
        Sub_SET_GridCellTabStop()

        ' The grid is bound to the DataTable returned by Fnc_Create_GridDataTable.
        Using dtbTmp = Fnc_Create_GridDataTable()
            gmrGrid1_食品一覧.DataSource = dtbTmp
        End Using

    End Sub

#End Region

#Region " グリッドの初期化処理 "

    '''============================================================================
    ''' <summary>
    '''     グリッドを初期化する </summary>
    '''------------------------------------------------------------------------
    Private Sub Sub_INI_Grid2()

        ' Uses the shared setup with the SKYD010_MainT2 template. Only Tab and Shift+Tab are
        ' rebound, so Enter and the clipboard keys keep whatever bindings that setup leaves.
        ControlSettings.SetIniGrid_Entry(New SKYD010_MainT2, gmrGrid2_合計)

        With gmrGrid2_合計
            '// Tab
            .ShortcutKeyManager.Unregister(Keys.Tab)
            .ShortcutKeyManager.Register(ComponentActions.SelectNextControl, Keys.Tab)
            '// Shift + Tab
            .ShortcutKeyManager.Unregister(Keys.Shift Or Keys.Tab)
            .ShortcutKeyManager.Register(ComponentActions.SelectPreviousControl, Keys.Shift Or Keys.Tab)

            .CurrentRowBorderLine = Nothing                            '// 行自在終端罫線色解除

            ' One row holds four price cells and four weight cells, named with the suffixes 1 to 4
            ' taken directly from i. Each cell is set to Nothing, so the totals start empty
            ' instead of showing 0.
            .RowCount = 1
            For i As Integer = 1 To 4
                Dim str連番 As String = i.ToString("0")
                Dim str価格 As String = "gcn料理価格" & str連番
                Dim str重量 As String = "gcn料理重量" & str連番
                .Rows(0)(str価格).Value = Nothing
                .Rows(0)(str重量).Value = Nothing
            Next
        End With
    End Sub

#End Region

#Region " 使用不可項目の色設定処理 "

    '''============================================================================
    ''' <summary>
    '''     使用不可項目の色設定処理実行する                                        <br/>
    ''' </summary>
    '''----------------------------------------------------------------------------
    Private Sub Sub_INI_DisabledColor()

        ' Only the two containers cntHead and cntBody1 are processed. Editors placed outside them
        ' keep their default disabled colors.
        Call Sub_INI_DisabledColor(cntHead)
        Call Sub_INI_DisabledColor(cntBody1)

    End Sub

    '''============================================================================
    '''　<summary>
    '''       指定コンテナ内にある項目の色設定処理実行する             </summary>
    ''' <param name="objGcContainer">
    '''           (I) コンテナオブジェクト                           </param>
    '''----------------------------------------------------------------------------
    Private Sub Sub_INI_DisabledColor(ByVal objGcContainer As GrapeCity.Win.Containers.GcContainer)

        ' Walks only the container's direct children, so editors nested inside a child container
        ' are not reached. Controls that do not derive from EditBase are skipped.
        For Each Control As Control In objGcContainer.Controls
            If GetType(GrapeCity.Win.Editors.EditBase).IsAssignableFrom(Control.GetType) Then
                ' The cast makes the call bind to the EditBase overload rather than back to the
                ' container overload.
                Dim objGcEditor As GrapeCity.Win.Editors.EditBase = CType(Control, GrapeCity.Win.Editors.EditBase)
                Call Sub_INI_DisabledColor(objGcEditor)

            End If

        Next

    End Sub

    '''============================================================================
    '''　<summary>
    '''       指定エディタの使用不可時の色設定処理実行する             </summary>
    ''' <param name="objGcEditor">
    '''           (I) エディタオブジェクト                           </param>
    '''----------------------------------------------------------------------------
    Private Sub Sub_INI_DisabledColor(ByVal objGcEditor As GrapeCity.Win.Editors.EditBase)

        ' Disabled editors are drawn with the same read-only back color that Fnc_INI_Program gives
        ' to the cells it disables.
        objGcEditor.DisabledBackColor = SysColor.ReadOnlyBackColor      '// BackColor変更なら
        objGcEditor.DisabledForeColor = SysColor.ReadOnlyForeColor      '// BackColor変更なら

    End Sub

#End Region

#Region " ショートカット設定 "

    '''============================================================================
    ''' <summary>
    '''     コマンドボタン押下処理を設定する　　　　                                                <br/>
    ''' </summary>
    '''----------------------------------------------------------------------------
    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Keys are acted on only while this form is the active form. Otherwise the event is left
        ' unhandled.
        If Me Is Form.ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F1 : Call gcb次表示_S2.PerformClick()      '// 次表示 for2
                Case Keys.F2 : Call gcb前表示_S2.PerformClick()      '// 前表示 for2
                Case Keys.F3 : Call gcb食品作成_S3.PerformClick()    '// 食品作成 for3
                Case Keys.F4 : Call gcb規格作成_S3.PerformClick()    '// 規格作成 for3
                Case Keys.F5 : Call gcb一覧表示_S1.PerformClick()    '// 一覧表示 for1
                Case Keys.F6 : Call gcb登録_S1.PerformClick()        '// 登録 for1
                Case Keys.F7 : Call gcb削除_S4.PerformClick()        '// 削除 for4
                ' F8 is shared between two buttons. It clicks 標準料理 while that button is enabled
                ' and 工程入力 otherwise.
                Case Keys.F8
                    If gcb標準料理_S1.Enabled Then
                        Call gcb標準料理_S1.PerformClick()           '// 標準料理 for1
                    Else
                        Call gcb工程入力_S3.PerformClick()           '// 工程入力 for3
                    End If
                Case Keys.F9 : Call gcb取消_S4.PerformClick()        '// 画面クリア for4
                ' isF10_Processed is set to True before the click, so it is already True while the
                ' 終了 button's Click code runs.
                Case Keys.F10 : isF10_Processed = True : Call gcb終了_S4.PerformClick()       '// 終了 for4
                Case Keys.F11 : Call gcb指示書入力_S3.PerformClick() '// 指示書 for3
                Case Keys.F12 : Call gcb対象切替.PerformClick()      '// 対象切替 
                ' Any other key is marked handled and ignored, so a key registered in
                ' Sub_INI_Shortcut without a case here is swallowed.
                Case Else : e.Handled = True : Exit Sub
            End Select
            ' Keys that triggered a click are marked handled as well.
            e.Handled = True
        End If
    End Sub

#End Region

#Region " 1週目 "

    '''============================================================================
    '''     Control処理          </summary>
    ''' <param name="sender">
    '''           (I) イベント発生オブジェクト   </param>
    ''' <param name="e">
    '''           (I) イベント内容               </param>
    '''----------------------------------------------------------------------------
    Private Sub gcb一覧表示_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb一覧表示_S1.Click

        ' When Fnc_ControlPracticable(Begin) returns ProcessState.On, the handler exits before the
        ' inner Try, so End is not called for that press. Otherwise End runs in Finally even when
        ' the action throws, and the exception then reaches the outer Catch. Exceptions from Begin
        ' or End are also reported through ErrMsgDsp. F5 reaches this handler through
        ' PerformClick.
        Try
            If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On) Then Exit Sub

            Try
                '//一覧表示処理
                Sub_ACT_一覧表示()

            Finally
                '// 以降このボタン処理に入る事を抑制する
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            '// 例外が発生した場合、エラーメッセージを表示する
            Call ErrMsgDsp(ex)

        End Try

    End Sub

    '''============================================================================
    '''     Control処理          </summary>
    ''' <param name="sender">
    '''           (I) イベント発生オブジェクト   </param>
    ''' <param name="e">
    '''           (I) イベント内容               </param>
    '''----------------------------------------------------------------------------
    Private Sub gcb標準料理_S1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb標準料理_S1.Click

        ' Uses the same Begin/End guard around Sub_ACT_標準料理. F8 clicks this button only while it
        ' is enabled.
        Try
            If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On) Then Exit Sub

            Try
                '//メニュー表示処理
                Sub_ACT_標準料理()

            Finally
                '// 以降このボタン処理に入る事を抑制する
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            '// 例外が発生した場合、エラーメッセージを表示する
            Call ErrMsgDsp(ex)

        End Try

    End Sub

    '''============================================================================
    '''     Control処理          </summary>
    ''' <param name="sender">
    '''           (I) イベント発生オブジェクト   </param>
    ''' <param name="e">
    '''           (I) イベント内容               </param>
    '''----------------------------------------------------------------------------
    Private Sub gcb自動作成_S1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb自動作成_S1.Click

        ' Uses the same guard around Sub_ACT_自動作成. No function key in the shortcut handler maps to
        ' this button.
        Try
            If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On) Then Exit Sub

            Try
                '//自動作成処理
                Sub_ACT_自動作成()

            Finally
                '// 以降このボタン処理に入る事を抑制する
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            '// 例外が発生した場合、エラーメッセージを表示する
            Call ErrMsgDsp(ex)

        End Try

    End Sub

    '''============================================================================
    '''     Control処理          </summary>
    ''' <param name="sender">
    '''           (I) イベント発生オブジェクト   </param>
    ''' <param name="e">
    '''           (I) イベント内容               </param>
    '''----------------------------------------------------------------------------
    Private Sub gcb行移動_S2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb行移動_S2.Click

        ' Uses the same guard and passes True to Sub_ACT_行移動モード切替 to turn row move mode on. No
        ' function key maps to this button.
        Try
            If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On) Then Exit Sub

            Try
                '// 行移動モードON
                Sub_ACT_行移動モード切替(True)

            Finally
                '// 以降このボタン処理に入る事を抑制する
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            '// 例外が発生した場合、エラーメッセージを表示する
            Call ErrMsgDsp(ex)

        End Try

    End Sub

    '''============================================================================
    '''     Control処理          </summary>
    ''' <param name="sender">
    '''           (I) イベント発生オブジェクト   </param>
    ''' <param name="e">
    '''           (I) イベント内容               </param>
    '''----------------------------------------------------------------------------
    Private Sub gcb行挿入_S2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb行挿入_S2.Click

        ' Uses the same guard around Sub_ACT_行挿入. No function key maps to this button.
        Try
            If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On) Then Exit Sub

            Try
                '//行挿入処理
                Sub_ACT_行挿入()

            Finally
                '// 以降このボタン処理に入る事を抑制する
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            '// 例外が発生した場合、エラーメッセージを表示する
            Call ErrMsgDsp(ex)

        End Try

    End Sub

    '''============================================================================
    '''     Control処理          </summary>
    ''' <param name="sender">
    '''           (I) イベント発生オブジェクト   </param>
    ''' <param name="e">
    '''           (I) イベント内容               </param>
    '''----------------------------------------------------------------------------
    Private Sub gcb行削除_S2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb行削除_S2.Click

        ' Uses the same guard around Sub_ACT_行削除. The Delete key is unregistered in Sub_INI_Grid1,
        ' so that key does not run the food list grid's built-in delete action.
        Try
            If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On) Then Exit Sub

            Try
                '//行削除処理
                Sub_ACT_行削除()

            Finally
                '// 以降このボタン処理に入る事を抑制する
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            '// 例外が発生した場合、エラーメッセージを表示する
            Call ErrMsgDsp(ex)

        End Try

    End Sub

    '''============================================================================
    '''     Control処理          </summary>
    ''' <param name="sender">
    '''           (I) イベント発生オブジェクト   </param>
    ''' <param name="e">
    '''           (I) イベント内容               </param>
    '''----------------------------------------------------------------------------
    Private Sub gcbアレルギー表示_S3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcbアレルギー表示_S3.Click

        ' Uses the same guard around Sub_ACT_アレルギー表示. No function key maps to this button.
        Try
            If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On) Then Exit Sub

            Try
                '//アレルギー表示処理
                Sub_ACT_アレルギー表示()

            Finally
                '// 以降このボタン処理に入る事を抑制する
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            '// 例外が発生した場合、エラーメッセージを表示する
            Call ErrMsgDsp(ex)

        End Try

    End Sub


#End Region

#Region " 2週目 "

    '''============================================================================
    '''     Control処理          </summary>
    ''' <param name="sender">
    '''           (I) イベント発生オブジェクト   </param>
    ''' <param name="e">
    '''           (I) イベント内容               </param>
    '''----------------------------------------------------------------------------
    Private Sub gcb次表示_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb次表示_S2.Click

        ' Uses the same guard and is reached by F1. It passes Enm読込区分.次コード to Sub_ACT_前後, the same
        ' routine the previous-code button calls with the opposite value.
        Try
            If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On) Then Exit Sub

            Try
                '//次のコードへ
                Sub_ACT_前後(Enm読込区分.次コード)

            Finally
                '// 以降このボタン処理に入る事を抑制する
                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            '// 例外が発生した場合、エラーメッセージを表示する
            Call ErrMsgDsp(ex)

        End Try

    End Sub

    '''============================================================================
    '''     Control処理          </summary>
    ''' <param name="sender">
    '''           (I) イベント発生オブジェクト   </param>
    ''' <param name="e">
    '''           (I) イベント内容               </param>
    '''----------------------------------------------------------------------------
    Private Sub gcb前表示_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb前表示_S2.Click

        ' Reached by F2. It differs from the next-code handler only in passing Enm読込区分.前コード.
        Try
            If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On) Then Exit Sub

            Try
                '//前のコードへ
                Sub_ACT_前後(Enm読込区分.前コード)

            Finally
                '// 以降このボタン処理に入る事を抑制する
                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            '// 例外が発生した場合、エラーメッセージを表示する
            Call ErrMsgDsp(ex)

        End Try

    End Sub

#End Region

#Region " 3週目 "

    '''============================================================================
    '''     Control処理          </summary>
    ''' <param name="sender">
    '''           (I) イベント発生オブジェクト   </param>
    ''' <param name="e">
    '''           (I) イベント内容               </param>
    '''----------------------------------------------------------------------------
    Private Sub gcb食品作成_S3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb食品作成_S3.Click

        ' Uses the same guard around Sub_ACT_食品作成. F3 clicks this button.
        Try
            If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On) Then Exit Sub

            Try
                '//食品作成処理
                Sub_ACT_食品作成()

            Finally
                '// 以降このボタン処理に入る事を抑制する
                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            '// 例外が発生した場合、エラーメッセージを表示する
            Call ErrMsgDsp(ex)

        End Try

    End Sub

    '''============================================================================
    '''     Control処理          </summary>
    ''' <param name="sender">
    '''           (I) イベント発生オブジェクト   </param>
    ''' <param name="e">
    '''           (I) イベント内容               </param>
    '''----------------------------------------------------------------------------
    Private Sub gcb規格作成_S3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb規格作成_S3.Click

        ' Uses the same guard around Sub_ACT_規格作成. F4 clicks this button.
        Try
            If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On) Then Exit Sub

            Try
                '規格作成処理
                Sub_ACT_規格作成()

            Finally
                '// 以降このボタン処理に入る事を抑制する
                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            '// 例外が発生した場合、エラーメッセージを表示する
            Call ErrMsgDsp(ex)

        End Try

    End Sub

#End Region

#Region " 4週目 "

    '''============================================================================
    '''     Control処理          </summary>
    ''' <param name="sender">
    '''           (I) イベント発生オブジェクト   </param>
    ''' <param name="e">
    '''           (I) イベント内容               </param>
    '''----------------------------------------------------------------------------
    Private Sub gcb登録_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb登録_S1.Click

        ' Uses the same guard around Sub_ACT_登録, and F6 clicks this button. Because End runs in
        ' Finally, a registration that throws still completes the Begin/End pair before the error
        ' is shown.
        Try
            If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On) Then Exit Sub

            Try
                '//登録処理
                Sub_ACT_登録()

            Finally
                '// 以降このボタン処理に入る事を抑制する
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            '// 例外が発生した場合、エラーメッセージを表示する
            Call ErrMsgDsp(ex)

        End Try

    End Sub

#End Region


End Class
