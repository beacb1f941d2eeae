' Drives the body of an edit form for a record keyed by food code, which holds six numbered
' columns of spec, count, supply amount and wheat-flour weight. Sub_SET_Display fills the controls
' from the first row of a DataTable after Sub_CLR_Body resets them, and Sub_Calculation_供給量
' recomputes one column's supply and wheat-flour weight from its spec and count. Which columns can
' be edited depends on the checked 供給形態 radio, and Sub_Enabled_Body must run after that radio or
' PintFODKENKY changes to bring the Enabled states back in line. PintFODKENKY, shared form state,
' decides which 米パン区分 radios are offered and whether the wheat-flour columns are enabled and
' auto-filled.
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Buttons
Imports ItsAppBase

Partial Public Class SKYS060_MainF0
    Inherits System.Windows.Forms.Form

#Region "コントロール"
#End Region

#Region "変数定義"

#End Region

#Region "定数"
    Private Const CdtmErr_日付 As DateTime = #1/1/1900#
    ''' <summary>
    ''' Divisor that turns a supply amount into a wheat-flour weight in Sub_Calculation_供給量. It is
    ''' used only when PintFODKENKY is 10, 40 or 41 and the column's weight is still zero.
    ''' </summary>
    Private Const Cdec重量 As Decimal = 1.3818D

    Private Class 書式設定
        ''' <summary>
        ''' Gives two decimal places with thousands separators, so 1234.5 is shown as "1,234.50".
        ''' </summary>
        Public Const 供給量 As String = "###,##0.00"
    End Class

    Private Class MAX桁数
        ''' <summary>
        ''' Upper bounds applied after calculation: a product of 1000 × 1000 = 1000000 is stored as
        ''' 999999.99 instead.
        ''' </summary>
        Public Const 供給量 As Decimal = 999999.99D
        Public Const 小麦粉重量 As Decimal = 999999.99D
    End Class
#End Region

#Region "列挙体"
    ''' <summary>
    ''' エラー表示のコントロール名
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum Enmエラー表示Ctrl名 As Integer
        ''' <summary>
        ''' Each value matches the column number of the gcnB食品規格 control with the same name.
        ''' </summary>
        gcnB食品規格1 = 1
        gcnB食品規格2 = 2
        gcnB食品規格3 = 3
        gcnB食品規格4 = 4
        gcnB食品規格5 = 5
        gcnB食品規格6 = 6
    End Enum

    ''' <summary>
    ''' データ読込区分
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum Enm読込区分 As Integer
        ''' <summary>
        ''' デフォルト
        ''' </summary>
        ''' <remarks></remarks>
        カレントコード = 0

        ''' <summary>
        ''' 前コード
        ''' </summary>
        ''' <remarks></remarks>
        前コード = 1

        ''' <summary>
        ''' 次コード
        ''' </summary>
        ''' <remarks></remarks>
        次コード = 2

        ''' <summary>
        ''' 初期読込（メッセージなしで当該コードを読む）
        ''' </summary>
        初期読込 = 3
    End Enum

    ''' <summary>
    ''' 処理区分
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ProcessMode As Integer
        ''' <summary>
        ''' 処理終了
        ''' </summary>
        ''' <remarks></remarks>
        [End] = &H0

        ''' <summary>
        ''' 処理開始
        ''' </summary>
        ''' <remarks></remarks>
        Begin = &H1
    End Enum

    ''' <summary>
    ''' 処理区分
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ProcessState As Integer
        ''' <summary>
        ''' 処理無
        ''' </summary>
        ''' <remarks></remarks>
        Off = &H0

        ''' <summary>
        ''' 処理有効
        ''' </summary>
        ''' <remarks></remarks>
        [On] = &H1
    End Enum
#End Region

#Region "Common Sub"

#Region "Clear Sub"
    ''' <summary>
    ''' 項目クリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Body()
        ' The highlight is removed from all six spec controls first, so no marking from an earlier
        ' record or check carries over.
        Call Sub_SET_CtrlColor(Me.gcnB食品規格1, False)
        Call Sub_SET_CtrlColor(Me.gcnB食品規格2, False)
        Call Sub_SET_CtrlColor(Me.gcnB食品規格3, False)
        Call Sub_SET_CtrlColor(Me.gcnB食品規格4, False)
        Call Sub_SET_CtrlColor(Me.gcnB食品規格5, False)
        Call Sub_SET_CtrlColor(Me.gcnB食品規格6, False)
        ' Defaults are chosen before Sub_Enabled_Body runs, so every column comes back editable
        ' under the 学年別 layout.
        gccB米パン区分_パン.Checked = True
        gccB供給形態_学年別.Checked = True
        gcnB食品規格1.Value = 0
        gcnB食品規格2.Value = 0
        gcnB食品規格3.Value = 0
        gcnB食品規格4.Value = 0
        gcnB食品規格5.Value = 0
        gcnB食品規格6.Value = 0
        gcnB個数1.Value = 0
        gcnB個数2.Value = 0
        gcnB個数3.Value = 0
        gcnB個数4.Value = 0
        gcnB個数5.Value = 0
        gcnB個数6.Value = 0
        gcrB供給量1.Text = String.Empty
        gcrB供給量2.Text = String.Empty
        gcrB供給量3.Text = String.Empty
        gcrB供給量4.Text = String.Empty
        gcrB供給量5.Text = String.Empty
        gcrB供給量6.Text = String.Empty
        gcnB小麦粉重量1.Value = 0
        gcnB小麦粉重量2.Value = 0
        gcnB小麦粉重量3.Value = 0
        gcnB小麦粉重量4.Value = 0
        gcnB小麦粉重量5.Value = 0
        gcnB小麦粉重量6.Value = 0

        ' Must follow the radio reset, because enablement is read from whichever 供給形態 radio is
        ' checked.
        Call Sub_Enabled_Body()
    End Sub

#End Region

    ''' <summary>
    ''' Sets the function buttons from where focus is: the header (code entry) or the body (record
    ''' editing).
    ''' </summary>
    Private Sub Sub_SET_Buttom()

        '初期表示時のファンクションボタンのコントロール
        If Me.cntHead.Contains(Me.ActiveControl) = True Then   'フォーカスがヘッダーにある場合
            ' With focus in the header only navigation, exit and list are offered; saving,
            ' cancelling, deleting and printing wait until a record is in the body.
            gcb次表示.Enabled = True
            gcb前表示.Enabled = True
            gcb削除.Enabled = False
            gcb登録.Enabled = False
            gcb取消.Enabled = False
            gcb終了.Enabled = True
            gcb画面印刷.Enabled = False
            gcb一覧表示.Enabled = True
        Else
            ' The list button is disabled here, the reverse of the header case.
            gcb次表示.Enabled = True
            gcb前表示.Enabled = True
            gcb登録.Enabled = True
            gcb取消.Enabled = True
            gcb終了.Enabled = True
            gcb画面印刷.Enabled = True
            ' Delete is offered only for a stored record (update mode), even when the body has focus.
            If Me.Penm処理区分 = Program.ExecuteMode.UpdateMode Then
                gcb削除.Enabled = True
            Else
                gcb削除.Enabled = False
            End If
            gcb一覧表示.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' データ表示
    ''' </summary>
    ''' <param name="blnHset">ヘッダー始点移動(ヘッダーも含め画面上に表示)</param>
    ''' <param name="dttDT">表示データ格納データテーブル</param>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Display(ByVal blnHset As Boolean, ByVal dttDT As DataTable)

        ' Clearing first means that any field the row below does not set keeps its default rather
        ' than a value from the previous record.
        Call Sub_CLR_Body()                 '画面項目をクリア

        ' Only the first row is read, so the table must hold at least one row; an empty table
        ' makes Rows(0) throw.
        With dttDT.Rows(0)
            ' Both category codes are read before the code field is set, so they are ready for the
            ' Select blocks below.
            Dim i供給形態 As Integer = SysValope.ObjToInt(.Item("KYOKEITAI"))
            Dim i米パン区分 As Integer = SysValope.ObjToInt(.Item("KYOBRKBN"))
            If blnHset = True Then      'ヘッダー始点（ヘッダー項目表示）の場合
                gctH食品コード.Text = SysValope.ObjToStr(.Item("KYOKEY"))
            End If
            ' Runs whether or not blnHset replaced the code text, so it always checks whatever
            ' code is currently in the header.
            Call Fnc_CHK_H食品コード(False)

            '米パン区分
            Select Case i米パン区分
                Case 1  'パン類
                    Me.gccB米パン区分_パン.Checked = True
                Case 2  '米飯類
                    Me.gccB米パン区分_米飯.Checked = True
                Case 3  '小麦粉製品
                    Me.gccB米パン区分_小麦粉製品.Checked = True
                ' Code 7 and any unknown code both select その他. A stored 4, for example, is shown
                ' as その他.
                Case 7  'その他
                    Me.gccB米パン区分_その他.Checked = True
                Case Else
                    Me.gccB米パン区分_その他.Checked = True
            End Select

            '供給形態
            Select Case i供給形態
                Case 1  '学年別
                    Me.gccB供給形態_学年別.Checked = True
                Case 2  '低中高
                    Me.gccB供給形態_低中高.Checked = True
                Case 3  '低高
                    Me.gccB供給形態_低高.Checked = True
                Case Else
                    Me.gccB供給形態_学年別.Checked = True
            End Select

            Me.gcnB食品規格1.Value = SysValope.ObjToDec(.Item("KYOKIKSU1"))
            Me.gcnB食品規格2.Value = SysValope.ObjToDec(.Item("KYOKIKSU2"))
            Me.gcnB食品規格3.Value = SysValope.ObjToDec(.Item("KYOKIKSU3"))
            Me.gcnB食品規格4.Value = SysValope.ObjToDec(.Item("KYOKIKSU4"))
            Me.gcnB食品規格5.Value = SysValope.ObjToDec(.Item("KYOKIKSU5"))
            Me.gcnB食品規格6.Value = SysValope.ObjToDec(.Item("KYOKIKSU6"))

            ' Counts pass through a Double before becoming Decimal, unlike the spec and weight
            ' columns, which convert directly.
            Me.gcnB個数1.Value = SysValope.ObjToDec(SysValope.ObjToDbl(.Item("KYOKOSUU1")))
            Me.gcnB個数2.Value = SysValope.ObjToDec(SysValope.ObjToDbl(.Item("KYOKOSUU2")))
            Me.gcnB個数3.Value = SysValope.ObjToDec(SysValope.ObjToDbl(.Item("KYOKOSUU3")))
            Me.gcnB個数4.Value = SysValope.ObjToDec(SysValope.ObjToDbl(.Item("KYOKOSUU4")))
            Me.gcnB個数5.Value = SysValope.ObjToDec(SysValope.ObjToDbl(.Item("KYOKOSUU5")))
            Me.gcnB個数6.Value = SysValope.ObjToDec(SysValope.ObjToDbl(.Item("KYOKOSUU6")))
            ' Supply text is always formatted here, so a stored zero shows "0.00". The
            ' recalculation below leaves the field empty for zero instead.
            Me.gcrB供給量1.Text = SysValope.ObjToDec(.Item("KYOGNEN1")).ToString("###,##0.00")
            Me.gcrB供給量2.Text = SysValope.ObjToDec(.Item("KYOGNEN2")).ToString("###,##0.00")
            Me.gcrB供給量3.Text = SysValope.ObjToDec(.Item("KYOGNEN3")).ToString("###,##0.00")
            Me.gcrB供給量4.Text = SysValope.ObjToDec(.Item("KYOGNEN4")).ToString("###,##0.00")
            Me.gcrB供給量5.Text = SysValope.ObjToDec(.Item("KYOGNEN5")).ToString("###,##0.00")
            Me.gcrB供給量6.Text = SysValope.ObjToDec(.Item("KYOGNEN6")).ToString("###,##0.00")
            Me.gcnB小麦粉重量1.Value = SysValope.ObjToDec(.Item("KYOKOMU1"))
            Me.gcnB小麦粉重量2.Value = SysValope.ObjToDec(.Item("KYOKOMU2"))
            Me.gcnB小麦粉重量3.Value = SysValope.ObjToDec(.Item("KYOKOMU3"))
            Me.gcnB小麦粉重量4.Value = SysValope.ObjToDec(.Item("KYOKOMU4"))
            Me.gcnB小麦粉重量5.Value = SysValope.ObjToDec(.Item("KYOKOMU5"))
            Me.gcnB小麦粉重量6.Value = SysValope.ObjToDec(.Item("KYOKOMU6"))

            ' Enablement follows the 供給形態 just loaded, so a record stored as 低高 opens with only
            ' columns 1 and 4 editable.
            Call Sub_Enabled_Body()

        End With

    End Sub

    ''' <summary>
    ''' int学年 picks the column from 1 to 6. Any other value, including 0, reads from and writes to
    ''' column 1.
    ''' </summary>
    Private Sub Sub_Calculation_供給量(ByVal int学年 As Integer)

        Dim dec食品規格 As Decimal = 0
        Dim dec個数 As Decimal = 0
        Dim dec供給量 As Decimal = 0
        Dim str供給量 As String = String.Empty
        Dim dec小麦粉重量 As Decimal = 0

        Select Case int学年
            Case 1
                dec個数 = SysValope.ObjToDec(gcnB個数1.Value)
                dec食品規格 = SysValope.ObjToDec(gcnB食品規格1.Value)
                dec小麦粉重量 = SysValope.ObjToDec(gcnB小麦粉重量1.Value)
            Case 2
                dec個数 = SysValope.ObjToDec(gcnB個数2.Value)
                dec食品規格 = SysValope.ObjToDec(gcnB食品規格2.Value)
                dec小麦粉重量 = SysValope.ObjToDec(gcnB小麦粉重量2.Value)
            Case 3
                dec個数 = SysValope.ObjToDec(gcnB個数3.Value)
                dec食品規格 = SysValope.ObjToDec(gcnB食品規格3.Value)
                dec小麦粉重量 = SysValope.ObjToDec(gcnB小麦粉重量3.Value)
            Case 4
                dec個数 = SysValope.ObjToDec(gcnB個数4.Value)
                dec食品規格 = SysValope.ObjToDec(gcnB食品規格4.Value)
                dec小麦粉重量 = SysValope.ObjToDec(gcnB小麦粉重量4.Value)
            Case 5
                dec個数 = SysValope.ObjToDec(gcnB個数5.Value)
                dec食品規格 = SysValope.ObjToDec(gcnB食品規格5.Value)
                dec小麦粉重量 = SysValope.ObjToDec(gcnB小麦粉重量5.Value)
            Case 6
                dec個数 = SysValope.ObjToDec(gcnB個数6.Value)
                dec食品規格 = SysValope.ObjToDec(gcnB食品規格6.Value)
                dec小麦粉重量 = SysValope.ObjToDec(gcnB小麦粉重量6.Value)
            Case Else
                dec個数 = SysValope.ObjToDec(gcnB個数1.Value)
                dec食品規格 = SysValope.ObjToDec(gcnB食品規格1.Value)
                dec小麦粉重量 = SysValope.ObjToDec(gcnB小麦粉重量1.Value)
        End Select
        ' Supply is spec times count rounded to two places; spec 12.5 and count 3 give 37.50.
        dec供給量 = SysValope.NumRound(dec食品規格 * dec個数, 2)
        ' Only for PintFODKENKY 10, 40 or 41 is the wheat-flour weight derived. For other values
        ' it keeps whatever the control holds.
        Select Case PintFODKENKY
            Case 10, 40, 41
                If dec小麦粉重量 = 0 Then
                    ' A non-zero weight already entered is kept. Only a zero is replaced: 37.50 /
                    ' 1.3818 ≈ 27.1385, which is then passed to NumRound_Down with 2 digits.
                    dec小麦粉重量 = SysValope.NumRound_Down(SysValope.NumRound(dec食品規格 * dec個数, 2) / Cdec重量, 2)
                End If
        End Select

        'maxを超えてたら最大値
        If dec供給量 > MAX桁数.供給量 Then
            dec供給量 = MAX桁数.供給量
        End If
        ' The cap is applied after the auto-calculation, so a derived weight is bounded too.
        If dec小麦粉重量 > MAX桁数.小麦粉重量 Then
            dec小麦粉重量 = MAX桁数.小麦粉重量
        End If

        ' A zero supply leaves the text empty instead of showing "0.00".
        If dec供給量 <> 0 Then
            str供給量 = dec供給量.ToString("###,##0.00")
        End If
        ' Results go back to the same column that was read, and the capped weight overwrites the
        ' control value.
        Select Case int学年
            Case 1
                gcrB供給量1.Text = str供給量
                gcnB小麦粉重量1.Value = dec小麦粉重量
            Case 2
                gcrB供給量2.Text = str供給量
                gcnB小麦粉重量2.Value = dec小麦粉重量
            Case 3
                gcrB供給量3.Text = str供給量
                gcnB小麦粉重量3.Value = dec小麦粉重量
            Case 4
                gcrB供給量4.Text = str供給量
                gcnB小麦粉重量4.Value = dec小麦粉重量
            Case 5
                gcrB供給量5.Text = str供給量
                gcnB小麦粉重量5.Value = dec小麦粉重量
            Case 6
                gcrB供給量6.Text = str供給量
                gcnB小麦粉重量6.Value = dec小麦粉重量
            Case Else
                gcrB供給量1.Text = str供給量
                gcnB小麦粉重量1.Value = dec小麦粉重量
        End Select

    End Sub

    ''' <summary>
    ''' Enables only the category radios allowed for the current PintFODKENKY and checks one of
    ''' them, overwriting any category loaded earlier.
    ''' </summary>
    Private Sub Sub_Enabled_米パン区分()

        Select Case PintFODKENKY
            ' Both パン and 小麦粉製品 stay enabled, but パン is the one checked.
            Case 10
                Me.gccB米パン区分_パン.Enabled = True
                Me.gccB米パン区分_パン.Checked = True
                Me.gccB米パン区分_米飯.Enabled = False
                Me.gccB米パン区分_小麦粉製品.Enabled = True
                Me.gccB米パン区分_その他.Enabled = False
            Case 20
                Me.gccB米パン区分_パン.Enabled = False
                Me.gccB米パン区分_米飯.Enabled = True
                Me.gccB米パン区分_米飯.Checked = True
                Me.gccB米パン区分_小麦粉製品.Enabled = False
                Me.gccB米パン区分_その他.Enabled = False
            ' 40 and 41 give the same result: only 小麦粉製品 is enabled and checked.
            Case 40
                Me.gccB米パン区分_パン.Enabled = False
                Me.gccB米パン区分_米飯.Enabled = False
                Me.gccB米パン区分_小麦粉製品.Enabled = True
                Me.gccB米パン区分_小麦粉製品.Checked = True
                Me.gccB米パン区分_その他.Enabled = False
            Case 41
                Me.gccB米パン区分_パン.Enabled = False
                Me.gccB米パン区分_米飯.Enabled = False
                Me.gccB米パン区分_小麦粉製品.Enabled = True
                Me.gccB米パン区分_小麦粉製品.Checked = True
                Me.gccB米パン区分_その他.Enabled = False
            ' Any other value, including 0, leaves only その他 available.
            Case Else
                Me.gccB米パン区分_パン.Enabled = False
                Me.gccB米パン区分_米飯.Enabled = False
                Me.gccB米パン区分_小麦粉製品.Enabled = False
                Me.gccB米パン区分_その他.Enabled = True
                Me.gccB米パン区分_その他.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Puts focus on whichever category radio is checked. If none is checked, focus does not move.
    ''' </summary>
    Private Sub Sub_SET_BodyFocus()
        With Me
            If Me.gccB米パン区分_パン.Checked = True Then
                Me.gccB米パン区分_パン.Focus()

            ElseIf Me.gccB米パン区分_米飯.Checked = True Then
                Me.gccB米パン区分_米飯.Focus()

            ElseIf Me.gccB米パン区分_小麦粉製品.Checked = True Then
                Me.gccB米パン区分_小麦粉製品.Focus()

            ElseIf Me.gccB米パン区分_その他.Checked = True Then
                Me.gccB米パン区分_その他.Focus()

            End If
        End With
    End Sub

    ''' <summary>
    ''' For the grouped layouts, Sub_SET_COPY is called for the column at the start of each group.
    ''' Those are the same columns Sub_Enabled_Body leaves editable.
    ''' </summary>
    Private Sub Sub_SET_供給形態()

        If gccB供給形態_学年別.Checked = True Then
            '何もしない
        ElseIf gccB供給形態_低中高.Checked = True Then
            ' 低中高 uses columns 1, 3 and 5.
            Sub_SET_COPY(1)
            Sub_SET_COPY(3)
            Sub_SET_COPY(5)
        ElseIf gccB供給形態_低高.Checked = True Then
            ' 低高 uses columns 1 and 4.
            Sub_SET_COPY(1)
            Sub_SET_COPY(4)
        End If

        ' Run last so the Enabled states match the layout that was just applied.
        Call Sub_Enabled_Body()
    End Sub

    ''' <summary>
    ''' Two steps run in order: first the 供給形態 radio decides which columns are editable, then
    ''' PintFODKENKY can disable every wheat-flour column.
    ''' </summary>
    Private Sub Sub_Enabled_Body()
        ' If no 供給形態 radio is checked, none of these branches runs and the column states stay as
        ' they were.
        If gccB供給形態_学年別.Checked = True Then
            Me.gcnB食品規格1.Enabled = True
            Me.gcnB食品規格2.Enabled = True
            Me.gcnB食品規格3.Enabled = True
            Me.gcnB食品規格4.Enabled = True
            Me.gcnB食品規格5.Enabled = True
            Me.gcnB食品規格6.Enabled = True
            Me.gcnB個数1.Enabled = True
            Me.gcnB個数2.Enabled = True
            Me.gcnB個数3.Enabled = True
            Me.gcnB個数4.Enabled = True
            Me.gcnB個数5.Enabled = True
            Me.gcnB個数6.Enabled = True
            Me.gcnB小麦粉重量1.Enabled = True
            Me.gcnB小麦粉重量2.Enabled = True
            Me.gcnB小麦粉重量3.Enabled = True
            Me.gcnB小麦粉重量4.Enabled = True
            Me.gcnB小麦粉重量5.Enabled = True
            Me.gcnB小麦粉重量6.Enabled = True
        ElseIf gccB供給形態_低中高.Checked = True Then
            ' Columns 2, 4 and 6 are locked, leaving 1, 3 and 5 for input.
            Me.gcnB食品規格1.Enabled = True
            Me.gcnB食品規格2.Enabled = False
            Me.gcnB食品規格3.Enabled = True
            Me.gcnB食品規格4.Enabled = False
            Me.gcnB食品規格5.Enabled = True
            Me.gcnB食品規格6.Enabled = False
            Me.gcnB個数1.Enabled = True
            Me.gcnB個数2.Enabled = False
            Me.gcnB個数3.Enabled = True
            Me.gcnB個数4.Enabled = False
            Me.gcnB個数5.Enabled = True
            Me.gcnB個数6.Enabled = False
            Me.gcnB小麦粉重量1.Enabled = True
            Me.gcnB小麦粉重量2.Enabled = False
            Me.gcnB小麦粉重量3.Enabled = True
            Me.gcnB小麦粉重量4.Enabled = False
            Me.gcnB小麦粉重量5.Enabled = True
            Me.gcnB小麦粉重量6.Enabled = False
        ElseIf gccB供給形態_低高.Checked = True Then
            ' Only columns 1 and 4 stay editable.
            Me.gcnB食品規格1.Enabled = True
            Me.gcnB食品規格2.Enabled = False
            Me.gcnB食品規格3.Enabled = False
            Me.gcnB食品規格4.Enabled = True
            Me.gcnB食品規格5.Enabled = False
            Me.gcnB食品規格6.Enabled = False
            Me.gcnB個数1.Enabled = True
            Me.gcnB個数2.Enabled = False
            Me.gcnB個数3.Enabled = False
            Me.gcnB個数4.Enabled = True
            Me.gcnB個数5.Enabled = False
            Me.gcnB個数6.Enabled = False
            Me.gcnB小麦粉重量1.Enabled = True
            Me.gcnB小麦粉重量2.Enabled = False
            Me.gcnB小麦粉重量3.Enabled = False
            Me.gcnB小麦粉重量4.Enabled = True
            Me.gcnB小麦粉重量5.Enabled = False
            Me.gcnB小麦粉重量6.Enabled = False
        End If

        ' This comes after the layout step, so it overrides it. For values other than 10, 40 or
        ' 41, the wheat-flour columns are locked even in 学年別.
        Select Case PintFODKENKY
            Case 10, 40, 41
                '何もしない
            Case Else
                ' For these values Sub_Calculation_供給量 also skips the wheat-flour derivation.
                Me.gcnB小麦粉重量1.Enabled = False
                Me.gcnB小麦粉重量2.Enabled = False
                Me.gcnB小麦粉重量3.Enabled = False
                Me.gcnB小麦粉重量4.Enabled = False
                Me.gcnB小麦粉重量5.Enabled = False
                Me.gcnB小麦粉重量6.Enabled = False
        End Select


    End Sub
#End Region

End Class
