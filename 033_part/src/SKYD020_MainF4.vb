' Shows the dishes that use one food item and hands the chosen dish back to the code that opened
' the form. The user types a food code in the header box or searches for one. Enter checks the
' code against the food master, then runs a stored procedure that fills the list. The frequency
' button runs the same query with the frequency flag set. Double-clicking a row, or pressing Enter
' on one, copies that DataTable row into 検索結果, sets 処理結果 to Selected and closes the form. Each
' load is wrapped in Fnc_ControlPracticable Begin and End, which share the _処理実行中 flag to block
' re-entry.
Option Compare Text

Imports ItsAppBase
Imports ItsControls

Public Class SKYD020_MainF4
	' ===================================================================================================================================================
	Private Const CstrPGTitle As String = "料理一覧"


	' ===================================================================================================================================================
	' 列挙体
	Private Enum ProcessMode As Integer
		[End] = 0
		Begin = 1
	End Enum
	Private Enum ProcessState As Integer
		Off = 0
		[On] = 1
	End Enum
	Public Enum enm使用頻度 As Integer
		Off = 0
		[On] = 1
	End Enum

	' フォームデータ
	Private Pintアレルギー区分 As Integer = 0
	''' <summary>
	''' Starts as Canceled, so closing the form any way other than selecting a row reports Canceled.
	''' </summary>
	Private _処理結果 As SysConst.Returns_Search = SysConst.Returns_Search.Canceled
	Public Property 処理結果() As SysConst.Returns_Search
		Get
			Return _処理結果
		End Get
		Set(ByVal value As SysConst.Returns_Search)
			_処理結果 = value
		End Set
	End Property

	''' <summary>
	''' The instance must be set through this property before a row is selected, because Sub_ACT_選択
	''' only fills an existing object with AllValueSet.
	''' </summary>
	Private _検索結果 As ItsEntity.RYOMSTHD
	Public Property 検索結果() As ItsEntity.RYOMSTHD
		Get
			Return _検索結果
		End Get
		Set(ByVal value As ItsEntity.RYOMSTHD)
			_検索結果 = value
		End Set
	End Property

	''' <summary>
	''' Busy flag, read and written only by Fnc_ControlPracticable; it is Off by default.
	''' </summary>
	Private _処理実行中 As ProcessState


	' ===================================================================================================================================================
	' フォーム初期処理
	' ===================================================================================================================================================
	Private Function Fnc_INI_Program() As SysConst.Returns
		gcb使用頻度.Enabled = True

		' Reset first so that a failed parameter read leaves the allergy class at 0, which is then
		' sent with every list query.
		Pintアレルギー区分 = 0
		Using FDPARAF As New ItsEntity.FDPARAF
			Using objMaster As New ItsCustom.Master
				If objMaster.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.最新データ, FDPARAF) = SysConst.Returns.Normal Then
					Pintアレルギー区分 = FDPARAF.PARKBN3
				End If
			End Using
		End Using

		' 正常終了
		Return SysConst.Returns.Normal
	End Function


	' ===================================================================================================================================================
	' 使用頻度ボタンクリック
	' ===================================================================================================================================================
	Private Sub gcb使用頻度_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb使用頻度.Click
		Try
			' 処理可否チェック
			If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.[On]) Then Return

			' 処理実行
			Try
				' The code box text is sent unchecked on this path.
				Sub_ACT_使用頻度()
			Finally
				' Runs in Finally, so the busy flag, cursor and key preview are restored even when
				' the action throws.
				Fnc_ControlPracticable(ProcessMode.End)
			End Try

		Catch ex As Exception
			Common.ErrMsgDsp(ex)

		End Try
	End Sub


	' ===================================================================================================================================================
	' フォームロードイベント
	' ===================================================================================================================================================
	Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		Try
			' プログラム初期処理
			If Fnc_INI_Program() <> SysConst.Returns.Normal Then
				Me.Close()
			End If

			' コントロールのプロパティ設定（必ずFnc_INI_Form の前に呼ぶ必要あり）
			ControlSettings.SetIniForm(Me, GcStylePlus1)

			' コントロールの初期化
			Me.ControlBox = True			' 閉じるボタン
			Me.Text = CstrPGTitle

			' コントロール初期化処理
			Sub_CLR_Head()
			Sub_CLR_Body()
			cntHead.Enabled = True
			' The form is shown and activated first because Focus only takes effect on a visible
			' control; this puts the caret in the code box when the form opens.
			Me.Show()
			Me.Focus()
			gct食品コード.Focus()

			' 食品コード選択
			ControlSettings.SelectText(Me)

		Catch ex As Exception
			Common.ErrMsgDsp(ex)

		End Try
	End Sub


	Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Try
			' Marks every form-level key as handled. This only has an effect while KeyPreview is
			' on, between Begin and End in Fnc_ControlPracticable, when keys reach the form first
			' and are consumed before the focused control acts on them.
			e.Handled = True

		Catch ex As Exception
			Common.ErrMsgDsp(ex)

		End Try
	End Sub

	' ===================================================================================================================================================
	' フォームクロースイベント
	' ===================================================================================================================================================
	Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' Errors during closing are swallowed so they cannot stop the form from closing.
		Try
			' 終了処理呼出
			Sub_Dispose()

		Catch
			' なにも行わない
		End Try
	End Sub

	Private Sub Form_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
	End Sub

	Private Sub Panel_Enter(sender As System.Object, e As System.EventArgs) Handles cntHead.Enter
	End Sub

	' ===================================================================================================================================================
	' コントロール　キーダウンイベント
	' ===================================================================================================================================================
	Private Sub Head_Controls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gct食品コード.KeyDown
		Try
			'Enterキーか判定
			If DirectCast(sender, Control) Is gct食品コード AndAlso e.KeyCode = Keys.Enter And e.Alt = False And e.Control = False And e.Shift = False Then
				e.Handled = True

				' 処理可否チェック
				If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.[On]) Then Return

				' 処理実行
				Try
					Sub_ACT_読込()
				Finally
					Fnc_ControlPracticable(ProcessMode.End)
				End Try

				Return
			End If
		Catch ex As Exception
			Common.ErrMsgDsp(ex)

		End Try
	End Sub


	' ===================================================================================================================================================
	' コントロール　ダブルクリックイベント
	' ===================================================================================================================================================
	Private Sub Head_Controls_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles gct食品コード.DoubleClick
		Try
			'イベントの対象の判定
			If DirectCast(sender, Control) Is gct食品コード Then
				' Double-clicking opens the food search but does not load; the list is refreshed
				' only by a later Enter.
				Sub_ACT_検索()
				Return
			End If

		Catch ex As Exception
			Common.ErrMsgDsp(ex)

		End Try
	End Sub


	' ===================================================================================================================================================
	' ListBox ダブルクリックイベント
	' ===================================================================================================================================================
	Private Sub ListBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcl料理.DoubleClick
		Try
			Sub_ACT_選択()

		Catch ex As Exception
			Common.ErrMsgDsp(ex)

		End Try
	End Sub


	' ===================================================================================================================================================
	' ListBox キーダウンイベント
	' ===================================================================================================================================================
	Private Sub ListBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles gcl料理.KeyDown
		Try
			'Enterキーか判定
			If gcl料理.SelectedIndex >= 0 AndAlso e.KeyCode = Keys.Enter And e.Alt = False And e.Control = False And e.Shift = False Then
				e.Handled = True

				Sub_ACT_選択()
			End If

		Catch ex As Exception
			Common.ErrMsgDsp(ex)

		End Try
	End Sub


	' ===================================================================================================================================================
	' プログラム終了処理
	' ===================================================================================================================================================
	Private Sub Sub_Dispose()
	End Sub


	' ===================================================================================================================================================
	' 機能　：処理可能制御処理
	' 返り値：処理結果
	' 機能説明：二重起動・二重処理の防止、
	'===================================================================================================================================================
	Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

		' Begin on an idle form sets the flag and returns Off, so the caller proceeds. Begin while
		' busy returns On without changing any state, so the caller exits. End always clears the
		' flag and returns Off, and callers ignore that result.
		If (enmMode = ProcessMode.Begin) Then
			If (_処理実行中 = ProcessState.[On]) Then
				Return ProcessState.[On]
			End If

			' 処理開始
			_処理実行中 = ProcessState.[On]

			' キーイベントの取得
			Me.KeyPreview = True

			' マウスカーソル処理
			Me.Cursor = Cursors.WaitCursor

			' 制御コントロール
			Me.Refresh()

		ElseIf (enmMode = ProcessMode.End) Then
			' マウスカーソル
			Me.Cursor = Cursors.Default
			' 主に時間が掛かる処理後
			System.Windows.Forms.Application.DoEvents()


			' キーイベントの取得
			Me.KeyPreview = False

			' 処理終了
			_処理実行中 = ProcessState.Off

		End If

		Return ProcessState.Off

	End Function

	' ===================================================================================================================================================
	' 各ファンクション処理
	' ===================================================================================================================================================
	' 検索ボタン押下時処理
	Private Sub Sub_ACT_検索()
		' 検索処理
		Dim enmResult As SysConst.Returns_Search = SysConst.Returns_Search.Canceled
		' Acts only when the code box has focus. The current text is passed as the starting search
		' string, and only a Selected result writes the key and name back.
		If Me.ActiveControl Is gct食品コード Then
			Using FDFODMST As New ItsEntity.FDFODMST
				Using Search As New ItsSearch.Search
					enmResult = Search.search食品一覧(gct食品コード.Text, FDFODMST)
				End Using
				If (enmResult = SysConst.Returns_Search.Selected) Then
					gct食品コード.Text = FDFODMST.FODKEY
					gcr食品名.Text = FDFODMST.FODNAME
				End If
			End Using
		End If

		' 対象文字列を選択
		ControlSettings.SelectText(Me)
	End Sub

	' 読込ボタン押下時処理
	Private Sub Sub_ACT_読込()
		' 画面クリア
		Sub_CLR_Body()

		' チェック
		If Fnc_CHK_食品コード() <> 0 Then
			' チェックエラー
			' 対象文字列を選択
			ControlSettings.SelectText(Me)
			Return
		End If

		' The list was emptied before the check, so a failed check or query leaves no stale
		' dishes. For example, a valid code passes the check and the query runs with frequency 0.
		' On Normal, focus moves to the list so Enter can pick a row. NoMasterError needs nothing
		' here because Fnc_DB_Get料理一覧 has already cleared the list and shown its message.
		Select Case Fnc_DB_Get料理一覧(enm使用頻度.Off)
			Case SysConst.Returns.Normal
				' コントロール初期設定
				gcl料理.Focus()
			Case SysConst.Returns.NoMasterError
				Exit Select
			' Any other result got no message from the query function, so it is reported here with
			' "読込" as the action name.
			Case Else
				' エラーメッセージ
				SysMsg.MessageID = SysMsg.ID.既に登録されたデータは存在します_50
				SysMsg.MessageItem1 = "読込"
				SysMsg.MessageDsp()
				Exit Select
		End Select

		' 対象文字列を選択
		ControlSettings.SelectText(Me)
	End Sub

	' 使用頻度ボタン押下時処理
	Private Sub Sub_ACT_使用頻度()
		' 取得処理
		Select Case Fnc_DB_Get料理一覧(enm使用頻度.On)
			' Unlike the load path, the current list is kept when the result is Normal or empty,
			' and is cleared only when the query itself fails.
			Case SysConst.Returns.Normal, SysConst.Returns.NoMasterError
				Exit Select
			Case Else
				Sub_CLR_Body()
				' エラーメッセージ
				SysMsg.MessageID = SysMsg.ID.既に登録されたデータは存在します_50
				SysMsg.MessageItem1 = "使用頻度"
				SysMsg.MessageDsp()
		End Select
	End Sub

	' 選択ボタン押下時
	Private Sub Sub_ACT_選択()
		' SelectedIndex is used directly as the row index into the bound DataTable, so this relies
		' on the list showing rows in table order. 処理結果 is set before Close so the opener sees
		' Selected once the form returns.
		If Me.gcl料理.DataSource IsNot Nothing AndAlso gcl料理.SelectedIndex >= 0 Then
			' 検索結果取得
			Dim DRW As System.Data.DataRow = CType(Me.gcl料理.DataSource, System.Data.DataTable).Rows(gcl料理.SelectedIndex)

			検索結果.AllValueSet(DRW)

			' 画面クローズ
			Me.処理結果 = SysConst.Returns_Search.Selected
			Me.Close()
		End If
	End Sub


	' ===================================================================================================================================================
	' 終了処理(閉じる)ボタン押下処理
	Private Sub Sub_ACT_終了()
		' 検索結果クリア
		検索結果.AllValueClear()

		' 画面クローズ
		Me.処理結果 = SysConst.Returns_Search.Canceled
		Me.Close()
	End Sub


	' ===================================================================================================================================================
	' チェック関数
	' ===================================================================================================================================================
	' 食品コードPK
	Private Function Fnc_CHK_食品コード() As SysConst.Returns
		' スペースおよび空白チェック
		Dim strKey As String = gct食品コード.Text
		' The name box is cleared up front so a failed check never leaves the previous food's name
		' beside a new code. A box holding only spaces is not empty here and goes on to the master
		' lookup.
		gcr食品名.Text = String.Empty
		If (strKey = String.Empty) Then
			' チェックエラー
			gct食品コード.Focus()
			' エラーメッセージ
			SysMsg.MessageID = SysMsg.ID.は必須入力です_2002
			SysMsg.MessageItem1 = "食品コード"
			SysMsg.MessageItem2 = Me.Text
			SysMsg.MessageDsp()
			Return SysConst.Returns.ValidatinError
		End If


		' 食品マスタデータ取得
		' その他名称取得
		Using objMaster As New ItsCustom.Master
			Using FDFODMST As New ItsEntity.FDFODMST
				Select Case objMaster.GetFDFODMST(strKey, FDFODMST)
					Case SysConst.Returns.Normal
						gcr食品名.Text = FDFODMST.FODNAME		' 取得したその他名称をバインド
					' An unknown code still returns Normal: the name box shows a row of question
					' marks and the list query runs anyway.
					Case SysConst.Returns.NoMasterError
						gcr食品名.Text = "？？？？？？？？？？？？？？？"
					' Lookup errors other than not-found move focus to the code box and fail
					' without any message from this method.
					Case Else
						gct食品コード.Focus()
						Return SysConst.Returns.ValidatinError
				End Select
			End Using
		End Using

		' 正常終了
		Return SysConst.Returns.Normal
	End Function


	' ===================================================================================================================================================
	' 以下、DB処理
	' ===================================================================================================================================================
	' データ取得
	Private Function Fnc_DB_Get料理一覧(ByVal int頻度 As Integer) As SysConst.Returns
		' Sends the code box text, the frequency flag (0 or 1) and the allergy class from
		' Fnc_INI_Program to the stored procedure. It returns Normal after displaying the rows, or
		' NoMasterError after clearing the list and showing a message. On any other result it
		' returns Err without a message, so each caller words its own.
		Using objDataAccess As New ItsAppBase.DataAccess(ItsAppBase.DataAccess.DBConnection.Main)
			Using objParam As New ItsAppBase.DataParam_SQLServer()
				' パラメータを設定
				objParam.Add_In("@i食品コード", Me.gct食品コード.Text)
				objParam.Add_In("@i頻度", int頻度)
				objParam.Add_In("@iアレルギー表示", Pintアレルギー区分)
				Using BindDataTable As New System.Data.DataTable
					' 料理一覧データ取得
					Select Case objDataAccess.SP_GetData("SKYD020S700Get料理検索_食品指定", objParam, BindDataTable)
						Case SysConst.Returns.Normal
							Sub_SET_Display(BindDataTable)
						Case SysConst.Returns.NoMasterError
							Sub_CLR_Body()
							SysMsg.MessageID = SysMsg.ID.対象のデータがない可能性があります_3
							SysMsg.MessageItem2 = Me.Text
							SysMsg.MessageDsp()
							Return SysConst.Returns.NoMasterError
						Case Else
							' なにもしない
							Return SysConst.Returns.Err
					End Select
				End Using
			End Using
		End Using

		' 正常終了
		Return SysConst.Returns.Normal
	End Function


	' ===================================================================================================================================================
	' 以下、画面処理(コントロール初期・クリア・表示)
	' ===================================================================================================================================================
	' 画面クリア（ヘッダー）
	Private Sub Sub_CLR_Head()
		' 実行モード
		Me.gct食品コード.Text = String.Empty
		Me.gcr食品名.Text = String.Empty
	End Sub

	' 画面クリア（ボディー）
	Private Sub Sub_CLR_Body()
		' With DataSource set to Nothing, Sub_ACT_選択 does nothing until the next successful load.
		Me.gcl料理.DataSource = Nothing
	End Sub

	' 画面表示
	Private Sub Sub_SET_Display(ByVal dttData As System.Data.DataTable)
		gcl料理.DataSource = Nothing
		' The result table belongs to a Using block in the query function and is disposed when
		' that function returns, so a copy is what stays bound to the list.
		Dim dttBind As System.Data.DataTable = dttData.Copy()
		Me.gcl料理.AutoGenerateColumns = False
		Me.gcl料理.DataSource = dttBind
		' The single display column is added only on the first bind, and later binds reuse it. It
		' shows the 選択肢 field of each result row.
		If Me.gcl料理.Columns.Count = 0 Then
			Dim columnList As New GrapeCity.Win.Editors.ListColumn("選択肢")
			columnList.DataPropertyName = "選択肢"
			columnList.AutoWidth = True
			Me.gcl料理.Columns.Add(columnList)
		End If
	End Sub

End Class
