Option Explicit On

Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.MultiRow
Imports System.IO.File
Imports ItsEntityV30
Imports ItsAppBaseV30.AppBase
Imports System.Data.SqlClient
Imports System.Drawing
Imports ItsV8Tools.Component
Imports SKYD010_Main.SKYD010_MainHelper
Imports SKYS040_Main
Imports Com01_E
Imports Com01_E.EnumCollection
Imports SKYD020_E.SKYD020_MainE

Partial Public Class SKYD020_MainF2
    Inherits System.Windows.Forms.Form

#Region "定数・変数"
#End Region

    ''' <summary>
    ''' デザイナで作成したコントロールの初期化を行う。
    ''' </summary>
    ''' <remarks></remarks>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.gcf対象区分名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf現在表示範囲_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcf米充足率 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率23 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率8 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率25 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率22 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率21 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率20 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率19 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率18 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率17 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率16 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率15 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率14 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率13 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率12 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率11 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率24 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率9 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率10 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値23 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値8 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値24 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値9 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値10 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値11 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値12 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値13 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値14 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値15 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値16 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値17 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値18 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値19 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値20 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値21 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値22 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値25 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米充足率0 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値0 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米比較値 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率23 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率8 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率25 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率22 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率21 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率20 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率19 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率18 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率17 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率16 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率15 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率14 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率13 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率12 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率11 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率24 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率9 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率10 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値23 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値8 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値24 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値9 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値10 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値11 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値12 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値13 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値14 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値15 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値16 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値17 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値18 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値19 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値20 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値21 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値22 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値25 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン充足率0 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値0 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン比較値 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値23 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値8 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値25 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値22 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値21 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値20 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値19 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値18 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値17 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値16 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値15 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値14 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値13 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値12 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値11 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値24 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値9 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値10 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量2_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量1_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量3_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量23_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量4_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量5_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量6_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量7_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量8_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量24_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量9_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量10_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量11_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量12_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量13_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量14_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量15_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量16_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量17_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量18_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量19_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量20_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量21_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量22_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量25_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米基準値0 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量0_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米摂取量_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値23 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値8 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値25 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値22 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値21 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値20 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値19 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値18 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値17 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値16 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値15 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値14 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値13 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値12 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値11 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値24 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値9 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値10 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量2_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類3_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量1_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量3_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量23_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量4_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量5_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量6_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量7_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量8_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量24_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量9_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量10_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量11_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量12_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量13_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量14_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量15_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量16_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量17_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量18_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量19_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量20_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量21_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量22_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量25_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類24_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類5_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類6_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類7_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類8_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類9_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類25_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類10_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類11_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類12_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類13_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類14_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類15_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類16_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類17_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類18_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類19_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類20_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類21_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類22_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類23_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類26_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類4_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類2_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン基準値0 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン見出し_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf使用材料分類_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量0_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfパン摂取量_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf分類1_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf米見出し_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb表示対象切替 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb戻り = New GrapeCity.Win.Buttons.GcButton()
        Me.GcNumberValidator1 = New GrapeCity.Win.Editors.GcNumberValidator()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.gcfガイド = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntHead.SuspendLayout()
        Me.cntBody.SuspendLayout()
        Me.cntButtons1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntHead.Controls.Add(Me.gcf対象区分名)
        Me.cntHead.Controls.Add(Me.gcf現在表示範囲_S7)
        Me.cntHead.Location = New System.Drawing.Point(129, 24)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(414, 26)
        Me.cntHead.TabIndex = 0
        '
        'gcf対象区分名
        '
        Me.gcf対象区分名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf対象区分名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf対象区分名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象区分名.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf対象区分名.Location = New System.Drawing.Point(136, 1)
        Me.gcf対象区分名.Name = "gcf対象区分名"
        Me.gcf対象区分名.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcf対象区分名.Size = New System.Drawing.Size(50, 22)
        Me.gcf対象区分名.TabIndex = 6
        Me.gcf対象区分名.Text = "生徒"
        Me.gcf対象区分名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象区分名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf現在表示範囲_S7
        '
        Me.gcf現在表示範囲_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf現在表示範囲_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf現在表示範囲_S7.Location = New System.Drawing.Point(3, 1)
        Me.gcf現在表示範囲_S7.Name = "gcf現在表示範囲_S7"
        Me.gcf現在表示範囲_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf現在表示範囲_S7.Size = New System.Drawing.Size(129, 22)
        Me.gcf現在表示範囲_S7.TabIndex = 3
        Me.gcf現在表示範囲_S7.Text = "現在表示範囲→"
        Me.gcf現在表示範囲_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf現在表示範囲_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Top
        '
        'cntBody
        '
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(150, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntBody.Controls.Add(Me.gcf米充足率)
        Me.cntBody.Controls.Add(Me.gcf米充足率1)
        Me.cntBody.Controls.Add(Me.gcf米充足率2)
        Me.cntBody.Controls.Add(Me.gcf米充足率3)
        Me.cntBody.Controls.Add(Me.gcf米充足率23)
        Me.cntBody.Controls.Add(Me.gcf米充足率4)
        Me.cntBody.Controls.Add(Me.gcf米充足率5)
        Me.cntBody.Controls.Add(Me.gcf米充足率6)
        Me.cntBody.Controls.Add(Me.gcf米充足率7)
        Me.cntBody.Controls.Add(Me.gcf米充足率8)
        Me.cntBody.Controls.Add(Me.gcf米充足率25)
        Me.cntBody.Controls.Add(Me.gcf米充足率22)
        Me.cntBody.Controls.Add(Me.gcf米充足率21)
        Me.cntBody.Controls.Add(Me.gcf米充足率20)
        Me.cntBody.Controls.Add(Me.gcf米充足率19)
        Me.cntBody.Controls.Add(Me.gcf米充足率18)
        Me.cntBody.Controls.Add(Me.gcf米充足率17)
        Me.cntBody.Controls.Add(Me.gcf米充足率16)
        Me.cntBody.Controls.Add(Me.gcf米充足率15)
        Me.cntBody.Controls.Add(Me.gcf米充足率14)
        Me.cntBody.Controls.Add(Me.gcf米充足率13)
        Me.cntBody.Controls.Add(Me.gcf米充足率12)
        Me.cntBody.Controls.Add(Me.gcf米充足率11)
        Me.cntBody.Controls.Add(Me.gcf米充足率24)
        Me.cntBody.Controls.Add(Me.gcf米充足率9)
        Me.cntBody.Controls.Add(Me.gcf米充足率10)
        Me.cntBody.Controls.Add(Me.gcf米比較値2)
        Me.cntBody.Controls.Add(Me.gcf米比較値1)
        Me.cntBody.Controls.Add(Me.gcf米比較値3)
        Me.cntBody.Controls.Add(Me.gcf米比較値23)
        Me.cntBody.Controls.Add(Me.gcf米比較値4)
        Me.cntBody.Controls.Add(Me.gcf米比較値5)
        Me.cntBody.Controls.Add(Me.gcf米比較値6)
        Me.cntBody.Controls.Add(Me.gcf米比較値7)
        Me.cntBody.Controls.Add(Me.gcf米比較値8)
        Me.cntBody.Controls.Add(Me.gcf米比較値24)
        Me.cntBody.Controls.Add(Me.gcf米比較値9)
        Me.cntBody.Controls.Add(Me.gcf米比較値10)
        Me.cntBody.Controls.Add(Me.gcf米比較値11)
        Me.cntBody.Controls.Add(Me.gcf米比較値12)
        Me.cntBody.Controls.Add(Me.gcf米比較値13)
        Me.cntBody.Controls.Add(Me.gcf米比較値14)
        Me.cntBody.Controls.Add(Me.gcf米比較値15)
        Me.cntBody.Controls.Add(Me.gcf米比較値16)
        Me.cntBody.Controls.Add(Me.gcf米比較値17)
        Me.cntBody.Controls.Add(Me.gcf米比較値18)
        Me.cntBody.Controls.Add(Me.gcf米比較値19)
        Me.cntBody.Controls.Add(Me.gcf米比較値20)
        Me.cntBody.Controls.Add(Me.gcf米比較値21)
        Me.cntBody.Controls.Add(Me.gcf米比較値22)
        Me.cntBody.Controls.Add(Me.gcf米比較値25)
        Me.cntBody.Controls.Add(Me.gcf米充足率0)
        Me.cntBody.Controls.Add(Me.gcf米比較値0)
        Me.cntBody.Controls.Add(Me.gcf米比較値)
        Me.cntBody.Controls.Add(Me.gcfパン充足率)
        Me.cntBody.Controls.Add(Me.gcfパン充足率1)
        Me.cntBody.Controls.Add(Me.gcfパン充足率2)
        Me.cntBody.Controls.Add(Me.gcfパン充足率3)
        Me.cntBody.Controls.Add(Me.gcfパン充足率23)
        Me.cntBody.Controls.Add(Me.gcfパン充足率4)
        Me.cntBody.Controls.Add(Me.gcfパン充足率5)
        Me.cntBody.Controls.Add(Me.gcfパン充足率6)
        Me.cntBody.Controls.Add(Me.gcfパン充足率7)
        Me.cntBody.Controls.Add(Me.gcfパン充足率8)
        Me.cntBody.Controls.Add(Me.gcfパン充足率25)
        Me.cntBody.Controls.Add(Me.gcfパン充足率22)
        Me.cntBody.Controls.Add(Me.gcfパン充足率21)
        Me.cntBody.Controls.Add(Me.gcfパン充足率20)
        Me.cntBody.Controls.Add(Me.gcfパン充足率19)
        Me.cntBody.Controls.Add(Me.gcfパン充足率18)
        Me.cntBody.Controls.Add(Me.gcfパン充足率17)
        Me.cntBody.Controls.Add(Me.gcfパン充足率16)
        Me.cntBody.Controls.Add(Me.gcfパン充足率15)
        Me.cntBody.Controls.Add(Me.gcfパン充足率14)
        Me.cntBody.Controls.Add(Me.gcfパン充足率13)
        Me.cntBody.Controls.Add(Me.gcfパン充足率12)
        Me.cntBody.Controls.Add(Me.gcfパン充足率11)
        Me.cntBody.Controls.Add(Me.gcfパン充足率24)
        Me.cntBody.Controls.Add(Me.gcfパン充足率9)
        Me.cntBody.Controls.Add(Me.gcfパン充足率10)
        Me.cntBody.Controls.Add(Me.gcfパン比較値2)
        Me.cntBody.Controls.Add(Me.gcfパン比較値1)
        Me.cntBody.Controls.Add(Me.gcfパン比較値3)
        Me.cntBody.Controls.Add(Me.gcfパン比較値23)
        Me.cntBody.Controls.Add(Me.gcfパン比較値4)
        Me.cntBody.Controls.Add(Me.gcfパン比較値5)
        Me.cntBody.Controls.Add(Me.gcfパン比較値6)
        Me.cntBody.Controls.Add(Me.gcfパン比較値7)
        Me.cntBody.Controls.Add(Me.gcfパン比較値8)
        Me.cntBody.Controls.Add(Me.gcfパン比較値24)
        Me.cntBody.Controls.Add(Me.gcfパン比較値9)
        Me.cntBody.Controls.Add(Me.gcfパン比較値10)
        Me.cntBody.Controls.Add(Me.gcfパン比較値11)
        Me.cntBody.Controls.Add(Me.gcfパン比較値12)
        Me.cntBody.Controls.Add(Me.gcfパン比較値13)
        Me.cntBody.Controls.Add(Me.gcfパン比較値14)
        Me.cntBody.Controls.Add(Me.gcfパン比較値15)
        Me.cntBody.Controls.Add(Me.gcfパン比較値16)
        Me.cntBody.Controls.Add(Me.gcfパン比較値17)
        Me.cntBody.Controls.Add(Me.gcfパン比較値18)
        Me.cntBody.Controls.Add(Me.gcfパン比較値19)
        Me.cntBody.Controls.Add(Me.gcfパン比較値20)
        Me.cntBody.Controls.Add(Me.gcfパン比較値21)
        Me.cntBody.Controls.Add(Me.gcfパン比較値22)
        Me.cntBody.Controls.Add(Me.gcfパン比較値25)
        Me.cntBody.Controls.Add(Me.gcfパン充足率0)
        Me.cntBody.Controls.Add(Me.gcfパン比較値0)
        Me.cntBody.Controls.Add(Me.gcfパン比較値)
        Me.cntBody.Controls.Add(Me.gcf米基準値)
        Me.cntBody.Controls.Add(Me.gcfパン基準値)
        Me.cntBody.Controls.Add(Me.gcf米基準値1)
        Me.cntBody.Controls.Add(Me.gcf米基準値2)
        Me.cntBody.Controls.Add(Me.gcf米基準値3)
        Me.cntBody.Controls.Add(Me.gcf米基準値23)
        Me.cntBody.Controls.Add(Me.gcf米基準値4)
        Me.cntBody.Controls.Add(Me.gcf米基準値5)
        Me.cntBody.Controls.Add(Me.gcf米基準値6)
        Me.cntBody.Controls.Add(Me.gcf米基準値7)
        Me.cntBody.Controls.Add(Me.gcf米基準値8)
        Me.cntBody.Controls.Add(Me.gcf米基準値25)
        Me.cntBody.Controls.Add(Me.gcf米基準値22)
        Me.cntBody.Controls.Add(Me.gcf米基準値21)
        Me.cntBody.Controls.Add(Me.gcf米基準値20)
        Me.cntBody.Controls.Add(Me.gcf米基準値19)
        Me.cntBody.Controls.Add(Me.gcf米基準値18)
        Me.cntBody.Controls.Add(Me.gcf米基準値17)
        Me.cntBody.Controls.Add(Me.gcf米基準値16)
        Me.cntBody.Controls.Add(Me.gcf米基準値15)
        Me.cntBody.Controls.Add(Me.gcf米基準値14)
        Me.cntBody.Controls.Add(Me.gcf米基準値13)
        Me.cntBody.Controls.Add(Me.gcf米基準値12)
        Me.cntBody.Controls.Add(Me.gcf米基準値11)
        Me.cntBody.Controls.Add(Me.gcf米基準値24)
        Me.cntBody.Controls.Add(Me.gcf米基準値9)
        Me.cntBody.Controls.Add(Me.gcf米基準値10)
        Me.cntBody.Controls.Add(Me.gcf米摂取量2_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量1_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量3_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量23_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量4_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量5_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量6_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量7_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量8_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量24_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量9_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量10_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量11_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量12_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量13_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量14_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量15_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量16_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量17_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量18_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量19_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量20_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量21_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量22_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量25_S7)
        Me.cntBody.Controls.Add(Me.gcf米基準値0)
        Me.cntBody.Controls.Add(Me.gcf米摂取量0_S7)
        Me.cntBody.Controls.Add(Me.gcf米摂取量_S7)
        Me.cntBody.Controls.Add(Me.gcfパン基準値1)
        Me.cntBody.Controls.Add(Me.gcfパン基準値2)
        Me.cntBody.Controls.Add(Me.gcfパン基準値3)
        Me.cntBody.Controls.Add(Me.gcfパン基準値23)
        Me.cntBody.Controls.Add(Me.gcfパン基準値4)
        Me.cntBody.Controls.Add(Me.gcfパン基準値5)
        Me.cntBody.Controls.Add(Me.gcfパン基準値6)
        Me.cntBody.Controls.Add(Me.gcfパン基準値7)
        Me.cntBody.Controls.Add(Me.gcfパン基準値8)
        Me.cntBody.Controls.Add(Me.gcfパン基準値25)
        Me.cntBody.Controls.Add(Me.gcfパン基準値22)
        Me.cntBody.Controls.Add(Me.gcfパン基準値21)
        Me.cntBody.Controls.Add(Me.gcfパン基準値20)
        Me.cntBody.Controls.Add(Me.gcfパン基準値19)
        Me.cntBody.Controls.Add(Me.gcfパン基準値18)
        Me.cntBody.Controls.Add(Me.gcfパン基準値17)
        Me.cntBody.Controls.Add(Me.gcfパン基準値16)
        Me.cntBody.Controls.Add(Me.gcfパン基準値15)
        Me.cntBody.Controls.Add(Me.gcfパン基準値14)
        Me.cntBody.Controls.Add(Me.gcfパン基準値13)
        Me.cntBody.Controls.Add(Me.gcfパン基準値12)
        Me.cntBody.Controls.Add(Me.gcfパン基準値11)
        Me.cntBody.Controls.Add(Me.gcfパン基準値24)
        Me.cntBody.Controls.Add(Me.gcfパン基準値9)
        Me.cntBody.Controls.Add(Me.gcfパン基準値10)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量2_S7)
        Me.cntBody.Controls.Add(Me.gcf分類3_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量1_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量3_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量23_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量4_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量5_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量6_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量7_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量8_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量24_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量9_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量10_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量11_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量12_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量13_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量14_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量15_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量16_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量17_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量18_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量19_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量20_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量21_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量22_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量25_S7)
        Me.cntBody.Controls.Add(Me.gcf分類24_S7)
        Me.cntBody.Controls.Add(Me.gcf分類5_S7)
        Me.cntBody.Controls.Add(Me.gcf分類6_S7)
        Me.cntBody.Controls.Add(Me.gcf分類7_S7)
        Me.cntBody.Controls.Add(Me.gcf分類8_S7)
        Me.cntBody.Controls.Add(Me.gcf分類9_S7)
        Me.cntBody.Controls.Add(Me.gcf分類25_S7)
        Me.cntBody.Controls.Add(Me.gcf分類10_S7)
        Me.cntBody.Controls.Add(Me.gcf分類11_S7)
        Me.cntBody.Controls.Add(Me.gcf分類12_S7)
        Me.cntBody.Controls.Add(Me.gcf分類13_S7)
        Me.cntBody.Controls.Add(Me.gcf分類14_S7)
        Me.cntBody.Controls.Add(Me.gcf分類15_S7)
        Me.cntBody.Controls.Add(Me.gcf分類16_S7)
        Me.cntBody.Controls.Add(Me.gcf分類17_S7)
        Me.cntBody.Controls.Add(Me.gcf分類18_S7)
        Me.cntBody.Controls.Add(Me.gcf分類19_S7)
        Me.cntBody.Controls.Add(Me.gcf分類20_S7)
        Me.cntBody.Controls.Add(Me.gcf分類21_S7)
        Me.cntBody.Controls.Add(Me.gcf分類22_S7)
        Me.cntBody.Controls.Add(Me.gcf分類23_S7)
        Me.cntBody.Controls.Add(Me.gcf分類26_S7)
        Me.cntBody.Controls.Add(Me.gcf分類4_S7)
        Me.cntBody.Controls.Add(Me.gcf分類2_S7)
        Me.cntBody.Controls.Add(Me.gcfパン基準値0)
        Me.cntBody.Controls.Add(Me.gcfパン見出し_S7)
        Me.cntBody.Controls.Add(Me.gcf使用材料分類_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量0_S7)
        Me.cntBody.Controls.Add(Me.gcfパン摂取量_S7)
        Me.cntBody.Controls.Add(Me.gcf分類1_S7)
        Me.cntBody.Controls.Add(Me.gcf米見出し_S7)
        Me.cntBody.Location = New System.Drawing.Point(3, 52)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(927, 597)
        Me.cntBody.TabIndex = 4
        '
        'gcf米充足率
        '
        Me.gcf米充足率.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率.Location = New System.Drawing.Point(824, 23)
        Me.gcf米充足率.Name = "gcf米充足率"
        Me.gcf米充足率.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率.Size = New System.Drawing.Size(97, 23)
        Me.gcf米充足率.TabIndex = 274
        Me.gcf米充足率.Text = "充足率"
        Me.gcf米充足率.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米充足率.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米充足率1
        '
        Me.gcf米充足率1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率1.Location = New System.Drawing.Point(824, 66)
        Me.gcf米充足率1.Name = "gcf米充足率1"
        Me.gcf米充足率1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率1.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率1.TabIndex = 325
        Me.gcf米充足率1.Text = "999.9%"
        Me.gcf米充足率1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米充足率2
        '
        Me.gcf米充足率2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率2.Location = New System.Drawing.Point(824, 87)
        Me.gcf米充足率2.Name = "gcf米充足率2"
        Me.gcf米充足率2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率2.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率2.TabIndex = 324
        Me.gcf米充足率2.Text = "999.9%"
        Me.gcf米充足率2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米充足率3
        '
        Me.gcf米充足率3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率3.Location = New System.Drawing.Point(824, 108)
        Me.gcf米充足率3.Name = "gcf米充足率3"
        Me.gcf米充足率3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率3.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率3.TabIndex = 323
        Me.gcf米充足率3.Text = "999.9%"
        Me.gcf米充足率3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米充足率23
        '
        Me.gcf米充足率23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率23.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率23.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率23.Location = New System.Drawing.Point(824, 129)
        Me.gcf米充足率23.Name = "gcf米充足率23"
        Me.gcf米充足率23.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率23.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率23.TabIndex = 322
        Me.gcf米充足率23.Text = "999.9%"
        Me.gcf米充足率23.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率23.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米充足率4
        '
        Me.gcf米充足率4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率4.Location = New System.Drawing.Point(824, 150)
        Me.gcf米充足率4.Name = "gcf米充足率4"
        Me.gcf米充足率4.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率4.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率4.TabIndex = 321
        Me.gcf米充足率4.Text = "999.9%"
        Me.gcf米充足率4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米充足率5
        '
        Me.gcf米充足率5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率5.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率5.Location = New System.Drawing.Point(824, 171)
        Me.gcf米充足率5.Name = "gcf米充足率5"
        Me.gcf米充足率5.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率5.Size = New System.Drawing.Size(97, 22)
        '
        'Me.InitializeComponentPart2
        '
        Me.InitializeComponentPart2()
        '
        'Me.InitializeComponentPart3
        '
        Me.InitializeComponentPart3()
        '
        'Me.InitializeComponentPart4
        '
        Me.InitializeComponentPart4()
        '
        'Me.InitializeComponentPart5
        '
        Me.InitializeComponentPart5()
        '
        'Me.InitializeComponentPart6
        '
        Me.InitializeComponentPart6()

    End Sub

End Class
