' Builds the form through the designer's InitializeComponent and, on disposal, releases its
' component container before the base form; the fields hold four-element arrays and state flags.
Partial Public Class SKYD020_MainF0
    Inherits System.Windows.Forms.Form

#Region "構造体宣言"
    ''' <summary>
    ''' Upper bound 3 gives each array four elements, indices 0 to 3.
    ''' </summary>
    Private Pobj対象(3) As 対象Info
    Private Pint対象フラグ As Integer = 1
    Private Pint基準列 As Integer = 1        '1～5  1:外観（現在の値から取得）  2:目標値  3:実験値1   4:実験値2  5:実験値3
    Private Pobj成分(3) As 成分Info
    Private Pobj目標(3) As 成分Info
    Private Pobj差(3) As 成分Info
#End Region

#Region "状態"
    Private FLG_ひらがな表示 As Boolean = False
    Private FLG_コード上書き As Boolean = False
    Private FLG_登録中断 As Boolean = False
    Private FLG_起動エラー As Boolean = False
    Private isF10_Processed As Boolean = False
    Private FLG_GridBackInput As Boolean = False
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Skipped during finalization and when the designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
