Imports ItsAppBase.SysConst
Imports ItsEntity

Namespace ItsCustom

    ''' <summary>食品</summary>
    Public Class Syokuhin
        Implements IDisposable

        ''' <summary>
        ''' 食品コードの自動採番：元コードの上 6 桁に末尾 1 文字（A～Z、元コードの末尾が英字ならその次から）を付け、
        ''' 食品マスタに無い最初のコードを返す。空きが無ければ該当データなし。
        ''' </summary>
        ''' <remarks>bln採番：呼出し元は常に True。</remarks>
        Public Function Get食品コード自動採番(ByVal str元コード As String, ByVal bln採番 As Boolean, ByRef str新コード As String) As Returns
            ' Cleared first, so every return other than SUCCESS leaves an empty code.
            str新コード = String.Empty
            ' PadRight(7) lets short codes through: "12345" gives the upper part "12345 " and a
            ' blank seventh character, so the search starts at A. Characters past the seventh are
            ' dropped.
            Dim str上位 As String = str元コード.PadRight(7).Substring(0, 6)
            Dim chr末尾 As Char = str元コード.PadRight(7)(6)
            ' A last character from A to Y starts at the next letter, so "123456B" tries 123456C
            ' first; Z, digits, blanks and lower case start again at A.
            Dim chr開始 As Char = If(chr末尾 >= "A"c AndAlso chr末尾 < "Z"c, ChrW(AscW(chr末尾) + 1), "A"c)
            Using objMaster As New Master
                For chr As Integer = AscW(chr開始) To AscW("Z"c)
                    Using ent As New FDFODMST
                        ' SUCCESS means the code is taken, so the loop goes on; NoData means the
                        ' code is free; any other result stops with Err.
                        Select Case objMaster.GetFDFODMST(str上位 & ChrW(chr), ent)
                            Case Returns.SUCCESS
                            Case Returns.NoData
                                str新コード = str上位 & ChrW(chr)
                                Return Returns.SUCCESS
                            Case Else
                                Return Returns.Err
                        End Select
                    End Using
                Next
            End Using
            ' Reached when every letter from the start letter to Z is taken.
            Return Returns.NoData
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
