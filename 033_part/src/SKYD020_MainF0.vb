' Holds the form's fixed values and per-instance state: error tag values, a row limit, a
' placeholder name string, a header object, a nutrition display mode, saved dish names, a
' processing category and two flags. Being private, these members are reachable only inside this
' class, including its other partial declarations.
Imports GrapeCity.Win.Editors
Imports SKYD010_Main
Imports SKYS040_Main
Imports SKYS041_Main
Imports SKYD020_E
Imports ItsV8Tools

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SKYD020_MainF0
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "0935"
#End Region

#Region "定数定義"
    Private Const CstrPGNAME As String = "献立作成"

    ''' <summary>数値コードのエラーのタグ値</summary>
    Private Const CintTagErr_数値コード As Integer = -9
    ''' <summary>文字列のエラーのタグ値</summary>
    Private Const CstrTagErr_文字列 As String = "エラー"
    Private Const Cint対象数 As Integer = 4

    Private Const CintMax_行数 As Integer = 999

    ''' <summary>
    ''' Sixteen full-width question marks kept as a fixed name string.
    ''' </summary>
    Private Const Cstr未登録食品名 As String = "？？？？？？？？？？？？？？？？"
#End Region

#Region "既定プロパティ"

    Private PobjTopControl As Control

    '④マルチグリッド移動による選択行数オブジェクトを設定
    Private PintMoveSelectRow As Integer

    '----ヘッダー部----------------------------
    'ヘッダー系データセットオブジェクトを設定する
    Private Pobjヘッダー As ヘッダーInfo

    '----対象部---------------------------------
    '対象数分の対象オブジェクトを設定

    '----データ系のフラグ-----------------------
    '対象区分フラグ：現在の対象区分

    '----基準列オブジェクト

    '----栄養価表示方法オブジェクト
    Private Pint栄養価表示方法 As Integer

    '成分数分を設定する

#Region "0935"
    ' 料理名退避
    Private PstrBuff料理名 As String
    ''' <summary>
    ''' Together with the field above, keeps a saved dish name and its hiragana form; each stays
    ''' Nothing until assigned.
    ''' </summary>
    Private PstrBuffひらがな料理名 As String

#End Region

#End Region

#Region "変数定義"
    Private Penm処理区分 As Enm処理区分

    ''' <summary>
    ''' Both flags start False until set.
    ''' </summary>
    Private FLG_New料理 As Boolean
    Private FLG_Gridチェック済 As Boolean
#End Region

#Region "変数:引数"

#End Region

    Private _ProcessState As ProcessState

End Class
