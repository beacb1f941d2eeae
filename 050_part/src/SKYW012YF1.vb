' A dialog that shows an aggregated order quantity and hands a result back to its caller. On load
' it applies ini settings to the form, sets the title, shows the form and puts focus on the 集計
' button. Both buttons close the form, but only 集計 first sets 処理結果 to OK, so the caller reads 処理結果
' after closing to tell the two apart. Fnc_ControlPracticable keeps a busy flag that blocks a
' second start and switches the wait cursor and KeyPreview.
Option Strict Off
Option Explicit On

Imports ItsAppBase
Imports ItsControls
Imports ItsEntity

Public Class SKYW012YF1

  ''' <summary>
  ''' Stays Unknown unless the 集計 button is pressed, so cancelling or closing the form by other
  ''' means returns Unknown.
  ''' </summary>
  Public Property 処理結果 As SysConst.Returns = SysConst.Returns.Unknown
  Public Property 集計発注数量 As Decimal
    Get
      ' No backing field exists; the value lives only in the control and is converted with
      ' ObjToDec on every read.
      Return SysValope.ObjToDec(gcr集計発注数量_S4.Value)
    End Get
    Set(value As Decimal)
      ' A caller can set this before showing the form so the control displays the quantity when it
      ' opens.
      gcr集計発注数量_S4.Value = value
    End Set
  End Property

  ''' <summary>コントロール操作可否状態</summary>
  Private _ProcessState As ProcessState
  ''' <summary>コントロール操作の可否　列挙</summary>
  Private Enum ProcessState
    Off = 0
    [On] = 1
  End Enum
  Private Enum ProcessMode
    [End] = 0
    Begin = 1
  End Enum

#Region "ボタン処理"
#Region "ファンクションボタン処理(APN002)"
  '''-------------------------------------------------------------------------------
  ''' <summary>
  '''     サーバーボタンイベント(Click) : (F1)集計</summary>
  ''' <param name="sender">発生source</param>
  ''' <param name="e">イベント引数</param>
  '''-------------------------------------------------------------------------------
  Private Sub gcb集計_Click(ByVal sender As Object, ByVal e As EventArgs) _
             Handles gcb集計.Click
    Try

      処理結果 = SysConst.Returns.OK

      ' The result is set before closing so it is already in place when the caller regains
      ' control.
      Call Sub_ACT_終了()

    Catch ex As Exception
      ErrMsgDsp(ex)

    End Try
  End Sub
#End Region

#Region "ファンクションボタン処理(onAPN002)"
  '''-------------------------------------------------------------------------------
  ''' <summary>
  '''     サーバーボタンイベント(Click) : (F7)キャンセル</summary>
  ''' <param name="sender">発生source</param>
  ''' <param name="e">イベント引数</param>
  '''-------------------------------------------------------------------------------
  Private Sub gcbキャンセル_Click(ByVal sender As Object, ByVal e As EventArgs) _
    Handles gcbキャンセル.Click
    Try

      ' 処理結果 is left unchanged here, so the caller still sees its earlier value, Unknown by
      ' default.
      Call Sub_ACT_終了()

    Catch ex As Exception
      ErrMsgDsp(ex)

    End Try
  End Sub
#End Region
#End Region

#Region "フォームイベント"
  '''-------------------------------------------------------------------------------
  ''' <summary>
  '''     フォームイベント(Load)</summary>
  ''' <param name="sender">発生source</param>
  ''' <param name="e">イベント引数</param>
  '''-------------------------------------------------------------------------------
  Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) _
             Handles Me.Load
    Try
      'iniﾌｧｲﾙの設定をフォームに反映する
      ControlSettings.SetIniForm(Me, GcStylePlus1)

      ' Form に対する設定
      Text = FormTitle                          ' フォームタイトル

      Call Sub_CLR_Head()

      cntHead.Enabled = True

      ' Show is called inside Load so the focus calls that follow act on a visible form.
      Show()                                    ' フォーム表示
      Me.Focus()                                ' フォームにフォーカス設定

      gcb集計.Focus()
      ' カーソルの制御
      ControlSettings.SelectText(Me)            ' 全選択

    Catch ex As Exception
      ErrMsgDsp(ex)
    End Try
  End Sub
  '''-------------------------------------------------------------------------------
  ''' <summary>
  '''     フォームイベント(KeyDown)</summary>
  ''' <param name="sender">発生source</param>
  ''' <param name="e">イベント引数</param>
  '''-------------------------------------------------------------------------------
  Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
             Handles Me.KeyDown
    Try

      ' Every key that reaches the form's KeyDown is marked handled; the form sees keys ahead of
      ' its controls only while KeyPreview is True.
      e.Handled = True


    Catch ex As Exception
      ErrMsgDsp(ex)
    End Try
  End Sub
  '''-------------------------------------------------------------------------------
  ''' <summary>
  '''     フォームイベント(FormClosing)</summary>
  ''' <param name="sender">発生source</param>
  ''' <param name="e">イベント引数</param>
  '''-------------------------------------------------------------------------------
  Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) _
             Handles Me.FormClosing

  End Sub
  '''-------------------------------------------------------------------------------
  ''' <summary>
  '''     フォームイベント(Resize)</summary>
  ''' <param name="sender">発生source</param>
  ''' <param name="e">イベント引数</param>
  '''-------------------------------------------------------------------------------
  Private Sub Form_Resize(ByVal sender As Object, ByVal e As EventArgs) _
             Handles Me.Resize

  End Sub
#End Region

#Region "ヘッダー部イベント"
  '''-------------------------------------------------------------------------------
  ''' <summary>
  '''     ヘッダー部パネルイベント(Enter)</summary>
  ''' <param name="sender">発生source</param>
  ''' <param name="e">イベント引数</param>
  '''-------------------------------------------------------------------------------
  Private Sub Panel_Enter(ByVal sender As Object, ByVal e As EventArgs) _
    Handles cntHead.Enter

  End Sub
#End Region

#Region "フォーム部共通処理"
  '''-------------------------------------------------------------------------------
  ''' <summary>
  '''     終了処理</summary>
  '''-------------------------------------------------------------------------------
  Private Sub Sub_Dispose()
  End Sub
#End Region

#Region "コントロール操作可否状態フラグ操作"
  '''-------------------------------------------------------------------------------
  ''' <summary>
  '''     コントロール操作の可否を制御する</summary>
  ''' <param name="enmMode">処理方法(開始 or 終了)</param>
  ''' <returns>ProcessState型</returns>
  '''-------------------------------------------------------------------------------
  Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

    ' Begin returns On when processing has already started, so a caller can detect re-entry and
    ' stop; a first Begin sets the flag and falls through to return Off. For example, Begin then
    ' Begin returns Off then On, and End resets so the next Begin returns Off again.
    If enmMode = ProcessMode.Begin Then

      ' 既に処理開始しているかの判断
      If _ProcessState = ProcessState.On Then
        Return ProcessState.On
      End If
      ' 処理中状態にする
      _ProcessState = ProcessState.On

      KeyPreview = True

      ' Refresh repaints at once so the wait cursor appears before the long work starts rather
      ' than after it.
      Cursor = Cursors.WaitCursor
      Refresh()

    ElseIf enmMode = ProcessMode.[End] Then

      Cursor = Cursors.Default
      ' DoEvents lets pending window messages run before key preview is switched off and the flag
      ' is cleared.
      Application.DoEvents()

      KeyPreview = False

      ' 処理終了状態にする
      _ProcessState = ProcessState.Off

    End If

    ' Off tells the caller it may go ahead; End always returns Off.
    Return ProcessState.Off

  End Function
#End Region

#Region "formオブジェクト制御処理"
  '''-------------------------------------------------------------------------------
  ''' <summary>終了処理</summary>
  '''-------------------------------------------------------------------------------
  Private Sub Sub_ACT_終了()
    ' Close raises FormClosing, whose handler is empty, so closing is never cancelled by this
    ' form.
    Me.Close()
  End Sub
  '''-------------------------------------------------------------------------------
  ''' <summary>ヘッダー部クリア処理</summary>
  '''-------------------------------------------------------------------------------
  Private Sub Sub_CLR_Head()
  End Sub
#End Region

End Class
