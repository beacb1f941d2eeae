Imports System.IO
Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports Xunit

''' <summary>ItsAppBase: program start-up from the program master, system settings, stored procedures on
''' MariaDB through DataAccess, messages and the conversions the screens' checks rest on.</summary>
Public Class ItsAppBaseTests

#Region "Startup"
    <Fact>
    Public Sub Startup_ReadsTheProgramRowAndTheSettingsFile()
        Using frm As New Form
            ' The form overload also sets the caption, here the program name テスト帳票 followed by
            ' の作成.
            Assert.Equal(Returns.OK, Common.Startup(frm, "TEST001,0"))
            Assert.Equal("テスト帳票の作成", frm.Text)
        End Using
        Assert.Equal("TEST001", Common.ProgramID)
        Assert.Equal("テスト帳票", Common.ProgramName)
        ' The value after the comma in "TEST001,0" becomes the first program parameter, while
        ' GetProgramID on the same string returns only the ID before it.
        Assert.Equal("0", Program.パラメータ1)
        Assert.Equal("TEST001", Common.GetProgramID("TEST001,0"))
        ' The template name is the program ID plus 原本 and the output name is the ID alone; the
        ' sheet name without an index is the first sheet, and index 1 gives the second.
        Assert.Equal("TEST001原本.xlsx", Common.v8ExcelOrgName)
        Assert.Equal("TEST001.xlsx", Common.v8ExcelName)
        Assert.Equal("Sheet1", Common.v8ExcelSheetName)
        Assert.Equal("Sheet2", Common.v8ExcelSheetName(1))
        ' Both folders lie under the application base directory and end in a separator, so a file
        ' name can be appended directly.
        Dim strBase As String = AppDomain.CurrentDomain.BaseDirectory
        Assert.Equal(Path.Combine(strBase, "templates") & Path.DirectorySeparatorChar, Common.FilePath)
        Assert.Equal(Path.Combine(strBase, "reports") & Path.DirectorySeparatorChar, Common.ReportFilePath)
        Assert.True(Directory.Exists(Common.KONPath))
        Assert.Equal("03-0000-0001", SysFile.Tell)
    End Sub

    <Fact>
    Public Sub Startup_UnknownProgramShowsTheMessageAndReturnsTheError()
        Using dlg As New ダイアログ応答
            ' Called without a form, Startup returns Err for an unknown ID, and the message shown
            ' carries the ID in square brackets.
            Assert.Equal(Returns.Err, Common.Startup("NOSUCH"))
            Assert.Contains("[NOSUCH]", dlg.最後)
        End Using
    End Sub
#End Region

#Region "DataAccess"
    <Fact>
    Public Sub SP_GetData_ReturnsRowsOrNoData()
        ' The same procedure gives OK with rows for a registered ID, and NoData with an empty
        ' table for an unknown one.
        Using objDA As New DataAccess(DataAccess.DBConnection.ItsValope), prm As New DataParam_SQLServer
            Dim dt As New DataTable
            prm.Add_In("@iプログラムID", "SKYD010")
            Assert.Equal(Returns.OK, objDA.SP_GetData("ItsAppBaseS000Getプログラム", prm, dt))
            Assert.Equal("料理作成", dt.Rows(0).Item("プログラム名"))

            ' Clearing prm and using a fresh table keep the second call free of the first call's
            ' parameter and rows.
            prm.Item.Clear()
            prm.Add_In("@iプログラムID", "NOSUCH")
            dt = New DataTable
            Assert.Equal(Returns.NoData, objDA.SP_GetData("ItsAppBaseS000Getプログラム", prm, dt))
            Assert.Equal(0, dt.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub GetSystemSetting_ReadsTheOutParameter()
        ' strValue starts as "x", so the OK call is seen to write "1" and the NoData call to leave
        ' that value in place.
        Dim strValue As String = "x"
        Assert.Equal(Returns.OK, Common.GetSystemSetting("ExcelSaveFormat", strValue))
        Assert.Equal("1", strValue)
        Assert.Equal(Returns.NoData, Common.GetSystemSetting("NOSUCH", strValue))
        Assert.Equal("1", strValue)
    End Sub

    <Fact>
    Public Sub SP_GetData_SendsADataTableAsJson()
        ' DBNull adds nothing to the totals: 10.5 + 2 gives 12.5 in RYOGYURO1, and only 3 reaches
        ' RYOGYURO2.
        Dim dt明細 As New DataTable
        dt明細.Columns.Add("RYOSCODE", GetType(String))
        dt明細.Columns.Add("RYOGRSUU1", GetType(Decimal))
        dt明細.Columns.Add("RYOGRSUU2", GetType(Decimal))
        dt明細.Rows.Add("0000001", 10.5D, DBNull.Value)
        dt明細.Rows.Add("0000001", 2D, 3D)
        Using objDA As New DataAccess, prm As New DataParam_SQLServer
            prm.Add_In("@iRYORCODE", 0)
            prm.Add_In("@iDATA", dt明細)
            Dim dt As New DataTable
            Assert.Equal(Returns.OK, objDA.SP_GetData("SKYD010S100Get料理再計算", prm, dt))
            Assert.Equal(12.5D, SysValope.ObjToDec(dt.Rows(0).Item("RYOGYURO1")))
            Assert.Equal(3D, SysValope.ObjToDec(dt.Rows(0).Item("RYOGYURO2")))
        End Using
    End Sub

    <Fact>
    Public Sub SP_Failures_ReturnTheErrorAndAreLogged()
        ' A missing procedure, and a registered one called without its @iプログラムID parameter, both
        ' return Err instead of throwing; the missing name then appears in output/ItsAppBase.log.
        Using objDA As New DataAccess
            Dim dt As New DataTable
            Assert.Equal(Returns.Err, objDA.SP_GetData("ItsAppBaseS999NoSuchProcedure", dt))
            Assert.Equal(Returns.Err, objDA.SP_Execute("ItsAppBaseS000Getプログラム"))
        End Using
        Assert.Contains("ItsAppBaseS999NoSuchProcedure", File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "output", "ItsAppBase.log")))
    End Sub
#End Region

#Region "Messages"
    <Fact>
    Public Sub MessageDsp_FillsTheItemsAndReturnsTheButtonPressed()
        ' MessageDsp returns the button the dialog pressed; the captured text is MessageItem2, a
        ' bar, then the SYS2908 message holding MessageItem1.
        Using dlg As New ダイアログ応答(DialogResult.Cancel)
            SysMsg.MessageID = SysMsg.ID.SYS2908
            SysMsg.MessageItem1 = "食品規格情報"
            SysMsg.MessageItem2 = "画面"
            Assert.Equal(DialogResult.Cancel, SysMsg.MessageDsp())
            Assert.Equal("画面|食品規格情報を削除します。よろしいですか？", dlg.最後)
        End Using
    End Sub

    <Fact>
    Public Sub ErrMsgDsp_ShowsAndLogsTheException()
        Using dlg As New ダイアログ応答
            ' The exception message is shown and also written to the same log as the DataAccess
            ' failures.
            Common.ErrMsgDsp(New InvalidOperationException("テスト例外"))
            Assert.Contains("テスト例外", dlg.最後)
        End Using
        Assert.Contains("テスト例外", File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "output", "ItsAppBase.log")))
    End Sub
#End Region

#Region "Conversions"
    <Fact>
    Public Sub ObjTo_TurnEmptyAndInvalidValuesIntoZeroOrEmpty()
        ' DBNull, Nothing and non-numeric text give 0 or an empty string; surrounding spaces and
        ' thousands commas are accepted; ObjToLng keeps 3,000,000,000, which is above the Integer
        ' maximum of 2,147,483,647.
        Assert.Equal(0, SysValope.ObjToInt(DBNull.Value))
        Assert.Equal(0, SysValope.ObjToInt("abc"))
        Assert.Equal(12, SysValope.ObjToInt(" 12 "))
        Assert.Equal(1234, SysValope.ObjToInt("1,234"))
        Assert.Equal(-1.5D, SysValope.ObjToDec("-1.5"))
        Assert.Equal(0D, SysValope.ObjToDec(Nothing))
        Assert.Equal(String.Empty, SysValope.ObjToStr(DBNull.Value))
        Assert.Equal(3000000000L, SysValope.ObjToLng("3000000000"))
    End Sub

    <Fact>
    Public Sub Dates_AcceptOnlyRealDays()
        ' d starts on another date so that each OK can be seen to set it; the two failures leave
        ' it at 5 January 2027.
        Dim d As Date = #1/1/2000#
        Assert.Equal(Returns.OK, SysValope.ObjTryToDate("2027/01/31", d))
        Assert.Equal(#1/31/2027#, d)
        Assert.Equal(Returns.OK, SysValope.ObjTryToDate("20270105", d))
        Assert.Equal(#1/5/2027#, d)
        Assert.NotEqual(Returns.OK, SysValope.ObjTryToDate("2027/02/30", d))
        Assert.NotEqual(Returns.OK, SysValope.ObjTryToDate("", d))
        Assert.Equal(#1/5/2027#, d)
        ' With a day given, leap years count (29 February exists in 2028 but not in 2027); year
        ' and month alone give the first of the month, and month 13 fails.
        Assert.Equal(Returns.OK, SysValope.V8IntTryToDate(2028, 2, 29, d))
        Assert.NotEqual(Returns.OK, SysValope.V8IntTryToDate(2027, 2, 29, d))
        Assert.NotEqual(Returns.OK, SysValope.V8IntTryToDate(2027, 13, d))
        Assert.Equal(Returns.OK, SysValope.V8IntTryToDate(2027, 2, d))
        Assert.Equal(#2/1/2027#, d)
        Assert.Equal(28, SysValope.DateGetEndOfMonth(d).Day)
        Assert.Equal(#2/1/2027#, SysValope.DateGetFirstOfMonth(#2/14/2027#))
    End Sub

    <Fact>
    Public Sub Rounding_HalfUpDownAndUp()
        ' Halves round away from zero: 2.45 gives 2.5 and -2.5 gives -3, where banker's rounding
        ' would give 2.4 and -2; _Down cuts 2.49 to 2.4; _Up lifts 2.01 to 3 and leaves 2 as it
        ' is.
        Assert.Equal(2.5D, SysValope.NumRound(2.45D, 1))
        Assert.Equal(-3D, SysValope.NumRound(-2.5D, 0))
        Assert.Equal(2.4D, SysValope.NumRound_Down(2.49D, 1))
        Assert.Equal(3D, SysValope.NumRound_Up(2.01D))
        Assert.Equal(2D, SysValope.NumRound_Up(2D))
    End Sub

    <Fact>
    Public Sub ByteStrings_CountFullWidthAsTwoAndNeverSplitACharacter()
        ' 給 is bytes 1-2, 食 3-4 and abc 5-7, so LeftB 3 stops at 給, MidB from byte 3 (1-based) for
        ' 3 bytes gives 食a, and RightB 4 would start inside 食, so it yields only abc.
        Assert.Equal(7, SysValope.StrLenB("給食abc"))
        Assert.Equal("給", SysValope.StrLeftB("給食abc", 3))
        Assert.Equal("食a", SysValope.StrMidB("給食abc", 3, 3))
        Assert.Equal("bc", SysValope.StrRightB("給食abc", 2))
        Assert.Equal("abc", SysValope.StrRightB("給食abc", 4))
    End Sub
#End Region

End Class
