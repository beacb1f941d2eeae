' Drives a Windows Forms screen that takes a menu trial code, a year and month with a start and
' end day, a target category from 1 to 4 and a short or formal food-name choice, then exports an
' allergy detail table to Excel. At load, Fnc_INI_Program reads facility parameters into
' PobjWKFDPARAF and derives the default dates, default code and target guide text, which
' Sub_CLR_Body writes into the fields; cancel reuses Sub_CLR_Body. Enter moves through the fields
' in a fixed order and checks each one, and the Excel button reruns every check through
' Fnc_CHK_Body before two stored procedures fill the tables handed to MYZMI160_EC0. Button work
' runs inside Fnc_ControlPracticable, whose _ProcessState flag turns away a second click while one
' is running.
Option Explicit On
Option Infer Off
Option Strict On
#Region "Imports定義"
Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports ItsAppBase.Common
Imports ItsCustom
Imports ItsSearch
Imports ItsControls
#End Region
Partial Public Class MYZMI160F0
#Region "定数定義"
    Private Const CstrTitleText As String = "献立アレルギー詳細表 作成"
    Private Const CstrListTitle As String = "献立アレルギー詳細表 作成"

    ''' <summary>
    ''' Default target category that Sub_CLR_Body puts into gcn対象区分; it lies inside the 1 to 4 range
    ''' that Fnc_CHK_対象区分 accepts.
    ''' </summary>
    Private Const Cint対象区分初期値 As Integer = 2
    ''' <summary>
    ''' Value sent to the stored procedures in place of a date when the entered year, month and day
    ''' do not convert, so the call still gets a Date parameter.
    ''' </summary>
    Private Const CdtmErr_日付 As Date = #1/1/1900#                            'エラー値（日付）
    ''' <summary>
    ''' Fallback month used by Fnc_INI_Program when the facility's next-month year and month do not
    ''' convert, so the screen still gets default dates and a default code.
    ''' </summary>
    Private Const CdtmErr_作成日初期値日付 As Date = #1/1/2000#                '作成日初期値（日付）

#Region "メッセージ定数定義"
    ''' <summary>
    ''' Message text shown with message 5901 when Fnc_DB_Get試案名 finds no trial name for the entered
    ''' code and month.
    ''' </summary>
    Private Const NMLMSG054 As String = "該当する試案スケジュールがありません。 "

#End Region

#Region "操作ガイド定数定義"
    ''' <summary>
    ''' Guide texts for the four guide labels: 001 and 002 are the normal pair, 005 and 006 replace
    ''' them while the Excel export runs, and the Finally in Sub_ACT_EXCEL出力 puts 001 and 002 back.
    ''' </summary>
    Private Class OpeGuide
        Public Const MSG_001 As String = "食品名は略名・正式名が選べます。"
        Public Const MSG_002 As String = "朝昼晩、選択献立、バイキングも対応します。"
        Public Const MSG_003 As String = ""
        Public Const MSG_004 As String = ""
        Public Const MSG_005 As String = "集計中です。しばらくお待ちください。"
        Public Const MSG_006 As String = ""

    End Class

#End Region

#End Region

#Region "変数定義"
    ''' <summary>
    ''' Control that gets focus at load and after a cancel; Form_Load sets it to gcn試案コード.
    ''' </summary>
    Private PobjTopControl As Control                                           '開始時フォーカスコントロール
    ''' <summary>
    ''' Facility parameters read once by Fnc_INI_Program; センター名 goes into the Excel header and 対象1
    ''' to 対象4 into the target guide text.
    ''' </summary>
    Private PobjWKFDPARAF As WKFDPARAF = Nothing                                '対象施設マスターから取得したデータ
    Private Pint試案コード初期値 As Integer                                     '試案コード初期値
    Private Pdtm作成日初期値FR As Date                                          '期間FR初期値
    Private Pdtm作成日初期値TO As Date                                          '期間TO初期値
    Private Pstr対象ガイド表示 As String                                        '対象区分のツールチップ
    ''' <summary>
    ''' Re-entry flag owned by Fnc_ControlPracticable; On while a button action runs, Off otherwise.
    ''' </summary>
    Private _ProcessState As ProcessState                                       '処理状態
#End Region

#Region "列挙定数定義"

    '処理状態
    Private Enum ProcessState As Integer
        Off
        [On]
    End Enum
    'コントロール制御モード
    Private Enum ProcessMode As Integer
        [End]
        Begin
    End Enum
    ''' <summary>
    ''' Bounds of the target category, used both by the range check in Fnc_CHK_対象区分 and to number
    ''' the four entries of the guide text.
    ''' </summary>
    Private Enum 対象区分 As Integer
        最小値 = 1
        最大値 = 4
    End Enum
    Private Enum 食品名表示 As Integer
        略名
        正式名
    End Enum

#End Region

#Region "構造体定義"

    ''' <summary>
    ''' Copy of the facility parameter fields this screen needs. Sub_CLR_WKFDPARAF blanks it before
    ''' the lookup, so if the lookup fails the strings stay empty and the year and month stay 0.
    ''' </summary>
    Private Structure WKFDPARAF

        Public センター名 As String                     '対象施設マスター センター名
        Public 翌月_年 As Integer                       '対象施設マスター 翌月_年
        Public 翌月_月 As Integer                       '対象施設マスター 翌月_月
        Public 対象1 As String                          '対象施設マスター 対象1
        Public 対象2 As String                          '対象施設マスター 対象2
        Public 対象3 As String                          '対象施設マスター 対象3
        Public 対象4 As String                          '対象施設マスター 対象4

    End Structure

#End Region

#Region "プロパティー用変数宣言"
    Private _コマンドライン引数() As String
#End Region

#Region "プロパティー"
    Public Property コマンドライン引数() As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(ByVal Value As String())
            _コマンドライン引数 = Value
        End Set
    End Property

#End Region

#Region "フォームイベント処理"
    ' フォームのロードイベント
    '   処理概要：各種初期処理
    '   引数    ：なし
    '   備考    ：
    Private FLG_起動エラー As Boolean = False
    ''' <summary>
    ''' Loads parameters and defaults, sets up styling, shortcuts and title, clears the body to its
    ''' defaults and puts focus on the trial code. A failed Fnc_INI_Program sets FLG_起動エラー so that
    ''' Form_FormClosing closes without asking for confirmation.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If Fnc_INI_Program() <> Returns.Success Then
                FLG_起動エラー = True
                Me.Close()
            End If
            'フォームの初期設定
            ControlSettings.SetIniForm(Me, GcStylePlus1)
            'ショートカット項目設定
            Sub_INI_Shortcut()
            'タイトル表示設定
            Me.Text = Common.FormTitle
            Me.TitleContainerCtrl1.TitleText = CstrTitleText
            ' Sub_CLR_Body needs the defaults computed by Fnc_INI_Program above, so the order of
            ' these two steps matters.
            Call Sub_CLR_Body()
            Me.cntBody.Enabled = True
            Me.Show()
            Me.Focus()
            '初期フォーカス
            PobjTopControl = Me.gcn試案コード
            PobjTopControl.Focus()
            '初期選択設定
            Call ControlSettings.SelectText(Me)

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    '   処理概要：KeyDownイベント
    '   引数    ：sender    イベント発生元
    '           ：e         イベント発生元
    '   備考    ：
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            '   処理概要：フォーカス制御時のキーを無効化
            e.Handled = True

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    '   処理概要：FormClosingイベント
    '   引数    ：sender    イベント発生元
    '           ：e         イベント発生元
    '   備考    ：確認メッセージ表示後、解放処理
    '   
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' An already cancelled close is left alone. After a startup error the screen closes
        ' without a prompt; otherwise the close goes ahead only if the user answers OK to the exit
        ' confirmation, and any other answer cancels it.
        Try
            If Not e.Cancel Then
                If FLG_起動エラー Then
                    Sub_Dispose()
                ElseIf AskMsg.MessageDsp(AskMsg.種別.終了確認メッセージ, ProgramName) = DialogResult.OK Then
                    Sub_Dispose()
                Else
                    e.Cancel = True
                End If
            End If

        Catch ex As Exception
            '何もせず終了
        End Try
    End Sub

    '   処理概要：フォームサイズ変更イベント
    '   引数    ：sender    イベント発生元
    '           ：e         イベント発生元
    '   備考    ：
    '   
    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try


        Catch ex As Exception
        End Try
    End Sub

    '   処理概要：Enterイベント(GcContainer)
    '   引数    ：sender    イベント発生元
    '           ：e         イベント発生元
    '   備考    ：
    Private Sub Panel_Enter(sender As Object, e As EventArgs) Handles cntBody.Enter
        Try
            If sender Is cntBody Then
                Try
                    'IMEを日本語入力に
                    If Not Me.ActiveControl Is Nothing Then
                        If TypeOf Me.ActiveControl Is GrapeCity.Win.Editors.EditBase Then
                            If Me.ActiveControl.ImeMode = ImeMode.Disable Then Return
                            Me.GcIme1.SetImeSentenceMode(Me.ActiveControl, GrapeCity.Win.Editors.ImeSentenceMode.Hiragana)
                        End If
                    End If
                Catch ex As Exception
                    'IMEが取得できなかった場合は、設定するだけなので無視
                End Try
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "Containerイベント処理"


    '   処理概要：Enterイベント(GcContainer内の項目拾い)
    '   引数    ：sender    イベント発生元
    '           ：e         イベント発生元
    '   備考    ：
    Private Sub Body_Controls_Enter(sender As Object, e As EventArgs) Handles gcbExcel.Enter
        Try

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    '   処理概要：ダブルクリックイベント
    '   引数    ：sender    イベント発生元
    '           ：e         イベント発生元
    '   備考    ：検索ボタンイベント発火
    Private Sub Body_Controls_DoubleClick(sender As Object, e As EventArgs) Handles gcn試案コード.DoubleClick
        Try
            If sender Is Me.gcn試案コード Then
                Sub_ACT_検索()
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    '   処理概要：Exitイベント
    '   引数    ：sender    イベント発生元
    '           ：e         イベント発生元
    '   備考    ：ファンクションキーによるフォーカス移動時のチェック処理
    Private Sub Body_Controls_KeyExit(sender As Object, e As GrapeCity.Win.Editors.KeyExitEventArgs) Handles gcn試案コード.KeyExit
        Try
            ' The Or inside the parentheses is only between the two key comparisons; AndAlso still
            ' skips the code check when the key or the sender does not match.
            If (e.Key = GrapeCity.Win.Editors.ExitKeys.Shift Or e.Key = GrapeCity.Win.Editors.ExitKeys.Down) _
                AndAlso sender Is Me.gcn試案コード AndAlso Fnc_CHK_試案コード(True) <> Returns.Success Then Exit Sub

            '初期選択設定
            Call ControlSettings.SelectText(Me)

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    '   処理概要：KeyDownイベント
    '   引数    ：sender    イベント発生元
    '           ：e         イベント発生元
    '   備考    ：エンター移動処理
    Private Sub Body_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles gcn試案コード.KeyDown, gcn期間年.KeyDown, gcn期間月.KeyDown, gcn期間日FR.KeyDown, gcn期間日TO.KeyDown, gcn対象区分.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                '   処理概要：エンターをTabに変換する処理
                e.Handled = True


                Try
                    ' Only one of these blocks matches, because sender is fixed for the whole call
                    ' even though focus changes inside a block.
                    If sender Is Me.gcn試案コード Then '献立スケジュールコード
                        ' Enter on an empty code opens the search instead of reporting an error,
                        ' and focus stays on the code field so the picked value can be confirmed
                        ' with a second Enter.
                        If Me.gcn試案コード.Value.HasValue = False Then
                            Sub_ACT_検索()
                            Me.gcn試案コード.Focus()
                            Exit Sub
                        Else
                            If Fnc_CHK_試案コード(True) <> Returns.Success Then Exit Sub
                        End If
                        Me.gcn期間年.Focus()
                    End If

                    If sender Is Me.gcn期間年 Then '期間年
                        If Fnc_CHK_期間年() <> Returns.Success Then Exit Sub
                        Me.gcn期間月.Focus()
                    End If

                    If sender Is Me.gcn期間月 Then '期間月 
                        If Fnc_CHK_期間月() <> Returns.Success Then Exit Sub
                        Me.gcn期間日FR.Focus()
                    End If

                    If sender Is Me.gcn期間日FR Then '期間日FR
                        If Fnc_CHK_期間日FR() <> Returns.Success Then Exit Sub
                        Me.gcn期間日TO.Focus()
                    End If

                    If sender Is Me.gcn期間日TO Then '期間日TO
                        ' False skips the start-after-end check here so the user can still move on
                        ' and fix the start day; Fnc_CHK_Body passes True before export.
                        If Fnc_CHK_期間日TO(False) <> Returns.Success Then Exit Sub
                        Me.gcn対象区分.Focus()
                    End If
                    If sender Is Me.gcn対象区分 Then '対象区分
                        If Fnc_CHK_対象区分() <> Returns.Success Then Exit Sub
                        If grb正式名.Checked = True Then
                            Me.grb正式名.Focus()
                        ElseIf grb略名.Checked = True Then
                            Me.grb略名.Focus()
                        End If
                    End If

                Finally
                    '初期選択設定
                    Call ControlSettings.SelectText(Me)
                End Try
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    '   処理概要：KeyPressイベント
    '   引数    ：sender    イベント発生元
    '           ：e         イベント発生元
    '   備考    ：エンター移動処理
    Private Sub Body_Controls_KeyPress(sender As Object, e As KeyPressEventArgs) Handles grb正式名.KeyPress, grb略名.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter)) Then
            '   処理概要：エンターをTabに変換する処理
            e.Handled = True

            Try
                If sender Is Me.grb正式名 Or sender Is Me.grb略名 Then '正式略名
                    Me.gcbExcel.Focus()
                End If

            Catch ex As Exception
            End Try

        End If

    End Sub

#End Region

#Region "明細行イベント処理"


#End Region
#Region "解放処理"

    '   処理概要：解放処理
    '   引数    ：なし
    '   備考    ：
    '   
    Private Sub Sub_Dispose()
        Try


        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "プログラム専用処理"

    '   処理概要：同時処理制御処理
    '   引数    ：enmMode       処理モード
    '   戻り値  ：処理状態
    '   備考    ：
    '   
    Private Function Fnc_ControlPracticable(enmMode As ProcessMode) As ProcessState
        Dim enmState As ProcessState

        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then
                enmState = ProcessState.On
                Return enmState 'on
            Else
                _ProcessState = ProcessState.On
                Me.KeyPreview = True             '   キー移動を無効化
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                ' Refresh makes the wait cursor visible before the long work starts.
                Me.Refresh()
            End If
        ElseIf enmMode = ProcessMode.End Then
            Me.Cursor = System.Windows.Forms.Cursors.Default
            ' DoEvents handles pending messages while KeyPreview is still True, so keys pressed
            ' during the work are swallowed by Form_KeyDown rather than reaching the fields.
            Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If

        enmState = ProcessState.Off
        Return enmState 'off

    End Function

    '   処理概要：検索処理
    '   引数    ：
    '   戻り値  ：
    '   備考    ：
    '   
    Private Sub Sub_ACT_検索()
        Dim int検索処理結果 As Returns_Search = Returns_Search.中断
        If Me.ActiveControl Is Me.gcn試案コード Then
            Dim int試案コード As Integer = Nothing
            Dim str試案スケジュール名 As String = String.Empty
            Dim str試案名 As String = String.Empty
            Using objZ As New Search
                ' And evaluates both sides; the filtered overload is used as soon as either value
                ' is nonzero, for example year set and month 0.
                If SysValope.ObjToInt(Me.gcn期間年.Value) = 0 And SysValope.ObjToInt(Me.gcn期間月.Value) = 0 Then
                    int検索処理結果 = objZ.search献立試案一覧(Search.ELRENOR017区分.なし, int試案コード, str試案スケジュール名, str試案名)
                Else
                    int検索処理結果 = objZ.search献立試案一覧(SysValope.ObjToInt(Me.gcn期間年.Value), SysValope.ObjToInt(Me.gcn期間月.Value), int試案コード, str試案スケジュール名, str試案名)
                End If
            End Using
            If int検索処理結果 = Returns_Search.Success Then
                Me.gcn試案コード.Value = int試案コード
                Me.gcr試案名.Text = str試案名
            End If
        End If
        Call ControlSettings.SelectText(Me)
    End Sub

    '   処理概要：EXCEL処理
    '   引数    ：
    '   戻り値  ：
    '   備考    ：
    '   
    Private Sub Sub_ACT_EXCEL出力()
        If Fnc_CHK_Body() = Returns.Success Then
            Try
                Me.gcf操作案内1.Text = OpeGuide.MSG_005
                Me.gcf操作案内2.Text = OpeGuide.MSG_006

                Dim lngResults As Returns

                Using dttアレルギー名 As New DataTable, dttData As New DataTable
                    lngResults = Fnc_DB_Get献立アレルギー詳細表(dttアレルギー名, dttData)

                    Select Case lngResults
                        Case Returns.Success
                            Using objEx As New MYZMI160_EC0

                                Dim objヘッダー As New MYZMI160_EC0.clsヘッダー
                                objヘッダー.センター名 = PobjWKFDPARAF.センター名
                                ' The header gets a copy so it keeps its own rows apart from
                                ' dttアレルギー名, which the enclosing Using disposes.
                                objヘッダー.dttアレルギー名 = dttアレルギー名.Copy

                                Dim lngExcelResults As Returns = objEx.Export(objヘッダー, dttData)

                            End Using
                        Case Returns.NoTargetData
                            ' The guide labels are blanked while the message is up; the Finally
                            ' below then restores the normal guide pair.
                            Me.gcf操作案内1.Text = String.Empty
                            Me.gcf操作案内2.Text = String.Empty
                            SysMsg.MessageID = SysMsg.ID._１９０３
                            SysMsg.MessageItem2 = Common.ProgramName
                            SysMsg.MessageDsp()
                        Case Else
                            Me.gcf操作案内1.Text = String.Empty
                            Me.gcf操作案内2.Text = String.Empty
                            SysMsg.MessageID = SysMsg.ID._１００６
                            SysMsg.MessageItem1 = "Ｅｘｃｅｌファイルの保存終了時にエラーが発生しました。"
                            SysMsg.MessageItem2 = "ExcelClose"
                            SysMsg.MessageDsp()
                    End Select
                End Using

            Finally
                Me.gcf操作案内1.Text = OpeGuide.MSG_001
                Me.gcf操作案内2.Text = OpeGuide.MSG_002
            End Try
        End If
        Call ControlSettings.SelectText(Me)
    End Sub

    '   処理概要：取消処理
    '   引数    ：
    '   戻り値  ：
    '   備考    ：
    '   
    Private Sub Sub_ACT_取消()
        If AskMsg.MessageDsp(AskMsg.種別.取消確認メッセージ, Common.ProgramName) = DialogResult.OK Then
            Call Sub_CLR_Body()
            PobjTopControl.Focus()
        End If
        Call ControlSettings.SelectText(Me)
    End Sub

    '   処理概要：終了処理
    '   引数    ：
    '   戻り値  ：
    '   備考    ：
    '   
    Private Sub Sub_ACT_終了()
        Me.Close()

    End Sub

    '   処理概要：Body系入力チェック処理
    '   引数    ：
    '   戻り値   
    '   備考    ：
    '   
    Private Function Fnc_CHK_Body() As Returns

        If Fnc_CHK_試案コード(True) <> Returns.Success Then Return Returns.ErrOtherID
        If Fnc_CHK_期間年() <> Returns.Success Then Return Returns.ErrOtherID
        If Fnc_CHK_期間月() <> Returns.Success Then Return Returns.ErrOtherID
        If Fnc_CHK_期間日FR() <> Returns.Success Then Return Returns.ErrOtherID
        If Fnc_CHK_期間日TO(True) <> Returns.Success Then Return Returns.ErrOtherID
        If Fnc_CHK_対象区分() <> Returns.Success Then Return Returns.ErrOtherID

        Return Returns.Success

    End Function

    '   処理概要：入力チェック処理（試案コード）
    '   引数    : blnSetErrMsg  エラーメッセージを表示するかを表すBoolean値
    '   戻り値   
    '   備考    ：
    '   
    Private Function Fnc_CHK_試案コード(blnSetErrMsg As Boolean) As Returns
        Me.gcr試案名.Text = String.Empty
        ' Value is nullable, so for an empty field this comparison yields Nothing, which If treats
        ' as False; only a stored 0 takes this branch.
        If Me.gcn試案コード.Value = 0 Then
            If blnSetErrMsg Then
                Me.gcn試案コード.Focus()
                SysMsg.MessageID = SysMsg.ID._１９０２
                SysMsg.MessageItem1 = "献立試案コード"
                SysMsg.MessageItem2 = Common.ProgramName
                SysMsg.MessageDsp()
            End If
            Return Returns.ErrOtherID
        Else
            Dim str試案名 As String = String.Empty
            If Fnc_DB_Get試案名(str試案名) = Returns.Success Then
                Me.gcr試案名.Text = str試案名
            Else
                If blnSetErrMsg Then
                    Me.gcn試案コード.Focus()
                    SysMsg.MessageID = SysMsg.ID._５９０１
                    SysMsg.MessageItem1 = NMLMSG054
                    SysMsg.MessageItem2 = Common.ProgramName
                    SysMsg.MessageDsp()
                End If
                Return Returns.ErrOtherID

            End If
        End If

        Return Returns.Success
    End Function



    '   処理概要：入力チェック処理（期間年）
    '   引数    ：
    '   戻り値   
    '   備考    ：
    '   
    Private Function Fnc_CHK_期間年() As Returns
        'Check_件数----------------------------------------------------------
        If SysValope.ObjToInt(Me.gcn期間年.Value) = 0 Then
            Me.gcn期間年.Focus()
            SysMsg.MessageID = SysMsg.ID._１９０２
            SysMsg.MessageItem1 = "作成年"
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Return Returns.ErrOtherID
        End If

        Return Returns.Success

    End Function

    '   処理概要：入力チェック処理（期間月）
    '   引数    ：
    '   戻り値   
    '   備考    ：
    '   
    Private Function Fnc_CHK_期間月() As Returns
        'Check_件数----------------------------------------------------------
        If SysValope.ObjToInt(Me.gcn期間月.Value) = 0 Then
            Me.gcn期間月.Focus()
            SysMsg.MessageID = SysMsg.ID._１９０２
            SysMsg.MessageItem1 = "作成月"
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Return Returns.ErrOtherID
        End If

        Return Returns.Success

    End Function

    '   処理概要：入力チェック処理（期間日FR）
    '   引数    ：
    '   戻り値   
    '   備考    ：
    '   
    Private Function Fnc_CHK_期間日FR() As Returns

        Dim int_期間年 As Integer = SysValope.ObjToInt(Me.gcn期間年.Value)
        Dim int_期間月 As Integer = SysValope.ObjToInt(Me.gcn期間月.Value)
        Dim int_期間日FR As Integer = SysValope.ObjToInt(Me.gcn期間日FR.Value)
        Dim dtm期間日FR As Date

        'チェック処理----------------------------------------------------------
        If int_期間日FR = 0 Then
            Me.gcn期間日FR.Focus()
            SysMsg.MessageID = SysMsg.ID._１９０２
            SysMsg.MessageItem1 = "作成日"
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Return Returns.ErrOtherID
        ElseIf SysValope.V8IntTryToDate(int_期間年, int_期間月, int_期間日FR, dtm期間日FR) <> Returns.Success Then
            Me.gcn期間日FR.Focus()
            SysMsg.MessageID = SysMsg.ID._１９１０
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Return Returns.ErrOtherID
        End If

        Return Returns.Success

    End Function

    '   処理概要：入力チェック処理（期間日TO）
    '   引数    ：blnIsTotalCHK  整合性チェックFlag
    '   戻り値   
    '   備考    ：
    '   
    Private Function Fnc_CHK_期間日TO(blnIsTotalCHK As Boolean) As Returns


        Dim int_期間年 As Integer = SysValope.ObjToInt(Me.gcn期間年.Value)
        Dim int_期間月 As Integer = SysValope.ObjToInt(Me.gcn期間月.Value)
        Dim int_期間日FR As Integer = SysValope.ObjToInt(Me.gcn期間日FR.Value)
        Dim int_期間日TO As Integer = SysValope.ObjToInt(Me.gcn期間日TO.Value)
        Dim dtm期間日TO As Date

        'チェック処理----------------------------------------------------------
        If int_期間日TO = 0 Then
            Me.gcn期間日TO.Focus()
            SysMsg.MessageID = SysMsg.ID._１９０２
            SysMsg.MessageItem1 = "作成日"
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Return Returns.ErrOtherID
        ElseIf SysValope.V8IntTryToDate(int_期間年, int_期間月, int_期間日TO, dtm期間日TO) <> Returns.Success Then
            Me.gcn期間日TO.Focus()
            SysMsg.MessageID = SysMsg.ID._１９１０
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Return Returns.ErrOtherID
        ElseIf (blnIsTotalCHK AndAlso int_期間日FR > int_期間日TO) Then
            Me.gcn期間日FR.Focus()
            SysMsg.MessageID = SysMsg.ID._１９１０
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Return Returns.ErrOtherID
        End If

        Return Returns.Success

    End Function

    '   処理概要：入力チェック処理（対象区分）
    '   引数    ：
    '   戻り値   
    '   備考    ：
    '   
    Private Function Fnc_CHK_対象区分() As Returns


        Dim int_対象区分 As Integer = SysValope.ObjToInt(Me.gcn対象区分.Value)

        If int_対象区分 < CInt(対象区分.最小値) OrElse int_対象区分 > CInt(対象区分.最大値) Then
            Me.gcn対象区分.Focus()
            SysMsg.MessageID = SysMsg.ID._１９０４
            SysMsg.MessageItem1 = "対象コードなし　"
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Return Returns.ErrOtherID
        End If

        Return Returns.Success
    End Function

#Region "DB処理"

    '   処理概要：DB処理（試案名取得）
    '   引数    ：str試案名     対象施設マスターのDBから取得した情報
    '   戻り値  ：
    '   備考    ：
    '   
    Private Function Fnc_DB_Get試案名(ByRef str試案名 As String) As Returns
        Dim dtm期間 As Date
        If SysValope.V8IntTryToDate(SysValope.ObjToInt(Me.gcn期間年.Value), SysValope.ObjToInt(Me.gcn期間月.Value), 1, dtm期間) <> Returns.Success Then
            ' A year or month that does not convert sends the 1900 error date, so the lookup still
            ' runs with a Date value.
            dtm期間 = CdtmErr_日付
        End If
        Using objDA As New DataAccess
            Using objDP As New DataParam_SQLServer
                objDP.Add_In("@i試案コード", SysValope.ObjToInt(Me.gcn試案コード.Value))
                objDP.Add_In("@i年月", dtm期間)
                Using dttQuery As New DataTable
                    If objDA.SP_GetData("MYZMI160S000Get試案名", objDP, dttQuery) = Returns.Success Then
                        With dttQuery.Rows(0)
                            str試案名 = SysValope.ObjToStr(.Item("SIANNAME")).TrimEnd
                        End With

                    Else
                        Return Returns.ErrOtherID
                    End If
                End Using
            End Using
        End Using

        Return Returns.Success
    End Function

    ''' <summary>
    ''' Fills the two tables the export needs: allergy names from a procedure without parameters,
    ''' then detail rows from a procedure given the screen's conditions. NoTargetData is passed back
    ''' unchanged so the caller can show a no-data message instead of an error; every other failure
    ''' becomes ErrOtherID.
    ''' </summary>
    Private Function Fnc_DB_Get献立アレルギー詳細表(ByRef dttアレルギー名 As DataTable, ByRef dttData As DataTable) As Returns
        Using objDA As New DataAccess(DataAccess.DBConnection.SQLServer)
            If objDA.SP_GetData("MYZMI160S100Getアレルギー名称", dttアレルギー名) <> Returns.Success Then
                Return Returns.ErrOtherID
            End If

            Using objDP As New DataParam_SQLServer()
                Sub_DB_SetParam(objDP)

                Select Case objDA.SP_GetData("MYZMI160S200Get献立アレルギー詳細表", objDP, dttData)
                    Case Returns.Success

                    Case Returns.NoTargetData
                        Return Returns.NoTargetData
                    Case Else
                        Return Returns.ErrOtherID
                End Select
            End Using
        End Using

        Return Returns.Success

    End Function
    ''' <summary>
    ''' Builds the five parameters of the detail procedure from the form. A start or end date that
    ''' does not convert is sent as the 1900 error date; Fnc_CHK_Body has already checked both
    ''' before the export calls this.
    ''' </summary>
    Private Sub Sub_DB_SetParam(ByRef objParam As DataParam_SQLServer)
        Dim int_期間年 As Integer = SysValope.ObjToInt(Me.gcn期間年.Value)
        Dim int_期間月 As Integer = SysValope.ObjToInt(Me.gcn期間月.Value)
        Dim dtm期間日FR As Date
        If SysValope.V8IntTryToDate(int_期間年, int_期間月, SysValope.ObjToInt(Me.gcn期間日FR.Value), dtm期間日FR) <> Returns.Success Then
            dtm期間日FR = CdtmErr_日付
        End If
        Dim dtm期間日TO As Date
        If SysValope.V8IntTryToDate(int_期間年, int_期間月, SysValope.ObjToInt(Me.gcn期間日TO.Value), dtm期間日TO) <> Returns.Success Then
            dtm期間日TO = CdtmErr_日付
        End If
        Dim int_食品名表示 As Integer = CInt(食品名表示.略名)
        ' Food-name choice becomes 0 for short names, the default, or 1 when the formal-name
        ' button is checked.
        If Me.grb正式名.Checked Then int_食品名表示 = CInt(食品名表示.正式名)

        ' The collection is emptied first so a reused parameter object never carries parameters
        ' from an earlier call.
        objParam.Item.Clear()
        objParam.Add_In("@i試案コード", SysValope.ObjToInt(Me.gcn試案コード.Value))     '@i献立試案コード  int
        objParam.Add_In("@i作成年月日FR", dtm期間日FR)             '@i期間日FR        datetime
        objParam.Add_In("@i作成年月日TO", dtm期間日TO)             '@i期間日TO        datetime
        objParam.Add_In("@i対象区分", SysValope.ObjToInt(Me.gcn対象区分.Value))           '@i対象区分        int
        objParam.Add_In("@i食品名表示", int_食品名表示)     '@i食品名表示      int

    End Sub

#End Region

#Region "初期処理"

    '   処理概要：プログラム初期処理
    '   引数    ：
    '   備考    ：
    '   
    Private Function Fnc_INI_Program() As Returns
        Dim dtm社食期間 As Date

        '変数初期化------------------------------------------------------------
        Call Sub_CLR_WKFDPARAF()
        Using objPARAM As New ItsEntity.FDPARAF
            Using objMS As New ItsCustom.Master
                If objMS.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.センター名_翌月, objPARAM) = Returns.Success Then
                    '対象施設パラメータの値を保持
                    '   センター名
                    PobjWKFDPARAF.センター名 = objPARAM.PARCNAME
                    PobjWKFDPARAF.翌月_年 = objPARAM.PARYY2
                    PobjWKFDPARAF.翌月_月 = objPARAM.PARMM2
                    PobjWKFDPARAF.対象1 = objPARAM.PARTAISYORYAK1
                    PobjWKFDPARAF.対象2 = objPARAM.PARTAISYORYAK2
                    PobjWKFDPARAF.対象3 = objPARAM.PARTAISYORYAK3
                    PobjWKFDPARAF.対象4 = objPARAM.PARTAISYORYAK4

                End If
            End Using
        End Using
        If SysValope.V8IntTryToDate(PobjWKFDPARAF.翌月_年 _
                                    , PobjWKFDPARAF.翌月_月, dtm社食期間) <> Returns.Success Then
            ' Falls back to the 2000-01-01 constant, so the defaults still form a valid month.
            dtm社食期間 = CdtmErr_作成日初期値日付
        End If
        ' The first-of-month and end-of-month dates give the default year, month and start day,
        ' and the end day, that Sub_CLR_Body loads.
        Pdtm作成日初期値FR = SysValope.DateGetFirstOfMonth(dtm社食期間)
        Pdtm作成日初期値TO = SysValope.DateGetEndOfMonth(dtm社食期間)
        ' Builds a line such as "1：name1 2：name2 3：name3 4：name4" from the four target names;
        ' adding to 最小値 gives the numbers 2 to 4 without hard-coding them.
        Pstr対象ガイド表示 = CInt(対象区分.最小値).ToString & "：" & PobjWKFDPARAF.対象1 & " " _
                                 & 対象区分.最小値 + 1 & "：" & PobjWKFDPARAF.対象2 & " " _
                                 & 対象区分.最小値 + 2 & "：" & PobjWKFDPARAF.対象3 & " " _
                                 & 対象区分.最小値 + 3 & "：" & PobjWKFDPARAF.対象4
        'デフォルト年月取得=--------------------------------------------------
        Pint試案コード初期値 = SysValope.ObjToInt(Pdtm作成日初期値FR.ToString("yyyyMM") & "1")
        Return Returns.Success
    End Function

    '   処理概要：ショートカットキーの機能を設定
    '   引数    : 
    '   戻り値  :
    '   備考    : 
    Private Sub Sub_INI_Shortcut()
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F3)    'F3
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F9)    'F9
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F10)   'F10
    End Sub

#End Region

#Region "クリア処理"

    '   処理概要：Body部の初期化
    '   引数    ：
    '   備考    ：
    '   
    Private Sub Sub_CLR_Body()
        Me.gcn期間年.Value = Pdtm作成日初期値FR.Year
        Me.gcn期間月.Value = Pdtm作成日初期値FR.Month
        Me.gcn期間日FR.Value = Pdtm作成日初期値FR.Day
        Me.gcn期間日TO.Value = Pdtm作成日初期値TO.Day
        Me.gcn試案コード.Value = Pint試案コード初期値
        Me.gcr試案名.Text = String.Empty
        Me.gcn対象区分.Value = Cint対象区分初期値
        Me.gcr対象名.Text = Pstr対象ガイド表示
        Me.grb略名.Checked = True
        Me.grb正式名.Checked = False
        Fnc_CHK_試案コード(False)
        Me.gcf操作案内1.Text = OpeGuide.MSG_001
        Me.gcf操作案内2.Text = OpeGuide.MSG_002
        Me.gcf操作案内3.Text = OpeGuide.MSG_003
        Me.gcf操作案内4.Text = OpeGuide.MSG_004
    End Sub

    '   処理概要：対象施設マスター保持データの初期化
    '   引数    ：
    '   備考    ：
    '   
    Private Sub Sub_CLR_WKFDPARAF()
        PobjWKFDPARAF.センター名 = String.Empty
        PobjWKFDPARAF.翌月_年 = 0
        PobjWKFDPARAF.翌月_月 = 0
        PobjWKFDPARAF.対象1 = String.Empty
        PobjWKFDPARAF.対象2 = String.Empty
        PobjWKFDPARAF.対象3 = String.Empty
        PobjWKFDPARAF.対象4 = String.Empty
    End Sub

#End Region

#End Region

#Region "ショートカットキー処理"

    '   処理概要：ショートカットキーの処理
    '   引数    : sender : 
    '           : e      : 
    '   戻り値  :
    '   備考    : 

    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown

        'このフォームがアクティブ時のみ有効にするための判定処理
        If Me Is Form.ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F3
                    '   処理概要：EXCEL出力
                    Me.gcbExcel.PerformClick()

                Case Keys.F9
                    '   処理概要：取消
                    Me.gcb取消.PerformClick()
                Case Keys.F10
                    '   処理概要：終了
                    Me.gcb終了.PerformClick()
            End Select
            ' Handled is set for any registered key while the form is active, not only for the
            ' three mapped ones.
            e.Handled = True
        End If

    End Sub

#End Region

#Region "ボタン処理"

    '   処理概要：集計処理ボタンイベント
    '   引数    ：なし
    '   備考    ：
    Private Sub gcbEXCEL_Click(sender As Object, e As EventArgs) Handles gcbExcel.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_EXCEL出力()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
    '   処理概要：取消ボタンイベント
    '   引数    ：なし
    '   備考    ：
    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_取消()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    '   処理概要：終了ボタンイベント
    '   引数    ：なし
    '   備考    ：
    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        Try
            Sub_ACT_終了()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "WindowsAA「フォームの表示について」への対応"
    Private isF10_Processed As Boolean = False

    ''' <summary>
    ''' Closes the form when F10 arrives in a key message with number 260 and isF10_Processed is
    ''' False. The flag is cleared after every message, and the message is still passed to the base
    ''' class.
    ''' </summary>
    Protected Overloads Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        If ((m.WParam = CType(Keys.F10, System.IntPtr)) AndAlso (Not isF10_Processed) AndAlso (m.Msg = 260)) Then
            Sub_ACT_終了()
        End If

        Me.isF10_Processed = False

        Return MyBase.ProcessKeyPreview(m)
    End Function
#End Region

    Private Sub gcn対象区分_ValueChanged(sender As Object, e As EventArgs) Handles gcn対象区分.ValueChanged
    End Sub
End Class
