''' <summary>
''' 献立指示情報のテンプレート
''' 料理指示情報（料理作成）と同じセルを、献立の明細の列（KON*）に結び付ける。
''' </summary>
Public Class SKYD020_MainT3
    Inherits SKYD010_Main.SKYD010_MainT4

    Public Sub New()
        ' Runs first so the inherited row cells exist; the lines below only change their data
        ' columns.
        MyBase.New()
        Me.Row.Cells("gcn行No_S2").DataField = "KONRSNO"
        Me.Row.Cells("gct下処理").DataField = "KONSITASYORI"
        Me.Row.Cells("gct作り方").DataField = "KONTUKURIKATA"
    End Sub

End Class
