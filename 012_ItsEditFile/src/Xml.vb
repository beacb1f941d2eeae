' Moves DataSet contents between memory and XML files on disk. ExportSchema writes a schema-only
' .xsd file, and ExportXml writes an .xml file with or without an inline schema. The public
' ImportXml overloads all forward to one private worker, which loads a schema into a DataSet
' supplied by the caller and then loads the data. Fnc_CHK_Schema compares two schemas by table and
' column names, and ImportXml can run it first to vet a file before loading. Problems are reported
' to the user through SysMsg dialogs or Common.ErrMsgDsp and are signalled to the caller as
' SysConst.Returns.False. When the user declines an extension warning, the caller gets Cancel
' instead.
Option Explicit On
Option Strict On
Option Infer Off

Imports System.Xml
Imports ItsAppBase

Public Class Xml
    Implements IDisposable

    ''' <summary>
    ''' Both constants are compared with lower-cased Path.GetExtension results, so they must stay
    ''' lower case and keep the leading dot. Exports force these extensions onto the file name, and
    ''' imports only warn when a name differs.
    ''' </summary>
    Private Const FstrXmlExtension As String = ".xml"
    Private Const FstrSchemaExtension As String = ".xsd"

    Public Sub New()
        Initialize()
    End Sub

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Initialize()
    End Sub

#Region " IDisposable Support "

    Dim disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    ''' <summary>
    ''' スキーマファイルエクスポート
    ''' </summary>
    ''' <param name="objDS">データセット</param>
    ''' <param name="strSchemaName">出力スキーマファイル名(パスを含む)</param>
    ''' <returns>SysConst.Returns.False  : 失敗</returns>
    ''' <remarks></remarks>
    Public Function ExportSchema(ByVal objDS As DataSet, ByVal strSchemaName As String) As SysConst.Returns
        Try
            ' TrimEnd removes only trailing whitespace, so a name made only of spaces counts as
            ' empty. A Nothing name throws here, and the outer handler reports it.
            strSchemaName = strSchemaName.TrimEnd
            If strSchemaName = String.Empty Then
                SysMsg.MessageID = SysMsg.ID.ERR_WithoutInfo                'エラーメッセージID
                SysMsg.MessageItem1 = "スキーマファイル名が設定されていません。"        'メッセージ表示項目１
                SysMsg.MessageItem2 = "設定エラー"
                SysMsg.MessageDsp()
                Return SysConst.Returns.[False]
            End If

            'フォルダー存在確認
            If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(strSchemaName)) = False Then
                ' Creates the whole missing folder chain before writing. A bare file name has an
                ' empty folder part, which CreateDirectory rejects with an exception that the
                ' outer handler reports.
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strSchemaName))
            End If

            '拡張子設定
            If System.IO.Path.GetExtension(strSchemaName).ToLower <> FstrSchemaExtension Then
                ' Replaces or appends the extension. For example, C:\out\data.txt and C:\out\data
                ' both become C:\out\data.xsd. A name ending in .XSD is left unchanged because the
                ' comparison uses ToLower.
                strSchemaName = System.IO.Path.GetDirectoryName(strSchemaName) & "\" & System.IO.Path.GetFileNameWithoutExtension(strSchemaName) & FstrSchemaExtension
            End If

            'テーブル名が設定されていなければ設定(Ex. Table1, Table2,…)
            For intCO As Integer = 0 To objDS.Tables.Count - 1
                If objDS.Tables(intCO).TableName = String.Empty Then
                    ' Unnamed tables get a one-based position name, so unnamed tables at indexes 0
                    ' and 2 become Table1 and Table3. The rename stays in the caller's DataSet
                    ' after the export.
                    objDS.Tables(intCO).TableName = "Table" & CStr(intCO + 1)
                End If
            Next intCO

            ' Only an IOException, such as a file held open elsewhere, gets the lock message. Any
            ' other exception, such as an access-denied error, falls through to the outer handler.
            Try
                'スキーマファイル出力
                objDS.WriteXmlSchema(strSchemaName)
            Catch exI As System.IO.IOException
                SysMsg.MessageID = SysMsg.ID.ERR_WithoutInfo                'エラーメッセージID
                SysMsg.MessageItem1 = "出力ファイルがロックされている可能性があります。"        'メッセージ表示項目１
                SysMsg.MessageItem2 = "エラー"
                SysMsg.MessageDsp()
                Return SysConst.Returns.[False]
            End Try

        Catch ex As Exception
            ' Catches everything the inner handler does not, including a Nothing DataSet, and
            ' shows it through the shared error display.
            Common.ErrMsgDsp(ex)
            Return SysConst.Returns.[False]
        End Try
    End Function

    ''' <summary>
    ''' XMLファイルエクスポート
    ''' </summary>
    ''' <param name="objDS">データセット</param>
    ''' <param name="strXmlName">出力XMLファイル名(パスを含む)</param>
    ''' <returns>SysConst.Returns.False  : 失敗</returns>
    ''' <remarks></remarks>
    Public Function ExportXml(ByVal objDS As DataSet, ByVal strXmlName As String) As SysConst.Returns
        ' Defaults to embedding the schema, so the one-argument ImportXml can read the file back
        ' by taking the schema from the XML itself.
        Return ExportXml(objDS, strXmlName, True)
    End Function

    ''' <summary>
    ''' XMLファイルエクスポート
    ''' </summary>
    ''' <param name="objDS">データセット</param>
    ''' <param name="strXmlName">出力XMLファイル名(パスを含む)</param>
    ''' <param name="blnSchema">スキーマ生成フラグ(True:生成する、False:生成しない)</param>
    ''' <returns>SysConst.Returns.False  : 失敗</returns>
    ''' <remarks></remarks>
    Public Function ExportXml(ByVal objDS As DataSet, ByVal strXmlName As String, ByVal blnSchema As Boolean) As SysConst.Returns
        Try
            ' Name trimming, folder creation, extension forcing and table naming follow the same
            ' rules as ExportSchema, but the forced extension is .xml, so report.dat becomes
            ' report.xml.
            strXmlName = strXmlName.TrimEnd
            If strXmlName = String.Empty Then
                SysMsg.MessageID = SysMsg.ID.ERR_WithoutInfo                'エラーメッセージID
                SysMsg.MessageItem1 = "XMLファイル名が設定されていません。"        'メッセージ表示項目１
                SysMsg.MessageItem2 = "設定エラー"
                SysMsg.MessageDsp()
                Return SysConst.Returns.[False]
            End If

            'フォルダー存在確認
            If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(strXmlName)) = False Then
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strXmlName))
            End If

            '拡張子設定
            If System.IO.Path.GetExtension(strXmlName).ToLower <> FstrXmlExtension Then
                strXmlName = System.IO.Path.GetDirectoryName(strXmlName) & "\" & System.IO.Path.GetFileNameWithoutExtension(strXmlName) & FstrXmlExtension
            End If

            'テーブル名が設定されていなければ設定 (Ex. Table1, Table2,…)
            For intCO As Integer = 0 To objDS.Tables.Count - 1
                If objDS.Tables(intCO).TableName = String.Empty Then
                    objDS.Tables(intCO).TableName = "Table" & CStr(intCO + 1)
                End If
            Next intCO

            Try
                'XML出力
                If blnSchema = True Then
                    ' WriteSchema places the schema inline ahead of the data. The Else branch
                    ' writes only the data.
                    objDS.WriteXml(strXmlName, XmlWriteMode.WriteSchema)
                Else
                    objDS.WriteXml(strXmlName)
                End If
            Catch exI As System.IO.IOException
                SysMsg.MessageID = SysMsg.ID.ERR_WithoutInfo                'エラーメッセージID
                SysMsg.MessageItem1 = "出力ファイルがロックされている可能性があります。"        'メッセージ表示項目１
                SysMsg.MessageItem2 = "エラー"
                SysMsg.MessageDsp()
                Return SysConst.Returns.[False]
            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
            Return SysConst.Returns.[False]
        End Try
    End Function

    ''' <summary>
    ''' XMLファイル取込み
    ''' </summary>
    ''' <param name="strXmlName">取込みファイル名(パスを含む)</param>
    ''' <param name="objDS">データセット</param>
    ''' <returns>SysConst.Returns.False  : 失敗</returns>
    ''' <remarks></remarks>
    Public Function ImportXml(ByVal strXmlName As String, ByRef objDS As DataSet) As SysConst.Returns
        ' The schema comes from the XML file itself and no check is made. The empty strings are
        ' never read on this path, because blnSchemaInXML is True and blnChkSchema is False.
        Return ImportXml(strXmlName, True, "", "", False, objDS)
    End Function

    ''' <summary>
    ''' XMLファイル取込み
    ''' </summary>
    ''' <param name="strXmlName">入力XMLファイル名(パスを含む)</param>
    ''' <param name="strChkSchemaName">チェック用スキーマファイル名(パスを含む)</param>
    ''' <param name="objDS">データセット</param>
    ''' <returns>SysConst.Returns.False  : 失敗</returns>
    ''' <remarks></remarks>
    Public Function ImportXml(ByVal strXmlName As String, ByVal strChkSchemaName As String, ByRef objDS As System.Data.DataSet) As SysConst.Returns
        ' The schema still comes from the XML file, but that schema must first match the check
        ' schema table for table and column for column.
        Return ImportXml(strXmlName, True, "", strChkSchemaName, True, objDS)
    End Function

    ''' <summary>
    ''' XMLファイル取込み
    ''' </summary>
    ''' <param name="strXmlName">取込みファイル名(パスを含む)</param>
    ''' <param name="strSchemaName">スキーマファイル名(パスを含む)</param>
    ''' <param name="strChkSchemaName">チェック用スキーマファイル名(パスを含む)</param>
    ''' <param name="blnChkSchema">スキーマチェックフラグ(True:チェックする、False:チェックしない)</param>
    ''' <param name="objDS">データセット</param>
    ''' <returns>SysConst.Returns.False  : 失敗</returns>
    ''' <remarks></remarks>
    Public Function ImportXml(ByVal strXmlName As String, ByVal strSchemaName As String, ByVal strChkSchemaName As String, ByVal blnChkSchema As Boolean, ByRef objDS As DataSet) As SysConst.Returns
        ' Passing an empty strSchemaName makes the worker fall back to the schema inside the XML
        ' file.
        Return ImportXml(strXmlName, False, strSchemaName, strChkSchemaName, blnChkSchema, objDS)
    End Function

    ''' <summary>
    ''' XMLファイル取込み
    ''' </summary>
    ''' <param name="strXmlName">入力XMLファイル名(パスを含む)</param>
    ''' <param name="blnSchemaInXML">XML内部スキーマフラグ(True:スキーマ内包(一般的)、False:スキーマファイル存在)</param>
    ''' <param name="strSchemaName">入力スキーマファイル名(パスを含む)</param>
    ''' <param name="strChkSchemaName">チェック用スキーマファイル名(パスを含む)</param>
    ''' <param name="blnChkSchema">スキーマチェックフラグ(True:チェックする、False:チェックしない)</param>
    ''' <param name="objDS">データセット</param>
    ''' <returns>SysConst.Returns.False  : 失敗、SysConst.Returns.Cancel : キャンセル</returns>
    ''' <remarks></remarks>
    Private Function ImportXml(ByVal strXmlName As String, ByVal blnSchemaInXML As Boolean, ByVal strSchemaName As String, ByVal strChkSchemaName As String, ByVal blnChkSchema As Boolean, ByRef objDS As DataSet) As SysConst.Returns
        Try
            ' All three names are trimmed before any test, so whitespace-only names count as
            ' empty. An empty strSchemaName is allowed and means the XML file's own schema is
            ' used.
            strXmlName = strXmlName.TrimEnd
            strSchemaName = strSchemaName.TrimEnd
            strChkSchemaName = strChkSchemaName.TrimEnd
            If strXmlName = String.Empty Then
                SysMsg.MessageID = SysMsg.ID.ERR_WithoutInfo                'エラーメッセージID
                SysMsg.MessageItem1 = "XMLファイル名が設定されていません。"        'メッセージ表示項目１
                SysMsg.MessageItem2 = "設定エラー"
                SysMsg.MessageDsp()
                Return SysConst.Returns.[False]
            End If
            ' A check schema name is required only when checking is on.
            If blnChkSchema Then
                If strChkSchemaName = String.Empty Then
                    SysMsg.MessageID = SysMsg.ID.ERR_WithoutInfo                'エラーメッセージID
                    SysMsg.MessageItem1 = "チェック用のスキーマファイル名が設定されていません。"        'メッセージ表示項目１
                    SysMsg.MessageItem2 = "設定エラー"
                    SysMsg.MessageDsp()
                    Return SysConst.Returns.[False]
                End If
            End If

            '拡張子確認
            If System.IO.Path.GetExtension(strXmlName).ToLower <> FstrXmlExtension Then
                ' Extension mismatches are warnings, not errors, so the user may go on. Any answer
                ' other than OK returns Cancel rather than False, which lets callers tell a user
                ' abort apart from a failure.
                SysMsg.MessageID = SysMsg.ID.MSG_WithInfo                        'エラーメッセージID
                SysMsg.MessageItem1 = "XMLの拡張子が異なります。例外が発生する可能性があります。取込み"        'メッセージ表示項目１
                If SysMsg.MessageDsp() <> DialogResult.OK Then
                    Return SysConst.Returns.Cancel
                End If
            End If
            If blnSchemaInXML = False Then
                If strSchemaName <> String.Empty Then
                    ' A separate schema file may end in .xsd or .xml, since an .xml file written
                    ' with an inline schema can also serve as a schema source. Any other extension
                    ' triggers the same continue-or-cancel prompt.
                    If System.IO.Path.GetExtension(strSchemaName).ToLower <> FstrSchemaExtension Then
                        If System.IO.Path.GetExtension(strSchemaName).ToLower <> FstrXmlExtension Then
                            SysMsg.MessageID = SysMsg.ID.MSG_WithInfo       'エラーメッセージID
                            SysMsg.MessageItem1 = "スキーマファイルの拡張子が異なります。例外が発生する可能性があります。取込み"   'メッセージ表示項目１
                            If SysMsg.MessageDsp() <> DialogResult.OK Then
                                Return SysConst.Returns.Cancel
                            End If
                        End If
                    End If
                End If
            End If
            If blnChkSchema Then
                ' The check schema follows the same rule and accepts either .xsd or .xml without a
                ' prompt.
                If System.IO.Path.GetExtension(strChkSchemaName).ToLower <> FstrSchemaExtension Then
                    If System.IO.Path.GetExtension(strChkSchemaName).ToLower <> FstrXmlExtension Then
                        SysMsg.MessageID = SysMsg.ID.MSG_WithInfo       'エラーメッセージID
                        SysMsg.MessageItem1 = "チェック用のスキーマファイルの拡張子が異なります。例外が発生する可能性があります。取込み"   'メッセージ表示項目１
                        If SysMsg.MessageDsp() <> DialogResult.OK Then
                            Return SysConst.Returns.Cancel
                        End If
                    End If
                End If
            End If

            'ファイル存在確認
            If System.IO.File.Exists(strXmlName) = False Then
                ' Existence checks run only after all extension prompts have been answered. A
                ' missing file returns False and shows the full path in the message.
                SysMsg.MessageID = SysMsg.ID.ERR_WithoutInfo                'エラーメッセージID
                SysMsg.MessageItem1 = "指定したXMLファイルが存在しません。" & SysConst.Chars.CrLf & "[" & strXmlName & "]"        'メッセージ表示項目１
                SysMsg.MessageItem2 = "設定エラー"
                SysMsg.MessageDsp()
                Return SysConst.Returns.[False]
            End If
            If blnSchemaInXML = False Then
                ' An empty schema name skips this test, because the schema will then be read from
                ' the XML file already checked above.
                If strSchemaName <> String.Empty Then
                    If System.IO.File.Exists(strSchemaName) = False Then
                        SysMsg.MessageID = SysMsg.ID.ERR_WithoutInfo   'エラーメッセージID
                        SysMsg.MessageItem1 = "指定したスキーマファイルが存在しません。" & SysConst.Chars.CrLf & "[" & strSchemaName & "]"            'メッセージ表示項目１
                        SysMsg.MessageItem2 = "設定エラー"
                        SysMsg.MessageDsp()
                        Return SysConst.Returns.[False]
                    End If
                End If
            End If
            If blnChkSchema Then
                ' The check schema file must exist before its schema can be read for the
                ' comparison.
                If System.IO.File.Exists(strChkSchemaName) = False Then
                    SysMsg.MessageID = SysMsg.ID.ERR_WithoutInfo   'エラーメッセージID
                    SysMsg.MessageItem1 = "指定したチェック用のスキーマファイルが存在しません。" & SysConst.Chars.CrLf & "[" & strChkSchemaName & "]"            'メッセージ表示項目１
                    SysMsg.MessageItem2 = "設定エラー"
                    SysMsg.MessageDsp()
                    Return SysConst.Returns.[False]
                End If
            End If

            If blnChkSchema Then
                ' The file compared against the check schema is the same file the schema will be
                ' read from below, so the check and the load stay in step. For example, with
                ' blnSchemaInXML False and schema.xsd given, schema.xsd is compared, not the data
                ' file.
                Dim strSearchFile As String
                If blnSchemaInXML = True Then
                    strSearchFile = strXmlName
                Else
                    If strSchemaName = String.Empty Then
                        strSearchFile = strXmlName
                    Else
                        strSearchFile = strSchemaName
                    End If
                End If
                ' The check function finishes its success path without a Return, so it yields the
                ' default (zero) value of SysConst.Returns; a difference returns False and stops the
                ' import.
                If Fnc_CHK_Schema(strSearchFile, strChkSchemaName) = SysConst.Returns.[False] Then
                    ' Fnc_CHK_Schema is called with messages on, so it has already shown its own
                    ' dialog, and the worker returns without another one.
                    Return SysConst.Returns.[False]
                End If
            End If

            ' The schema is read before the data so that ReadXml loads into the tables that schema
            ' defines. The choice of file mirrors the strSearchFile selection above.
            If blnSchemaInXML = True Then
                'XMLからスキーマ情報を取得
                objDS.ReadXmlSchema(strXmlName)
            Else
                If strSchemaName = String.Empty Then
                    'XMLからスキーマ情報を取得
                    objDS.ReadXmlSchema(strXmlName)
                Else
                    'スキーマを設定
                    objDS.ReadXmlSchema(strSchemaName)
                End If
            End If

            'XMLファイルからデータを取得
            objDS.ReadXml(strXmlName)

        Catch ex As Exception
            ' Catches read or parse errors from ReadXmlSchema and ReadXml, a Nothing DataSet, or a
            ' Nothing name. If ReadXml fails, objDS may already hold the schema loaded just before
            ' it.
            Common.ErrMsgDsp(ex)
            Return SysConst.Returns.[False]
        End Try
    End Function

    ''' <summary>
    ''' XMLファイルのスキーマチェック
    ''' </summary>
    ''' <param name="strXMLName">チェック対象XMLファイル名(パスを含む)</param>
    ''' <param name="strCHKSchemaName">チェック用スキーマ名(パスを含む)</param>
    ''' <returns>SysConst.Returns.False  : 失敗</returns>
    ''' <remarks></remarks>
    Public Function Fnc_CHK_Schema(ByVal strXMLName As String, ByVal strCHKSchemaName As String) As SysConst.Returns
        ' Shows a dialog for each mismatch found. This is the form ImportXml uses.
        Return Fnc_CHK_Schema(strXMLName, strCHKSchemaName, True)
    End Function

    ''' <summary>
    ''' XMLファイルのスキーマチェック
    ''' </summary>
    ''' <param name="strXMLName">チェック対象XMLファイル名(パスを含む)</param>
    ''' <param name="strCHKSchemaName">チェック用スキーマ名(パスを含む)</param>
    ''' <param name="blnMsg">エラーメッセージ表示有無(True:表示する、False:表示しない)</param>
    ''' <returns>SysConst.Returns.False  : 失敗</returns>
    ''' <remarks></remarks>
    Public Function Fnc_CHK_Schema(ByVal strXMLName As String, ByVal strCHKSchemaName As String, ByVal blnMsg As Boolean) As SysConst.Returns
        Try
            ' Both schemas are loaded into temporary DataSets released by Using, so a check never
            ' touches the caller's data.
            Using dtsCHK As New DataSet                                     'チェック用DataSet
                Using dtsSC As New DataSet                                  '対象XMLのスキーマ用DataSet
                    ' The target schema is taken from whatever file is given, either an .xml file
                    ' with an inline schema or an .xsd file.
                    dtsSC.ReadXmlSchema(strXMLName)                         'XMLからスキーマ情報を取得
                    dtsCHK.ReadXmlSchema(strCHKSchemaName)               'チェック用スキーマ
                    'テーブル数チェック
                    If dtsCHK.Tables.Count = dtsSC.Tables.Count Then
                        'テーブルついての処理が終わるまで繰り返し
                        For intCnt_Tables As Integer = 0 To dtsCHK.Tables.Count - 1

                            'XMLファイル内にチェック用スキーマのテーブルがあるか
                            Dim blnCHK As Boolean = False
                            ' Each check table is looked up by name in the target, so table order
                            ' may differ. Names compare case-sensitively under the default binary
                            ' comparison.
                            For intCHK_Tables As Integer = 0 To dtsSC.Tables.Count - 1
                                If dtsCHK.Tables(intCnt_Tables).TableName = dtsSC.Tables(intCHK_Tables).TableName Then
                                    blnCHK = True

                                    '列数チェック
                                    If dtsCHK.Tables(intCnt_Tables).Columns.Count = dtsSC.Tables(intCHK_Tables).Columns.Count Then
                                        ' With equal column counts, finding every check column by
                                        ' name in the target means both tables hold the same set
                                        ' of names. Column order and data types are not compared.
                                        ' For example, a check Orders(Id, Name) passes against
                                        ' Orders(Name, Id) but fails against Orders(Id, Code) on
                                        ' Name.
                                        For intCntCol As Integer = 0 To dtsCHK.Tables(intCnt_Tables).Columns.Count - 1
                                            'XMLファイル内にチェック用スキーマのフィールドがあるか
                                            Dim blnCHKCol As Boolean = False
                                            For intCHKCol As Integer = 0 To dtsSC.Tables(intCHK_Tables).Columns.Count - 1
                                                If dtsCHK.Tables(intCnt_Tables).Columns(intCntCol).ColumnName = dtsSC.Tables(intCHK_Tables).Columns(intCHKCol).ColumnName Then
                                                    blnCHKCol = True
                                                    Exit For
                                                End If
                                            Next intCHKCol
                                            If blnCHKCol = False Then

                                                ' blnMsg only silences the dialogs; the result is
                                                ' False either way.
                                                If blnMsg = True Then
                                                    SysMsg.MessageID = SysMsg.ID.ERR_WithoutInfo                'エラーメッセージID
                                                    SysMsg.MessageItem1 = "XMLファイルのスキーマとチェック用のスキーマの定義が異なります。" & SysConst.Chars.CrLf & SysConst.Chars.CrLf & "XMLファイルのテーブル名[" & dtsCHK.Tables(intCnt_Tables).TableName & "]に" & SysConst.Chars.CrLf & "列名[" & dtsCHK.Tables(intCnt_Tables).Columns(intCntCol).ColumnName & "]がありません。"        'メッセージ表示項目１
                                                    SysMsg.MessageItem2 = "エラー"
                                                    SysMsg.MessageDsp()
                                                End If

                                                Return SysConst.Returns.[False]
                                            End If
                                        Next intCntCol
                                        ' All columns matched, so the search over target tables
                                        ' stops and the next check table is tried.
                                        Exit For
                                    Else
                                        If blnMsg = True Then
                                            SysMsg.MessageID = SysMsg.ID.ERR_WithoutInfo                'エラーメッセージID
                                            SysMsg.MessageItem1 = "XMLファイルのスキーマとチェック用のスキーマの定義が異なります。" & SysConst.Chars.CrLf & SysConst.Chars.CrLf & "テーブル名[" & dtsCHK.Tables(intCnt_Tables).TableName & "]の列数が異なります。"        'メッセージ表示項目１
                                            SysMsg.MessageItem2 = "エラー"
                                            SysMsg.MessageDsp()
                                        End If

                                        Return SysConst.Returns.[False]
                                    End If
                                End If
                            Next intCHK_Tables

                            ' No target table had this check table's name.
                            If blnCHK = False Then
                                If blnMsg = True Then
                                    SysMsg.MessageID = SysMsg.ID.ERR_WithoutInfo                'エラーメッセージID
                                    SysMsg.MessageItem1 = "XMLファイルのスキーマとチェック用のスキーマの定義が異なります。" & SysConst.Chars.CrLf & SysConst.Chars.CrLf & "XMLファイルにテーブル名[" & dtsCHK.Tables(intCnt_Tables).TableName & "]がありません。"        'メッセージ表示項目１
                                    SysMsg.MessageItem2 = "エラー"
                                    SysMsg.MessageDsp()
                                End If

                                Return SysConst.Returns.[False]
                            End If

                        Next intCnt_Tables
                    Else
                        ' Table counts must match first, so an extra table on either side fails
                        ' before any names are compared.
                        If blnMsg = True Then
                            SysMsg.MessageID = SysMsg.ID.ERR_WithoutInfo                'エラーメッセージID
                            SysMsg.MessageItem1 = "XMLファイルのスキーマとチェック用のスキーマの定義が異なります。" & SysConst.Chars.CrLf & SysConst.Chars.CrLf & "テーブル数が異なります。"        'メッセージ表示項目１
                            SysMsg.MessageItem2 = "エラー"
                            SysMsg.MessageDsp()
                        End If

                        Return SysConst.Returns.[False]
                    End If
                End Using
            End Using

        Catch ex As Exception
            ' This handler shows its dialog even when blnMsg is False, for example when a file
            ' cannot be read or parsed as a schema.
            Common.ErrMsgDsp(ex)
            Return SysConst.Returns.[False]
        End Try
    End Function

End Class
