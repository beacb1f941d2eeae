Imports ItsAppBase
Imports ItsCustom
Imports ItsEntity
Imports Xunit

''' <summary>ItsCustom: master look-ups on the sample masters (db/data/10_masters.sql) and the Japanese era.</summary>
Public Class ItsCustomTests

    <Fact>
    Public Sub Master_LookupWithoutRowReturnsNoDataAndSpecIsPickedByPieceQuantity()
        Using objMaster As New Master, entSchool As New FDSCHOOLHD, entSpec As New FDKIKKFL, ent個数 As New App個数
            Assert.Equal(SysConst.Returns.NoData, objMaster.GetFDSCHOOLHD(9, entSchool))
            Assert.Equal(String.Empty, entSchool.SCHSCHNM)
            ' 0.3 is no registered fraction of a piece count, 0.5 is.
            Assert.Equal(SysConst.Returns.NoData, objMaster.GetApp個数(0.3D, ent個数))
            Assert.Equal(SysConst.Returns.SUCCESS, objMaster.GetApp個数(0.5D, ent個数))
            ' Food 0000002 has a main spec of 60 g per slice and a second one of 40 g.
            Assert.Equal(SysConst.Returns.SUCCESS, objMaster.GetFDKIKKFL("0000002", 40D, entSpec))
            Assert.Equal("1枚40g", entSpec.KIKMEISO)
            Assert.Equal(SysConst.Returns.NoData, objMaster.GetFDKIKKFL("0000002", 45D, entSpec))
        End Using
    End Sub

    <Fact>
    Public Sub Calendar_EraChangesOnItsFirstDayAndDatesBeforeMeijiFail()
        Dim str元号 As String = "", str略 As String = "", int年 As Integer, str元号年 As String = ""
        Assert.Equal(SysConst.Returns.SUCCESS, Calendar.Get和暦情報(#4/30/2019#, str元号年))
        Assert.Equal("平成31年", str元号年)
        Assert.Equal(SysConst.Returns.SUCCESS, Calendar.Get和暦情報(#5/1/2019#, str元号, str略, int年, str元号年))
        Assert.Equal({"令和", "R", "1", "令和1年"}, {str元号, str略, int年.ToString, str元号年})
        Assert.NotEqual(SysConst.Returns.SUCCESS, Calendar.Get和暦情報(#1/1/1868#, str元号年))
    End Sub

End Class
