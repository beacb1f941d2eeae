' Holds per-instance state for a Windows Forms window: strings that start empty, colour pairs for
' error, cleared and editable input states, an array of 28 allergy entries (indices 0 to 27) and
' Boolean flags that start False. It also releases the designer component container when the form
' is disposed.
Partial Public Class SKYS040_MainF0
    Inherits System.Windows.Forms.Form

    '######   2014/01/22 START ######
    Private PstrシリアルNO As String = String.Empty      '// シリアルNO
    Private Pstr区分2 As String = String.Empty           '// 区分２
    Private Pstr区分3 As String = String.Empty           '// 区分３
    Private Pstr区分4 As String = String.Empty           '// 区分４
    '######   2014/01/22 END ######
    Private Pint入札運用パターン As Integer = 0

    '----------------------------------------------------------------------
    '入力エラー
    '----------------------------------------------------------------------
    Private Color_Err_BackColor As Color = Color.Yellow
    ''' <summary>
    ''' An input in error is shown red on yellow, and the default pair below restores it.
    ''' </summary>
    Private Color_Err_ForeColor As Color = Color.Red
    '----------------------------------------------------------------------
    '入力エラー解除
    '----------------------------------------------------------------------
    Private Color_Def_BackColor As Color = Color.White
    Private Color_Def_ForeColor As Color = Color.Black
    '----------------------------------------------------------------------
    '入力可能
    '----------------------------------------------------------------------
    Private Color_EIY_BackColor As Color = Color.White
    Private Color_EIY_ForeColor As Color = Color.Black


    '---2014.07.04 契約管理項目追加
    '----------------------------------------------------------------------
    'アレルギー情報 格納クラス
    '----------------------------------------------------------------------
    Private Pobjアレルギー(27) As アレルギーInfo

    ''' <summary>
    ''' 起動時にエラーが発生したかを表す
    ''' </summary>
    Private FLG_起動エラー As Boolean = False

    Private isF10_Processed As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only when disposing is True; a finalizer-driven call passes
            ' False and skips managed objects.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally runs the base disposal even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
