' Holds the form's instance state and handles its construction and disposal, creating the designer
' controls first and, on disposal, freeing the component container before the base form.
Imports System.ComponentModel

Partial Public Class SKYD020_MainF2
    Inherits System.Windows.Forms.Form

#Region "クラス変数"

    ''' <summary>
    ''' Starting these as empty strings lets them be read before assignment without a Nothing check.
    ''' </summary>
    Private Pstr区分名1 As String = String.Empty
    Private Pstr区分名2 As String = String.Empty
    Private Pstr区分名3 As String = String.Empty
    Private Pstr区分名4 As String = String.Empty

    '-------------------------------------------------------------------------------
    '機能　：　起動エラー
    '-------------------------------------------------------------------------------
    Private FLG_起動エラー As Boolean = False

    '-------------------------------------------------------------------------------
    '機能　：　ファンクション キーが押されたかを判定する内部フラグ
    '-------------------------------------------------------------------------------
    Private isF10_Processed As Boolean = False

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    '-------------------------------------------------------------------------------
    '機能　：　後処理
    '引数　： disposing : 破棄するかのフラグ
    '戻り値：　なし
    '備考　： System.Windows.Forms が使用している リソースをすべてクリーンアップします。
    '-------------------------------------------------------------------------------
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, not from the finalizer
            ' path.
            If disposing AndAlso (components IsNot Nothing) Then
                components.Dispose()
            End If
        Finally
            ' Finally ensures the base form still disposes if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
