''' <summary>
''' アレルギー食品（献立）
''' 料理作成のアレルギー食品画面を、献立の料理食品一覧で開く（献立の食品コードは KONSCD）。
''' </summary>
Public Class SKYD020_MainF1
    Inherits SKYD010_Main.SKYD010_MainF1

    ''' <summary>
    ''' 料理食品一覧データ（献立の明細）
    ''' </summary>
    Public WriteOnly Property 料理食品一覧データ() As DataTable
        Set(value As DataTable)
            ' 料理作成の画面は食品コードを RYOSCODE で読むので、写しの KONSCD をその名前にして渡す。
            Dim dttData As DataTable = value.Copy
            dttData.Columns("KONSCD").ColumnName = "RYOSCODE"
            食品一覧データ = dttData
        End Set
    End Property

End Class
