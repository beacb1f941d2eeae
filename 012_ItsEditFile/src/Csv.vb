' Converts between DataTable objects and delimited text files, reading and writing them in
' Shift_JIS. Outcomes are reported through SysMsg dialogs and SysConst.Returns codes rather than
' thrown exceptions. Every shorter overload of ExportCsv and ImportCsv fills in defaults and
' forwards, directly or through another overload, to the full overload that does the work.
' ExportCsv builds the header, each row and the whole body in three StringBuilder fields owned by
' the instance, clearing them at the start of every call, and then creates or appends to the file.
' ImportCsv reads records with TextFieldParser with its quote handling turned off, and rebuilds
' quoted values that the parser split at the delimiter before filling the caller's table.
Option Explicit On

Imports System
Imports System.IO
Imports System.Text
Imports System.Windows.Forms

Imports Microsoft.VisualBasic.FileIO


Imports ItsAppBase


''' <summary>
''' <para>機能  : Csvファイル操作に関する機能を提供します</para>
''' </summary>
Public Class Csv
    Implements IDisposable

#Region "列挙型(Enum)"

    ''' <summary>
    ''' 移行処理の場合、既存のファイルは上書きされてしまうが：
    ''' </summary>
    Public Enum SaveMode
        ''' <summary>
        ''' ExportCsv writes the header with File.WriteAllText, which creates or replaces the file,
        ''' unless the mode is Add and the file already exists. Only in that case is the header
        ''' skipped, and a line break plus the new rows are appended instead. Every overload without
        ''' a mode parameter uses OverWrite.
        ''' </summary>
        OverWrite = 0
        ''' <summary>
        ''' Add on a file that does not exist yet behaves like OverWrite, so the first export of a
        ''' series still gets its header line.
        ''' </summary>
        Add = 1
    End Enum

    ''' <summary>
    ''' メッセージを表示するか
    ''' </summary>
    Public Enum MsgDsp
        ''' <summary>
        ''' Only the record count message at the end of ExportCsv depends on this value; error and
        ''' exception dialogs are shown regardless, and ImportCsv has no such option.
        ''' </summary>
        Off = 0
        [On] = 1
    End Enum

    ''' <summary>
    ''' 文字を２重引用符で囲む場合：
    ''' </summary>
    Public Enum DoubleQuotation
        ''' <summary>
        ''' On makes ExportCsv wrap every value in double quotes, and makes ImportCsv strip them and
        ''' rejoin values that were split at the delimiter; Off writes and reads values verbatim.
        ''' </summary>
        Off = 0
        [On] = 1
    End Enum

    ''' <summary>
    ''' 先頭の行を取込む場合：
    ''' </summary>
    Public Enum FirstLine
        ''' <summary>
        ''' ColumnName means the first line carries column names: ExportCsv writes them and
        ''' ImportCsv creates columns from them. With Data, ExportCsv writes no header, and
        ''' ImportCsv treats the first line as a row and names its columns 0, 1, 2 and so on.
        ''' </summary>
        ColumnName = 0
        Data = 1
    End Enum

    ''' <summary>
    ''' テキスト種別：
    ''' </summary>
    ''' <remarks>
    ''' ビジネスロジック固有のため、クラスでは使用しません。
    ''' </remarks>
    Public Enum TextType
        ''' <summary>
        ''' ImportCsv runs its .csv extension check only when this is CSV; the other value skips the
        ''' check and goes straight to the existence test.
        ''' </summary>
        CSV = 0
        CSV以外 = 1
    End Enum

#End Region

#Region "定数(Const)"

    ''' <summary>
    ''' Compared with the lowercased result of Path.GetExtension, which includes the dot, so
    ''' data.CSV matches while data.txt or a name without any extension does not.
    ''' </summary>
    Private Const CstrFileExtension_Csv As String = ".csv"

#End Region

#Region "変数(Private)"

    '項目名（行データ）
    Private PstrCSVDataCol As New System.Text.StringBuilder
    '項目データ（行データ）
    Private PstrCSVDataRow As New System.Text.StringBuilder
    '項目データ（列データ）
    Private PstrCSVData As New System.Text.StringBuilder

#End Region

#Region "コンストラクタ(New)"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        ' Initialize has an empty body, so a new instance starts with only the three empty
        ' StringBuilder fields from their initializers; ExportCsv clears them again on every call
        ' anyway.
        Call Initialize()
    End Sub

#End Region

#Region "デストラクタ(Finalize)"

    'IDisposable
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The class owns nothing that needs releasing, so both branches do no work. The flag is
        ' read only here, so ExportCsv and ImportCsv keep working after Dispose has been called.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Csv declares no Finalize, so SuppressFinalize has nothing to skip; the pair keeps the
        ' usual IDisposable shape for subclasses that override Dispose(Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "プロパティ(Property)"

#End Region

#Region "メソッド(Method)"

#Region "初期処理(Initialize)"
    ''' <summary>
    ''' 初期処理
    ''' </summary>
    Private Sub Initialize()

    End Sub
#End Region

#Region "Csvファイル書込(ExportCsv)"

    ''' <summary>
    ''' Csvファイル電文出力
    ''' </summary>
    ''' <overloads>Csvファイル電文出力</overloads>
    ''' <param name="strFileName">出力先ファイル名</param>
    ''' <param name="objDataTable">データテーブル</param>
    Public Function ExportCsv(ByVal strFileName As String, _
                              ByVal objDataTable As DataTable _
                              ) As SysConst.Returns
        ' Each shorter overload supplies the same defaults for what it omits: comma delimiter, no
        ' quoting, a header line and the count message shown. It then reaches the seven-argument
        ' overload through the six-argument one, which adds SaveMode.OverWrite.
        Return ExportCsv(strFileName, objDataTable, ",", DoubleQuotation.Off, FirstLine.ColumnName, MsgDsp.On)
    End Function

    ''' <summary>
    ''' Csvファイル電文出力
    ''' </summary>
    ''' <overloads>Csvファイル電文出力</overloads>
    ''' <param name="strFileName">出力先ファイル名</param>
    ''' <param name="objDataTable">データテーブル</param>
    ''' <param name="strDelimiter">区切り文字</param>
    Public Function ExportCsv(ByVal strFileName As String, _
                              ByVal objDataTable As DataTable, _
                              ByVal strDelimiter As String _
                              ) As SysConst.Returns
        Return ExportCsv(strFileName, objDataTable, strDelimiter, DoubleQuotation.Off, FirstLine.ColumnName, MsgDsp.On)
    End Function

    ''' <summary>
    ''' Csvファイル電文出力
    ''' </summary>
    ''' <overloads>Csvファイル電文出力</overloads>
    ''' <param name="strFileName">出力先ファイル名</param>
    ''' <param name="objDataTable">データテーブル</param>
    ''' <param name="enmDoubleQuotation">ダブルクォーテーション囲いをする場合：戻り値</param>
    Public Function ExportCsv(ByVal strFileName As String, _
                              ByVal objDataTable As DataTable, _
                              ByVal enmDoubleQuotation As DoubleQuotation _
                              ) As SysConst.Returns
        Return ExportCsv(strFileName, objDataTable, ",", enmDoubleQuotation, FirstLine.ColumnName, MsgDsp.On)
    End Function

    ''' <summary>
    ''' Csvファイル電文出力
    ''' </summary>
    ''' <overloads>Csvファイル電文出力</overloads>
    ''' <param name="strFileName">出力先ファイル名</param>
    ''' <param name="objDataTable">データテーブル</param>
    ''' <param name="enmFirstLine">先頭の行にデータを取込む場合：戻り値</param>
    Public Function ExportCsv(ByVal strFileName As String, _
                              ByVal objDataTable As DataTable, _
                              ByVal enmFirstLine As FirstLine _
                              ) As SysConst.Returns
        ' The DoubleQuotation and FirstLine overloads differ only in the enum type of their third
        ' argument, so the enum value passed decides which one is called.
        Return ExportCsv(strFileName, objDataTable, ",", DoubleQuotation.Off, enmFirstLine, MsgDsp.On)
    End Function

    ''' <summary>
    ''' Csvファイル電文出力
    ''' </summary>
    ''' <overloads>Csvファイル電文出力</overloads>
    ''' <param name="strFileName">出力先ファイル名</param>
    ''' <param name="objDataTable">データテーブル</param>
    ''' <param name="strDelimiter">区切り文字</param>
    ''' <param name="enmDoubleQuotation">ダブルクォーテーション囲いをする場合：戻り値</param>
    Public Function ExportCsv(ByVal strFileName As String, _
                              ByVal objDataTable As DataTable, _
                              ByVal strDelimiter As String, _
                              ByVal enmDoubleQuotation As DoubleQuotation _
                              ) As SysConst.Returns
        Return ExportCsv(strFileName, objDataTable, strDelimiter, enmDoubleQuotation, FirstLine.ColumnName, MsgDsp.On)
    End Function

    ''' <summary>
    ''' Csvファイル電文出力
    ''' </summary>
    ''' <overloads>Csvファイル電文出力</overloads>
    ''' <param name="strFileName">出力先ファイル名</param>
    ''' <param name="objDataTable">データテーブル</param>
    ''' <param name="strDelimiter">区切り文字</param>
    ''' <param name="enmFirstLine">先頭の行にデータを取込む場合：戻り値</param>
    Public Function ExportCsv(ByVal strFileName As String, _
                              ByVal objDataTable As DataTable, _
                              ByVal strDelimiter As String, _
                              ByVal enmFirstLine As FirstLine _
                              ) As SysConst.Returns
        Return ExportCsv(strFileName, objDataTable, strDelimiter, DoubleQuotation.Off, enmFirstLine, MsgDsp.On)
    End Function

    ''' <summary>
    ''' Csvファイル電文出力
    ''' </summary>
    ''' <overloads>Csvファイル電文出力</overloads>
    ''' <param name="strFileName">出力先ファイル名</param>
    ''' <param name="objDataTable">データテーブル</param>
    ''' <param name="enmDoubleQuotation">ダブルクォーテーション囲いをする場合：戻り値</param>
    ''' <param name="enmFirstLine">先頭の行にデータを取込む場合：戻り値</param>
    Public Function ExportCsv(ByVal strFileName As String, _
                              ByVal objDataTable As DataTable, _
                              ByVal enmDoubleQuotation As DoubleQuotation, _
                              ByVal enmFirstLine As FirstLine _
                              ) As SysConst.Returns
        Return ExportCsv(strFileName, objDataTable, ",", enmDoubleQuotation, enmFirstLine, MsgDsp.On)
    End Function

    ''' <summary>
    ''' Csvファイル電文出力
    ''' </summary>
    ''' <overloads>Csvファイル電文出力</overloads>
    ''' <param name="strFileName">出力先ファイル名</param>
    ''' <param name="objDataTable">データテーブル</param>
    ''' <param name="strDelimiter">区切り文字</param>
    ''' <param name="enmDoubleQuotation">ダブルクォーテーション囲いをする場合：戻り値</param>
    ''' <param name="enmFirstLine">先頭の行にデータを取込む場合：戻り値</param>
    Public Function ExportCsv(ByVal strFileName As String, _
                              ByVal objDataTable As DataTable, _
                              ByVal strDelimiter As String, _
                              ByVal enmDoubleQuotation As DoubleQuotation, _
                              ByVal enmFirstLine As FirstLine _
                              ) As SysConst.Returns
        Return ExportCsv(strFileName, objDataTable, strDelimiter, enmDoubleQuotation, enmFirstLine, MsgDsp.On)
    End Function

    ''' <summary>
    ''' Csvファイル電文出力
    ''' </summary>
    ''' <overloads>Csvファイル電文出力</overloads>
    ''' <param name="strFileName">出力先ファイル名</param>
    ''' <param name="objDataTable">データテーブル</param>
    ''' <param name="strDelimiter">区切り文字</param>
    ''' <param name="enmDoubleQuotation">ダブルクォーテーション囲いをする場合：戻り値</param>
    ''' <param name="enmFirstLine">先頭の行にデータを取込む場合：戻り値</param>
    ''' <param name="enmNumMsg">処理数メッセージを表示するか：戻り値</param>
    Public Function ExportCsv(ByVal strFileName As String, _
                              ByVal objDataTable As DataTable, _
                              ByVal strDelimiter As String, _
                              ByVal enmDoubleQuotation As DoubleQuotation, _
                              ByVal enmFirstLine As FirstLine,
                              ByVal enmNumMsg As MsgDsp _
                              ) As SysConst.Returns
        ' Calling the seven-argument overload directly is the only way to get SaveMode.Add; every
        ' other overload ends here and overwrites.
        Return ExportCsv(strFileName, objDataTable, strDelimiter, enmDoubleQuotation, enmFirstLine, enmNumMsg, SaveMode.OverWrite)
    End Function

    ''' <summary>
    ''' Csvファイル電文出力
    ''' </summary>
    ''' <overloads>Csvファイル電文出力</overloads>
    ''' <param name="strFileName">出力先ファイル名</param>
    ''' <param name="objDataTable">データテーブル</param>
    ''' <param name="strDelimiter">区切り文字</param>
    ''' <param name="enmDoubleQuotation">ダブルクォーテーション囲いをする場合：戻り値</param>
    ''' <param name="enmFirstLine">先頭の行にデータを取込む場合：戻り値</param>
    ''' <param name="enmNumMsg">処理数メッセージを表示するか：戻り値</param>
    ''' <param name="enm保存モード">基本的に上書き。要件によって追記（本来の機能ではない）：戻り値</param>
    Public Function ExportCsv(ByVal strFileName As String, _
                              ByVal objDataTable As DataTable, _
                              ByVal strDelimiter As String, _
                              ByVal enmDoubleQuotation As DoubleQuotation, _
                              ByVal enmFirstLine As FirstLine, _
                              ByVal enmNumMsg As MsgDsp, _
                              ByVal enm保存モード As SaveMode _
                              ) As SysConst.Returns

        ' Builds the whole file text in memory first, the header in PstrCSVDataCol and all rows in
        ' PstrCSVData, and writes it only at the end. The header is written with WriteAllText
        ' unless the mode is Add and the file exists; in that case a bare CRLF is appended
        ' instead. The body is appended after that in every case. With FirstLine.Data the header
        ' builder stays empty, so OverWrite still truncates an existing file to nothing before the
        ' rows go in.
        Try

            'フォルダが存在しない場合作成
            If Path.GetDirectoryName(strFileName) <> String.Empty AndAlso Not Directory.Exists(Path.GetDirectoryName(strFileName)) Then
                ' A folder is created only when the path has a directory part; a bare file name
                ' has an empty directory and is written relative to the current directory.
                ' CreateDirectory also creates any missing parent folders.
                Directory.CreateDirectory(Path.GetDirectoryName(strFileName))
            End If

            ' The three builders are instance fields, so they are emptied first to drop text from
            ' a previous call; for the same reason one instance must not run two exports at the
            ' same time. lngDataCnt ends as the number of data rows written and stays 0 for a
            ' table without rows.
            Dim intColCnt As Integer = 0            '列番号（数値）
            Dim intRowCnt As Integer = 0            '行番号（数値）
            Dim lngDataCnt As Integer = 0            'データレコード件数

            '項目情報クリア
            PstrCSVDataCol.Remove(0, PstrCSVDataCol.Length)
            '列情報クリア
            PstrCSVData.Remove(0, PstrCSVData.Length)
            '行情報クリア
            PstrCSVDataRow.Remove(0, PstrCSVDataRow.Length)

            'データ区切文字設定：(データ+区切り文字)をデータレコード分入力
            If enmDoubleQuotation = DoubleQuotation.On Then
                ' With quoting on, the delimiter itself carries the closing quote of one value and
                ' the opening quote of the next, so each line needs only one more quote at its
                ' start and end. For example, values A and B with a comma become "A","B".
                strDelimiter = """" & strDelimiter & """"
            End If

            '項目ヘッダ
            If enmFirstLine = FirstLine.ColumnName Then
                '項目数ゼロ⇒エラー（データが無い）
                If objDataTable.Columns.Count <= 0 Then
                    'エラーメッセージを表示：エラーメッセージは、アプリケーション側で出力する
                    SysMsg.MessageID = SysMsg.ID.E_CHECKERR
                    ' A header needs at least one column, so an empty schema aborts here with
                    ' ERR_ABORT and nothing is written. This check runs only in ColumnName mode.
                    SysMsg.MessageItem1 = "出力データが存在しません。"
                    SysMsg.MessageItem2 = "エラー"
                    Call SysMsg.MessageDsp()

                    Return SysConst.Returns.ERR_ABORT
                End If

                '先頭項目のデータ区切文字を除いたデータ
                PstrCSVDataCol.Append(objDataTable.Columns(0).ColumnName.TrimEnd())
                '先頭項目以後のデータ区切文字を含めたデータをデータレコードの件数分入力：
                For intColCnt = 1 To (objDataTable.Columns.Count - 1)
                    ' Only the end of each column name is trimmed. The first name is written
                    ' alone, so a delimiter falls between names and never before the first or
                    ' after the last. For example, columns Id and Name with quoting on give
                    ' Id","Name, which the two inserts below turn into "Id","Name".
                    PstrCSVDataCol.Append(strDelimiter)
                    PstrCSVDataCol.Append(objDataTable.Columns(intColCnt).ColumnName.TrimEnd())
                Next

                '文字を２重引用符で囲む場合：
                If enmDoubleQuotation = DoubleQuotation.On Then
                    'ヘッダーの先頭にダブルクォーテーション付加
                    PstrCSVDataCol.Insert(0, """", 1)
                    'ヘッダーの終端にダブルクォーテーション付加
                    PstrCSVDataCol.Insert(PstrCSVDataCol.Length, """", 1)
                End If

                '改行追加
                PstrCSVDataCol.AppendLine()
            End If

            'データが存在する場合：
            If objDataTable.Rows.Count > 0 Then
                '先頭の行のCSV文字列を取得：
                '先頭項目のデータを入力
                PstrCSVDataRow.Append(objDataTable.Rows(0).Item(0).ToString())

                '先頭項目以後のデータ区切文字を含めたデータをデータレコードの件数分入力：
                For intColCnt = 1 To (objDataTable.Columns.Count - 1)
                    ' The first row is built without a leading line break, while each later row
                    ' starts with vbCrLf; the body's single trailing newline comes only from the
                    ' AppendLine after the loop. Cells are converted with ToString, so DBNull
                    ' becomes an empty string and numbers and dates follow the current culture's
                    ' format.
                    PstrCSVDataRow.Append(strDelimiter)
                    PstrCSVDataRow.Append(objDataTable.Rows(0).Item(intColCnt).ToString())
                Next

                '文字を２重引用符で囲む場合：(Row)
                If enmDoubleQuotation = DoubleQuotation.On Then
                    '列データ先頭にダブルクォーテーション付加
                    PstrCSVDataRow.Insert(0, """", 1)
                    '列データの終端にダブルクォーテーション付加
                    PstrCSVDataRow.Insert(PstrCSVDataRow.Length, """", 1)
                End If

                '作成された一行のデータレコードを列データに付加
                PstrCSVData.Append(PstrCSVDataRow.ToString())

                '次行に備えて初期化
                PstrCSVDataRow.Remove(0, PstrCSVDataRow.Length)

                '残りのデータレコード分同様に処理
                '（以降の行を作成するのでゼロ始まりではなく第２行目より：
                lngDataCnt = 1
                ' Every row after the first begins with a CR LF line break, two characters. That
                ' is why the opening quote for these rows is inserted at index 2 rather than 0, so
                ' it lands after the break. The count starts at 1 because the first row was
                ' already built above.
                For intRowCnt = 1 To (objDataTable.Rows.Count - 1)
                    '行コントロール付加
                    PstrCSVDataRow.Append(vbCrLf)
                    '先頭項目のデータを入力
                    PstrCSVDataRow.Append(objDataTable.Rows(intRowCnt).Item(0).ToString())

                    '先頭項目以後のデータ区切文字を含めたデータをデータレコードの件数分入力：
                    For intColCnt = 1 To (objDataTable.Columns.Count - 1)
                        PstrCSVDataRow.Append(strDelimiter)
                        PstrCSVDataRow.Append(objDataTable.Rows(intRowCnt).Item(intColCnt).ToString())
                    Next

                    '文字を２重引用符で囲む場合：
                    If enmDoubleQuotation = DoubleQuotation.On Then
                        '先頭にダブルクォーテーション付加
                        PstrCSVDataRow.Insert(2, """", 1)
                        '終端にダブルクォーテーション付加
                        PstrCSVDataRow.Insert(PstrCSVDataRow.Length, """", 1)
                    End If

                    '作成された一行のデータレコードを列データに付加
                    PstrCSVData.Append(PstrCSVDataRow.ToString())

                    '次行に備えて初期化
                    PstrCSVDataRow.Remove(0, PstrCSVDataRow.Length)
                    ' For example, a table of 3 rows leaves the count at 1 after the first row and
                    ' at 3 after the two passes of this loop.
                    lngDataCnt += 1
                Next

                '最終行への改行コードは不要だが、将来必要になった場合に課題が出ることを可能性を考慮して付加する(Addしない）
                PstrCSVData.AppendLine()

            End If

            'Csvファイル作成
            Dim objEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_Jis")
            '初回起動かOverWriteの場合
            If (File.Exists(strFileName) And enm保存モード = SaveMode.Add) = False Then
                'ヘッダー出力
                File.WriteAllText(strFileName, PstrCSVDataCol.ToString, objEnc)

            ElseIf enm保存モード = SaveMode.Add Then
                'BOMの代わり
                File.AppendAllText(strFileName, vbCrLf, objEnc)

            End If
            'データ出力
            File.AppendAllText(strFileName, PstrCSVData.ToString, objEnc)
            'メッセージ出力
            If enmNumMsg = MsgDsp.On Then
                ' The count covers data rows only, never the header, so exporting an empty table
                ' reports 0. In Add mode it counts only the rows appended by this call.
                SysMsg.MessageID = SysMsg.ID.I_STARTRECALC
                SysMsg.MessageItem1 = CStr(lngDataCnt) + " 件出力しました。"
                SysMsg.MessageItem2 = "Csv出力件数"
                Call SysMsg.MessageDsp()
            End If

            ' Also reached when the table has columns but no rows; the file then holds just the
            ' header line and its line break.
            Return SysConst.Returns.SUCCEED

        Catch ex As Exception
            'エラーメッセージを表示：エラーメッセージは、アプリケーション側で出力する
            SysMsg.MessageID = SysMsg.ID.F_EXCEPTION
            ' The dialog text joins the failing method, the source and the message with line
            ' breaks. The same exception then goes to the application log before ERR_ABORT is
            ' returned, so a partly written file may remain.
            SysMsg.MessageItem1 = ex.TargetSite.ToString & SysConst.Chars.CrLf & ex.Source & SysConst.Chars.CrLf & ex.Message
            SysMsg.MessageItem2 = "例外発生"
            Call SysMsg.MessageDsp()
            Call Common.OutAppLog(ex)
            Return SysConst.Returns.ERR_ABORT
        End Try

    End Function

#End Region

#Region "Csvファイル読込(ImportCsv)"

    ''' <summary>
    ''' Csvファイル電文入力
    ''' </summary>
    ''' <overloads>Csvファイル電文入力</overloads>
    ''' <param name="strFileName">入力対象ファイル名</param>
    ''' <param name="objDataTable">データテーブル：参照リターン</param>
    Public Function ImportCsv(ByVal strFileName As String,
                              ByRef objDataTable As DataTable
                              ) As SysConst.Returns
        ' Every shorter ImportCsv overload supplies a comma, no quoting, a header line and
        ' TextType.CSV for what it omits, and calls the six-argument overload directly.
        Return ImportCsv(strFileName, objDataTable, ",", DoubleQuotation.Off, FirstLine.ColumnName, TextType.CSV)
    End Function

    ''' <summary>
    ''' Csvファイル電文入力
    ''' </summary>
    ''' <overloads>Csvファイル電文入力</overloads>
    ''' <param name="strFileName">入力対象ファイル名</param>
    ''' <param name="objDataTable">データテーブル：参照リターン</param>
    ''' <param name="strDelimiter">区切り文字</param>
    Public Function ImportCsv(ByVal strFileName As String,
                              ByRef objDataTable As DataTable,
                              ByVal strDelimiter As String
                              ) As SysConst.Returns
        Return ImportCsv(strFileName, objDataTable, strDelimiter, DoubleQuotation.Off, FirstLine.ColumnName, TextType.CSV)
    End Function


    ''' <summary>
    ''' Csvファイル電文入力
    ''' </summary>
    ''' <overloads>Csvファイル電文入力</overloads>
    ''' <param name="strFileName">入力対象ファイル名</param>
    ''' <param name="objDataTable">データテーブル：参照リターン</param>
    ''' <param name="enmDoubleQuotation">ダブルクォーテーション囲いをする場合</param>
    Public Function ImportCsv(ByVal strFileName As String,
                              ByRef objDataTable As DataTable,
                              ByVal enmDoubleQuotation As DoubleQuotation
                              ) As SysConst.Returns
        Return ImportCsv(strFileName, objDataTable, ",", enmDoubleQuotation, FirstLine.ColumnName, TextType.CSV)
    End Function

    ''' <summary>
    ''' Csvファイル電文入力
    ''' </summary>
    ''' <overloads>Csvファイル電文入力</overloads>
    ''' <param name="strFileName">入力対象ファイル名</param>
    ''' <param name="objDataTable">データテーブル：参照リターン</param>
    ''' <param name="enmFirstLine">先頭の行にデータを取込む場合</param>
    Public Function ImportCsv(ByVal strFileName As String,
                              ByRef objDataTable As DataTable,
                              ByVal enmFirstLine As FirstLine
                              ) As SysConst.Returns
        Return ImportCsv(strFileName, objDataTable, ",", DoubleQuotation.Off, enmFirstLine, TextType.CSV)
    End Function


    ''' <summary>
    ''' Csvファイル電文入力
    ''' </summary>
    ''' <overloads>Csvファイル電文入力</overloads>
    ''' <param name="strFileName">入力対象ファイル名</param>
    ''' <param name="objDataTable">データテーブル：参照リターン</param>
    ''' <param name="strDelimiter">区切り文字</param>
    ''' <param name="enmDoubleQuotation">ダブルクォーテーション囲いをする場合</param>
    Public Function ImportCsv(ByVal strFileName As String,
                              ByRef objDataTable As DataTable,
                              ByVal strDelimiter As String,
                              ByVal enmDoubleQuotation As DoubleQuotation
                              ) As SysConst.Returns
        Return ImportCsv(strFileName, objDataTable, strDelimiter, enmDoubleQuotation, FirstLine.ColumnName, TextType.CSV)
    End Function

    ''' <summary>
    ''' Csvファイル電文入力
    ''' </summary>
    ''' <overloads>Csvファイル電文入力</overloads>
    ''' <param name="strFileName">入力対象ファイル名</param>
    ''' <param name="objDataTable">データテーブル：参照リターン</param>
    ''' <param name="strDelimiter">区切り文字</param>
    ''' <param name="enmFirstLine">先頭の行にデータを取込む場合</param>
    Public Function ImportCsv(ByVal strFileName As String,
                              ByRef objDataTable As DataTable,
                              ByVal strDelimiter As String,
                              ByVal enmFirstLine As FirstLine
                              ) As SysConst.Returns
        Return ImportCsv(strFileName, objDataTable, strDelimiter, DoubleQuotation.Off, enmFirstLine, TextType.CSV)
    End Function

    ''' <summary>
    ''' Csvファイル電文入力
    ''' </summary>
    ''' <overloads>Csvファイル電文入力</overloads>
    ''' <param name="strFileName">入力対象ファイル名</param>
    ''' <param name="objDataTable">データテーブル：参照リターン</param>
    ''' <param name="enmDoubleQuotation">ダブルクォーテーション囲いをする場合</param>
    ''' <param name="enmFirstLine">先頭の行にデータを取込む場合</param>
    Public Function ImportCsv(ByVal strFileName As String,
                              ByRef objDataTable As DataTable,
                              ByVal enmDoubleQuotation As DoubleQuotation,
                              ByVal enmFirstLine As FirstLine
                              ) As SysConst.Returns
        Return ImportCsv(strFileName, objDataTable, ",", enmDoubleQuotation, enmFirstLine, TextType.CSV)
    End Function

    ''' <summary>
    ''' Csvファイル電文入力
    ''' </summary>
    ''' <overloads>Csvファイル電文入力</overloads>
    ''' <param name="strFileName">入力対象ファイル名</param>
    ''' <param name="objDataTable">データテーブル：参照リターン</param>
    ''' <param name="strDelimiter">区切り文字</param>
    ''' <param name="enmDoubleQuotation">ダブルクォーテーション囲いをする場合</param>
    ''' <param name="enmFirstLine">先頭の行にデータを取込む場合</param>
    ''' <param name="enmテキスト種別">テキスト種別</param>
    Public Function ImportCsv(ByVal strFileName As String,
                              ByRef objDataTable As DataTable,
                              ByVal strDelimiter As String,
                              ByVal enmDoubleQuotation As DoubleQuotation,
                              ByVal enmFirstLine As FirstLine,
                              ByVal enmテキスト種別 As TextType
                              ) As SysConst.Returns
        ' Reads the file record by record into objDataTable, which must already exist; it is
        ' filled in place and never replaced, and every column is added as String. Rows added
        ' before a format error or an exception stay in the table. A duplicate column name,
        ' whether from the file or already present in the table, makes DataTable throw, which ends
        ' as ERR_ABORT. ERR_PRMTYPE is returned only when the user declines a file without the
        ' .csv extension.
        Try

            'パラメータチェック
            If enmテキスト種別 = TextType.CSV Then
                'ファイル存在チェック(拡張子チェック：Csvファイル以外の場合はエラー
                If Path.GetExtension(strFileName).ToLower() <> CstrFileExtension_Csv Then
                    'エラーメッセージを表示：エラーメッセージは、アプリケーション側で出力する
                    SysMsg.MessageID = SysMsg.ID.E_INPUTTYPEPRM
                    SysMsg.MessageItem1 = "Csvファイルではありません。例外が発生する可能性があります。取込み"
                    ' This is only a warning: if the user answers OK, the import continues on the
                    ' non-.csv file; any other answer returns ERR_PRMTYPE before the file is
                    ' opened.
                    If SysMsg.MessageDsp() <> DialogResult.OK Then
                        Return SysConst.Returns.ERR_PRMTYPE
                    End If

                End If

            End If

            'ファイル存在チェック
            If File.Exists(strFileName) = False Then
                'エラーメッセージを表示：エラーメッセージは、アプリケーション側で出力する
                SysMsg.MessageID = SysMsg.ID.E_CHECKERR
                SysMsg.MessageItem1 = "指定したファイルが存在しません。"
                SysMsg.MessageItem2 = "エラー"
                Call SysMsg.MessageDsp()

                ' Returns before the parser is created, so no file handle is opened for a missing
                ' file.
                Return SysConst.Returns.ERR_ABORT
            End If


            'Csvファイル取込（Shift_JIS以外の場合省略可能）
            Dim objEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_Jis")

            ' HasFieldsEnclosedInQuotes is set to False below, so the parser keeps quote
            ' characters in the field text and splits at every delimiter, even one inside quotes;
            ' the loops further down rebuild such values. TrimWhiteSpace False keeps the spaces
            ' around values. The delimiter string is matched as a whole, so a multi-character
            ' delimiter acts as one separator.
            Dim objParcer As New TextFieldParser(strFileName, objEnc)
            '区切り形式のテキストとして読み込む
            objParcer.TextFieldType = FieldType.Delimited
            'Delimitersプロパティに区切り文字（strDelimiter）を入れた配列を指定
            objParcer.Delimiters = New String() {strDelimiter}
            'フィールドを"で囲み、改行文字、区切り文字を含めることが出来るか
            objParcer.HasFieldsEnclosedInQuotes = False
            '空白を取り除くか
            objParcer.TrimWhiteSpace = False

            ' Every early Return inside this block still passes through Finally, so the parser's
            ' file is closed after format errors as well as after success and exceptions.
            Try
                ' blnField is a 0 or 1 flag that means a quoted value has been opened but not yet
                ' closed, and strSplitField holds its pieces so far. Both are declared outside the
                ' record loop, so this state is not reset between records. i is the index of the
                ' next column or cell to fill and counts whole values, not parser fields.
                Dim strFields() As String               '取込文字列1
                Dim strField As String = String.Empty   '取込文字列2
                Dim strSplitField As String = String.Empty  '分割した文字列1
                Dim i As Integer = 0                    '列番号（数値）
                Dim intRowCnt As Integer = 0            '行番号（数値）
                Dim blnField As Integer = 0             '２重引用符の囲いがあるかを示す

                'フィールドが行の終わりまでない場合、すべてのフィールドを取得するまでループ
                Do While Not objParcer.EndOfData
                    '行番号＋１
                    intRowCnt = intRowCnt + 1

                    'フィールドの内容を配列に取得
                    strFields = objParcer.ReadFields()
                    ' A first record with no fields cannot supply columns, so it aborts the import
                    ' before anything is added to the table.
                    If intRowCnt = 1 And strFields.Length <= 0 Then
                        'エラーメッセージを表示：エラーメッセージは、アプリケーション側で出力する
                        SysMsg.MessageID = SysMsg.ID.E_CHECKERR
                        SysMsg.MessageItem1 = "ファイルフォーマットエラー：取込ファイルを確認してください。"
                        SysMsg.MessageItem2 = "エラー"
                        Call SysMsg.MessageDsp()

                        Return SysConst.Returns.ERR_ABORT
                    End If

                    '項目名を取得あり
                    If enmFirstLine = FirstLine.ColumnName Then
                        '１行目（項目名）
                        If intRowCnt = 1 Then
                            ' Header record: each value becomes a String column named by its text,
                            ' with quotes removed when quoting is on. A name that is empty or has
                            ' only trailing spaces aborts; this test is made on each raw parser
                            ' field before any quote handling.
                            i = 0           '列番号初期化
                            For Each strField In strFields
                                '項目名が設定されていない場合ファイルフォーマットエラー
                                If strField.ToString().TrimEnd() = String.Empty Then
                                    'エラーメッセージを表示：エラーメッセージは、アプリケーション側で出力する
                                    SysMsg.MessageID = SysMsg.ID.E_CHECKERR
                                    SysMsg.MessageItem1 = "ファイルフォーマットエラー：取込ファイルを確認してください。"
                                    SysMsg.MessageItem2 = "エラー"
                                    Call SysMsg.MessageDsp()

                                    Return SysConst.Returns.ERR_ABORT
                                End If
                                'データタイプ
                                Dim objColumnType As Type = String.Empty.GetType
                                '二重引用符で項目が囲まれている場合：
                                If enmDoubleQuotation = DoubleQuotation.On Then
                                    ' A field of two or more characters that starts and ends with a
                                    ' quote is a complete quoted value, so its first and last
                                    ' characters are removed.
                                    If strField.Length > 1 And strField.StartsWith(ControlChars.Quote) And strField.EndsWith(ControlChars.Quote) Then
                                        ' For example, "Code" gives a column named Code. A lone
                                        ' quote character has length 1, so it is not taken as a
                                        ' complete value and falls through to the branches below.
                                        strSplitField = strField.Substring(1, strField.Length - 2)
                                        objDataTable.Columns.Add(strSplitField.ToString, objColumnType)
                                        i = i + 1
                                    Else
                                        ' Opening piece: it starts with a quote but does not also
                                        ' end with one, or it is just the quote, and no value is
                                        ' open. The piece is kept with its quote and no column is
                                        ' added yet, so i does not move.
                                        If strField.StartsWith(ControlChars.Quote) = True And (strField.EndsWith(ControlChars.Quote) = False Or strField.Length = 1) And blnField = 0 Then
                                            strSplitField = strField.ToString
                                            blnField = 1
                                        Else
                                            ' Closing piece of an open value: it ends with a quote
                                            ' and does not start with one, or it is just the
                                            ' quote. The pieces are rejoined with the delimiter
                                            ' the parser consumed, and the outer quotes are cut
                                            ' off. For example, a quoted name Tokyo, Japan arrives
                                            ' as the pieces quote-Tokyo and space-Japan-quote;
                                            ' joined with the comma and stripped, it becomes the
                                            ' column name Tokyo, Japan.
                                            If (strField.StartsWith(ControlChars.Quote) = False Or strField.Length = 1) And strField.EndsWith(ControlChars.Quote) = True And blnField = 1 Then
                                                strSplitField = strSplitField & strDelimiter & strField
                                                strSplitField = strSplitField.Substring(1, strSplitField.Length - 2)
                                                blnField = 0
                                                objDataTable.Columns.Add(strSplitField.ToString, objColumnType)
                                                i = i + 1
                                            Else
                                                ' Anything else is either an unquoted value while
                                                ' nothing is open, added as it stands, or a middle
                                                ' piece of an open value, appended together with the
                                                ' delimiter it was split at.
                                                If blnField = 0 Then
                                                    objDataTable.Columns.Add(strField.ToString, objColumnType)
                                                    i = i + 1
                                                Else
                                                    strSplitField = strSplitField & strDelimiter & strField
                                                End If
                                            End If
                                        End If
                                    End If
                                Else
                                    ' With quoting off, every parser field becomes a column name
                                    ' verbatim, including any quote characters.
                                    objDataTable.Columns.Add(strField.ToString, objColumnType)
                                    i = i + 1
                                End If
                            Next

                        Else
                            i = 0           '列番号初期化
                            ' Data record under a header: cells fill positions from 0 upward. A
                            ' record with more values than the header has columns aborts before
                            ' the extra value is stored, while a shorter record leaves its
                            ' remaining cells DBNull.
                            Dim rowTarget As DataRow = objDataTable.NewRow()
                            For Each strField In strFields
                                '項目数が取得した項目数より多い場合はファイルフォーマットエラー
                                If i > (objDataTable.Columns.Count - 1) Then
                                    'エラーメッセージを表示：エラーメッセージは、アプリケーション側で出力する
                                    SysMsg.MessageID = SysMsg.ID.E_CHECKERR
                                    SysMsg.MessageItem1 = "ファイルフォーマットエラー：取込ファイルを確認してください。"
                                    SysMsg.MessageItem2 = "エラー"
                                    Call SysMsg.MessageDsp()

                                    Return SysConst.Returns.ERR_ABORT
                                End If
                                If enmDoubleQuotation = DoubleQuotation.On Then
                                    ' This is the same quote-joining logic as for the header, but
                                    ' each completed value is stored in rowTarget(i) instead of
                                    ' being added as a column.
                                    If strField.Length > 1 And strField.StartsWith(ControlChars.Quote) And strField.EndsWith(ControlChars.Quote) Then
                                        strSplitField = strField.Substring(1, strField.Length - 2)
                                        rowTarget(i) = strSplitField
                                        i = i + 1
                                    Else
                                        If strField.StartsWith(ControlChars.Quote) = True And (strField.EndsWith(ControlChars.Quote) = False Or strField.Length = 1) And blnField = 0 Then
                                            strSplitField = strField.ToString
                                            blnField = 1
                                        Else
                                            If (strField.StartsWith(ControlChars.Quote) = False Or strField.Length = 1) And strField.EndsWith(ControlChars.Quote) = True And blnField = 1 Then
                                                strSplitField = strSplitField & strDelimiter & strField
                                                strSplitField = strSplitField.Substring(1, strSplitField.Length - 2)
                                                blnField = 0
                                                rowTarget(i) = strSplitField
                                                i = i + 1
                                            Else
                                                If blnField = 0 Then
                                                    rowTarget(i) = strField
                                                    i = i + 1
                                                Else
                                                    strSplitField = strSplitField & strDelimiter & strField
                                                End If
                                            End If
                                        End If
                                    End If
                                Else
                                    rowTarget(i) = strField
                                    i = i + 1
                                End If
                            Next
                            ' The row is added only after all of its fields are processed, so a
                            ' record that aborts partway adds nothing, while earlier records stay
                            ' in the table.
                            objDataTable.Rows.Add(rowTarget)
                        End If

                    Else
                        '項目名を取得しない
                        '１行目（データ）
                        If intRowCnt = 1 Then
                            ' Without a header, the first record is a data row and also defines
                            ' the columns, one per completed value. Unlike the header case, empty
                            ' values are accepted here.
                            i = 0           '列番号初期化
                            Dim rowTarget As DataRow = objDataTable.NewRow()
                            For Each strField In strFields
                                Dim objColumnType As Type = String.Empty.GetType
                                '列番号を項目名として列を追加
                                If blnField = 0 Then
                                    ' Columns are named by position, 0, 1, 2 and so on, and are
                                    ' added only while no quoted value is open, so the pieces of
                                    ' one split value produce a single column. The column at index
                                    ' i therefore exists before rowTarget(i) is assigned below.
                                    objDataTable.Columns.Add(i.ToString().TrimEnd(), objColumnType)
                                End If

                                If enmDoubleQuotation = DoubleQuotation.On Then
                                    If strField.Length > 1 And strField.StartsWith(ControlChars.Quote) And strField.EndsWith(ControlChars.Quote) Then
                                        strSplitField = strField.Substring(1, strField.Length - 2)
                                        rowTarget(i) = strSplitField
                                        i = i + 1
                                    Else
                                        If strField.StartsWith(ControlChars.Quote) = True And (strField.EndsWith(ControlChars.Quote) = False Or strField.Length = 1) And blnField = 0 Then
                                            strSplitField = strField.ToString
                                            blnField = 1
                                        Else
                                            If (strField.StartsWith(ControlChars.Quote) = False Or strField.Length = 1) And strField.EndsWith(ControlChars.Quote) = True And blnField = 1 Then
                                                strSplitField = strSplitField & strDelimiter & strField
                                                strSplitField = strSplitField.Substring(1, strSplitField.Length - 2)
                                                blnField = 0
                                                rowTarget(i) = strSplitField
                                                i = i + 1
                                            Else
                                                If blnField = 0 Then
                                                    rowTarget(i) = strField
                                                    i = i + 1
                                                Else
                                                    strSplitField = strSplitField & strDelimiter & strField
                                                End If
                                            End If
                                        End If
                                    End If
                                Else
                                    rowTarget(i) = strField
                                    i = i + 1
                                End If
                            Next
                            objDataTable.Rows.Add(rowTarget)
                        Else
                            ' Records after the first are handled exactly like data records under
                            ' a header, checked against the positional columns created from record
                            ' one: a longer record aborts, and a shorter one leaves DBNull cells.
                            i = 0           '列番号初期化
                            Dim rowTarget As DataRow = objDataTable.NewRow()
                            For Each strField In strFields
                                '項目数が取得した項目数より多い場合はファイルフォーマットエラー
                                If i > (objDataTable.Columns.Count - 1) Then
                                    'エラーメッセージを表示：エラーメッセージは、アプリケーション側で出力する
                                    SysMsg.MessageID = SysMsg.ID.E_CHECKERR
                                    SysMsg.MessageItem1 = "ファイルフォーマットエラー：取込ファイルを確認してください。"
                                    SysMsg.MessageItem2 = "エラー"
                                    Call SysMsg.MessageDsp()

                                    Return SysConst.Returns.ERR_ABORT
                                End If
                                If enmDoubleQuotation = DoubleQuotation.On Then
                                    If strField.Length > 1 And strField.StartsWith(ControlChars.Quote) And strField.EndsWith(ControlChars.Quote) Then
                                        strSplitField = strField.Substring(1, strField.Length - 2)
                                        rowTarget(i) = strSplitField
                                        i = i + 1
                                    Else
                                        If strField.StartsWith(ControlChars.Quote) = True And (strField.EndsWith(ControlChars.Quote) = False Or strField.Length = 1) And blnField = 0 Then
                                            strSplitField = strField.ToString
                                            blnField = 1
                                        Else
                                            If (strField.StartsWith(ControlChars.Quote) = False Or strField.Length = 1) And strField.EndsWith(ControlChars.Quote) = True And blnField = 1 Then
                                                strSplitField = strSplitField & strDelimiter & strField
                                                strSplitField = strSplitField.Substring(1, strSplitField.Length - 2)
                                                blnField = 0
                                                rowTarget(i) = strSplitField
                                                i = i + 1
                                            Else
                                                If blnField = 0 Then
                                                    rowTarget(i) = strField
                                                    i = i + 1
                                                Else
                                                    strSplitField = strSplitField & strDelimiter & strField
                                                End If
                                            End If
                                        End If
                                    End If
                                Else
                                    rowTarget(i) = strField
                                    i = i + 1
                                End If
                            Next
                            objDataTable.Rows.Add(rowTarget)
                        End If
                    End If
                Loop
            Finally
                'ファイルを閉じる
                objParcer.Close()
                objParcer.Dispose()

            End Try

            ' Reached once the parser reports EndOfData, so an existing but empty file returns
            ' SUCCEED with the table unchanged.
            Return SysConst.Returns.SUCCEED

        Catch ex As Exception
            'エラーメッセージを表示：エラーメッセージは、アプリケーション側で出力する
            SysMsg.MessageID = SysMsg.ID.F_EXCEPTION
            ' Reporting works as in ExportCsv. The table may already hold columns and rows added
            ' before the exception, and the parser was closed by the inner Finally before this
            ' point.
            SysMsg.MessageItem1 = ex.TargetSite.ToString & SysConst.Chars.CrLf & ex.Source & SysConst.Chars.CrLf & ex.Message
            SysMsg.MessageItem2 = "例外発生"
            Call SysMsg.MessageDsp()
            Call Common.OutAppLog(ex)
            Return SysConst.Returns.ERR_ABORT

        End Try

    End Function

#End Region

#End Region

End Class
