' プログラムの起動と終了、起動中のプログラムの情報、例外の表示とログ。
Imports System.IO
Imports ItsAppBase.SysConst

Namespace ItsAppBase
    ''' <summary>
    ''' These values are shared by the whole process: Startup fills them, the export and startup
    ''' code read them, and Finished clears the ID.
    ''' </summary>
    Public Module Common

#Region "プログラム情報 (Startup が設定)"
        ''' <summary>
        ''' OutAppLog stamps this on every log line. Finished resets it.
        ''' </summary>
        Public Property ProgramID As String = String.Empty
        Public Property ProgramName As String = String.Empty
        Public Property FormTitle As String = String.Empty
        ''' <summary>Excel 原本 (テンプレート) のフォルダ</summary>
        Public Property FilePath As String = String.Empty
        ''' <summary>Excel 出力先のフォルダ</summary>
        Public Property KONPath As String = String.Empty
        ''' <summary>作業フォルダ (区切り文字で終わる)</summary>
        Public Property TpPath As String = String.Empty
        ''' <summary>帳票レイアウトのフォルダ</summary>
        Public Property ReportFilePath As String = String.Empty
        ''' <summary>
        ''' Like the other folders, this is resolved from the program folder, created if absent and
        ''' ends in a separator.
        ''' </summary>
        Public Property FileInpPath As String = String.Empty
        Public Property FileOutPath As String = String.Empty
        ''' <summary>
        ''' Both are set from the program management row. The export classes combine them with
        ''' FilePath and KONPath.
        ''' </summary>
        Public Property v8ExcelOrgName As String = String.Empty
        Public Property v8ExcelName As String = String.Empty

        ''' <summary>
        ''' Filled by splitting the sheet-name column at commas without trimming. For example, "A,B"
        ''' gives two names.
        ''' </summary>
        Private シート名 As String() = {}
        ''' <summary>Excel のシート名。番号なしは 1 つ目。</summary>
        Public ReadOnly Property v8ExcelSheetName(Optional ByVal index As Integer = 0) As String
            Get
                ' An index out of range returns an empty string instead of throwing. Before
                ' Startup, every index is out of range.
                If index < 0 OrElse index >= シート名.Length Then Return String.Empty
                Return シート名(index)
            End Get
        End Property

        ''' <summary>
        ''' Keys match case-insensitively. A key repeated in the ini keeps its last value.
        ''' </summary>
        Private 設定 As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private ログファイル As String = String.Empty
#End Region

#Region "起動・終了"
        ''' <summary>
        ''' 起動コマンド (「プログラムID」または「プログラムID,パラメータ1」) のプログラムを開く:
        ''' プログラムの横の ItsAppBase.ini を読み、プログラム管理から名前・タイトル・Excel のファイル名とシート名を設定する。
        ''' </summary>
        Public Function Startup(ByVal strCommand As String) As Returns
            ' Any exception, including a missing ini file or a failed lookup, ends up as Err after
            ' being logged and shown.
            Try
                ' 日本語版 Windows 向けのスイート: 日付・曜日 ("ddd") はどのスレッドでも日本語の書式にする。
                Globalization.CultureInfo.DefaultThreadCurrentCulture = Globalization.CultureInfo.GetCultureInfo("ja-JP")
                ' The default culture affects only threads created later, so the current thread is
                ' set too.
                Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
                ' A Nothing command counts as empty. For example, "PRG, X" gives ID "PRG" and
                ' parameter "X", and text after a second comma is ignored.
                Dim items As String() = If(strCommand, String.Empty).Split(","c)
                ProgramID = items(0).Trim
                パラメータ1 = If(items.Length > 1, items(1).Trim, String.Empty)
                設定読込()
                Dim dt As New DataTable
                Using objDA As New DataAccess, prm As New DataParam_SQLServer
                    prm.Add_In("@iプログラムID", ProgramID)
                    ' Any result but OK stops startup with Err after the message.
                    If objDA.SP_GetData("ItsAppBaseS000Getプログラム", prm, dt) <> Returns.OK Then
                        SysMsg.MessageID = SysMsg.ID.E2014
                        SysMsg.MessageItem1 = "プログラム管理にプログラム[" & ProgramID & "]が登録されていません。"
                        SysMsg.MessageItem2 = "Startup"
                        SysMsg.MessageDsp()
                        Return Returns.Err
                    End If
                End Using
                ' Only the first returned row is used.
                With dt.Rows(0)
                    ProgramName = SysValope.ObjToStr(.Item("プログラム名"))
                    FormTitle = SysValope.ObjToStr(.Item("画面タイトル"))
                    v8ExcelOrgName = SysValope.ObjToStr(.Item("Excel原本名"))
                    v8ExcelName = SysValope.ObjToStr(.Item("Excel出力名"))
                    シート名 = SysValope.ObjToStr(.Item("Excelシート名")).Split(","c)
                End With
                ' システム設定 ignores the result code, so a setting that cannot be read leaves its
                ' field empty.
                SysFile.SerialNo = システム設定("SerialNo")
                SysFile.Address = システム設定("Address")
                SysFile.ZipCode = システム設定("ZipCode")
                SysFile.Tell = システム設定("Tell")
                SysFile.Fax = システム設定("Fax")
                Dim strFD As String = システム設定("FD")
                ' An empty FD stays empty. Otherwise it becomes a path under the program folder
                ' ending in exactly one separator.
                SysFile.FD = If(strFD = String.Empty, String.Empty, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, strFD).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar)
                SysFile.Pivot2 = システム設定("Pivot2")
                SysFile.Pivot3 = システム設定("Pivot3")
                SysFile.Pivot4 = システム設定("Pivot4")
                Return Returns.OK
            Catch ex As Exception
                ErrMsgDsp(ex)
                Return Returns.Err
            End Try
        End Function

        ''' <summary>Startup(strCommand) の後、フォームのタイトルを設定する。</summary>
        Public Function Startup(ByVal frm As Form, ByVal strCommand As String) As Returns
            Dim ret As Returns = Startup(strCommand)
            ' The title is set only on success and only when a form is given.
            If ret = Returns.OK AndAlso frm IsNot Nothing Then frm.Text = FormTitle
            Return ret
        End Function

        ''' <summary>プールしている接続を閉じ、起動中のプログラムの情報を消す。</summary>
        Public Sub Finished()
            ' Clears every pooled MySqlConnector connection in the process.
            MySqlConnector.MySqlConnection.ClearAllPools()
            ProgramID = String.Empty
            パラメータ1 = String.Empty
        End Sub

        ''' <summary>起動コマンドのプログラムID部分</summary>
        Public Function GetProgramID(ByVal strCommand As String) As String
            ' Parses the same way as Startup and needs no prior call. For example, "PRG, X" gives
            ' "PRG".
            Return If(strCommand, String.Empty).Split(","c)(0).Trim
        End Function

        ' ItsAppBase.ini (キー=値、; で始まる行は注釈) を読み、フォルダをプログラムのフォルダからのパスにする。
        Private Sub 設定読込()
            ' A missing ini file makes ReadAllLines throw.
            Dim strBase As String = AppDomain.CurrentDomain.BaseDirectory
            設定.Clear()
            For Each line As String In File.ReadAllLines(Path.Combine(strBase, "ItsAppBase.ini"))
                Dim i As Integer = line.IndexOf("="c)
                ' Comment lines and lines with no "=" or "=" first are skipped. Only the first "="
                ' splits the line, so values may contain "=".
                If line.TrimStart.StartsWith(";") OrElse i < 1 Then Continue For
                設定(line.Substring(0, i).Trim) = line.Substring(i + 1).Trim
            Next
            ' Every folder is resolved and created on disk during each load.
            FilePath = フォルダ("FilePath")
            KONPath = フォルダ("KONPath")
            TpPath = フォルダ("TpPath")
            ReportFilePath = フォルダ("ReportFilePath")
            FileInpPath = フォルダ("FileInpPath")
            FileOutPath = フォルダ("FileOutPath")
            ログファイル = Path.Combine(フォルダ("LogPath"), "ItsAppBase.log")
        End Sub

        Private Function フォルダ(ByVal key As String) As String
            ' Path.Combine keeps an absolute setting as it is and puts a relative one under the
            ' program folder. A missing key gives the program folder itself.
            Dim str As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, 設定値(key))
            Directory.CreateDirectory(str)
            ' Trailing separators are trimmed and exactly one is added back.
            Return str.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        End Function

        ''' <summary>ItsAppBase.ini の値 (なければ空)</summary>
        Friend Function 設定値(ByVal key As String) As String
            ' Loads the ini on first use, so values are available before Startup. A file with no
            ' valid lines is read again on each call.
            If 設定.Count = 0 Then 設定読込()
            Dim str As String = String.Empty
            設定.TryGetValue(key, str)
            ' TryGetValue leaves str as Nothing for an unknown key, and this turns it into an
            ' empty string.
            Return If(str, String.Empty)
        End Function
#End Region

#Region "システム設定"
        ''' <summary>システム設定テーブルの値を value に入れる。キーがなければ value はそのままで NoData。</summary>
        Public Function GetSystemSetting(ByVal key As String, ByRef value As String) As Returns
            Using objDA As New DataAccess, prm As New DataParam_SQLServer
                prm.Add_In("@i設定キー", key)
                prm.Add_Out("@o設定値", String.Empty, SqlDbType.VarChar)
                If objDA.SP_Execute("ItsAppBaseS100Getシステム設定", prm) <> Returns.OK Then Return Returns.Err
                ' DBNull means the key does not exist. value is left unchanged, so the caller's
                ' preset stays.
                If IsDBNull(prm.Item("@o設定値").Value) Then Return Returns.NoData
                value = SysValope.ObjToStr(prm.Item("@o設定値").Value)
                Return Returns.OK
            End Using
        End Function

        ''' <summary>
        ''' Discards the result code, so a missing or failed setting reads as empty.
        ''' </summary>
        Private Function システム設定(ByVal key As String) As String
            Dim value As String = String.Empty
            GetSystemSetting(key, value)
            Return value
        End Function
#End Region

#Region "例外"
        ''' <summary>例外を表示し、ログに書く。</summary>
        Public Sub ErrMsgDsp(ByVal ex As Exception)
            ' The log is written before the message box is shown.
            OutAppLog(ex)
            SysMsg.MessageID = SysMsg.ID.E1007
            SysMsg.MessageItem1 = ex.Message
            SysMsg.MessageItem2 = ProgramName
            SysMsg.MessageDsp()
        End Sub

        Public Sub ExceptionHandler(ByVal ex As Exception)
            ErrMsgDsp(ex)
        End Sub

        ''' <summary>例外をアプリケーションログに書く。</summary>
        Public Sub OutAppLog(ByVal ex As Exception)
            Try
                ' If Startup never ran, the ini is read here to find the log folder.
                If ログファイル = String.Empty Then 設定読込()
                ' One entry per exception with time, program ID and the exception's full text,
                ' which can span several lines.
                File.AppendAllText(ログファイル, String.Format("{0:yyyy-MM-dd HH:mm:ss} [{1}] {2}{3}", Now, ProgramID, ex, Environment.NewLine))
            Catch
                ' ログが書けなくても処理は続ける
            End Try
        End Sub
#End Region

    End Module
End Namespace
