' Shows a save dialog for a DataTable and writes the table to the chosen file as plain CSV, CSV
' with double-quoted fields, or an Excel workbook, depending on the filter the user picks. Each
' public Show method first calls StartUp, which reads the output folder from the system settings,
' and the stored format when both kinds are offered. StartUp also resets the default file name and
' builds the filter strings that method needs. The method then lays the caller's own name, folder
' and filter index over those defaults, fills the shared SaveFileDialog and hands the chosen full
' path to the Csv or Excel exporter. The chosen name, folder and index go back through ByRef
' arguments, and every path through a Show method returns OK.
Imports System.IO
Imports System.Windows.Forms
Imports ItsAppBase

''' <summary>
''' One instance can serve several calls, because the dialog and the fields below persist between
''' them. StartUp sets the file name again on every call, and it also sets the folder and index
''' unless reading the settings throws.
''' </summary>
Public Class DataOutputDialog
    Implements IDisposable

    ''' <summary>
    ''' Shared by all Show methods and disposed in Dispose. Each call reassigns Title,
    ''' InitialDirectory, FileName, Filter, FilterIndex and OverwritePrompt before showing it.
    ''' </summary>
    Friend WithEvents objSaveFileDialog As New SaveFileDialog '//ファイル選択ダイアログ

    '-------------------------------------
    '//プロパティー
    '-------------------------------------
    Private PstrFileOutName As String = String.Empty '出力ファイル名
    ''' <summary>
    ''' Folder offered as the dialog's start directory. It is read from the DataOutPath setting,
    ''' else taken from Common.FileOutPath, and is replaced by a non-blank folder from the caller.
    ''' </summary>
    Private PstrFileOutPath As String = String.Empty '出力ファイルパス(フォルダー)
    ''' <summary>
    ''' One-based position in the current dialog's filter list, so the same number means different
    ''' formats per method. In Show, 1 is plain CSV, 2 quoted CSV and 3 Excel; in Show_EXCEL_CSV, 1
    ''' is Excel; Show_EXCEL has only 1.
    ''' </summary>
    Private PintFilterIndex As Integer = 0
    ''' <summary>
    ''' Each filter string is a complete description|pattern pair, so joining two or three of them
    ''' with a further bar gives a Filter value with that many entries.
    ''' </summary>
    Private PstrFilter_CSV1 As String = String.Empty
    Private PstrFilter_CSV2 As String = String.Empty
    Private PstrFilter_EXCEL As String = String.Empty
    '-------------------------------------
    '//XMLファイルキー情報
    '-------------------------------------
    Private Const XMLTstrKey_DataOutFormat As String = "DataOutFormat" 'データ出力フォーマット
    ''' <summary>
    ''' Keys looked up through Common.GetSystemSetting. This class only reads them, so the folder
    ''' and format the user picks are not saved back here.
    ''' </summary>
    Private Const XMLTstrKey_DataOutPath As String = "DataOutPath"     'データ出力フォルダー

    '------------------------------------------------------------------------------------------------------------------------------
    '// 内部 IDisposable で重複する呼び出しを検出するフラグ
    Private disposedValue As Boolean = False

    ''' <summary>
    ''' The dialog is disposed on the first call whatever disposing is, and the flag makes any later
    ''' call do nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            Me.objSaveFileDialog.Dispose()
        End If
        Me.disposedValue = True
    End Sub

    '// このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        '// このコードを変更しないでください。クリーンアップ コードを上の Dispose(disposing As Boolean ) に記述します。
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------

    Public Sub New()
        Me.Initialize()
    End Sub

    Public Sub Initialize()

    End Sub

    ''' <summary>
    ''' Passes literals to the ByRef parameters, so the chosen name, folder and index land in
    ''' temporaries and the caller gets none of them back. The blank strings and 0 are all ignored,
    ''' so the settings-based defaults apply.
    ''' </summary>
    Public Overloads Function Show( _
                    ByVal objDT As DataTable _
                                    ) As SysConst.Returns
        Return Me.Show(objDT, "", "", 0)
    End Function

    Public Overloads Function Show( _
                    ByVal objDT As DataTable, _
                    ByRef strFileOutName As String, _
                    ByRef strFileOutPath As String, _
                    ByRef intFilterIndex As Integer _
                                    ) As SysConst.Returns
        Try

            ' StartUp without arguments prepares both CSV filters and the Excel filter, which the
            ' three-entry list below needs. If it does not report OK, the user sees message F1001
            ' and no dialog appears.
            If Me.StartUp <> SysConst.Returns.OK Then
                SysMsg.MessageID = SysMsg.ID.F1001 'メソッド内初期設定で失敗しました
                SysMsg.MessageDsp()
                Return SysConst.Returns.OK
            End If

            ' Both exporters are created before the dialog opens and are disposed when the block
            ' ends, whichever format is chosen and even if the user cancels.
            Using objEXCEL As New Excel
                Using objCSV As New Csv
                    ' TrimEnd makes a name or folder of only spaces count as blank, so the
                    ' defaults from StartUp stay. An index outside 1 to 3 likewise keeps the
                    ' stored format.
                    If strFileOutName.TrimEnd <> String.Empty Then Me.PstrFileOutName = strFileOutName
                    If strFileOutPath.TrimEnd <> String.Empty Then Me.PstrFileOutPath = strFileOutPath
                    If intFilterIndex > 0 And intFilterIndex <= 3 Then Me.PintFilterIndex = intFilterIndex

                    '//データを登録
                    Me.objSaveFileDialog.Title = "データ出力"
                    Me.objSaveFileDialog.InitialDirectory = Me.PstrFileOutPath 'パス
                    Me.objSaveFileDialog.FileName = Me.PstrFileOutName         'ファイル名
                    ' Gives three description/pattern pairs in the order plain CSV, quoted CSV,
                    ' Excel, which is the order the FilterIndex tests below rely on.
                    Me.objSaveFileDialog.Filter = Me.PstrFilter_CSV1 & "|" & Me.PstrFilter_CSV2 & "|" & Me.PstrFilter_EXCEL
                    Me.objSaveFileDialog.FilterIndex = Me.PintFilterIndex      'フィルターインデックス (EXCEL等で保存する形式を変更)
                    Me.objSaveFileDialog.OverwritePrompt = True
                    ' If the user cancels, none of the ByRef arguments change and the method still
                    ' returns OK.
                    If Me.objSaveFileDialog.ShowDialog() = _
                        System.Windows.Forms.DialogResult.OK Then

                        ' From here PstrFileOutName holds the full path rather than just a name.
                        ' The exporters write to it, and the next StartUp replaces it with the
                        ' program name again.
                        Me.PstrFileOutName = Me.objSaveFileDialog.FileName
                        strFileOutName = Path.GetFileName(Me.objSaveFileDialog.FileName)                '//選択されたファイル名を戻す
                        strFileOutPath = Path.GetDirectoryName(Me.objSaveFileDialog.FileName) '//選択されたファイルパスを戻す
                        ' Returns the entry the user ended on, which may differ from the preset
                        ' one, so a caller can pass it back next time to preselect the same
                        ' format.
                        intFilterIndex = Me.objSaveFileDialog.FilterIndex                        '//選択されたフィルターインデックスを戻す
                        ' Both CSV branches use a comma separator, put column names on the first
                        ' line, overwrite an existing file and turn the exporter's messages off.
                        ' They differ only in whether fields are quoted.
                        If Me.objSaveFileDialog.FilterIndex = 1 Then
                            'ｶﾝﾏ区切り
                            Select Case objCSV.ExportCsv _
                                    (Me.PstrFileOutName, _
                                    objDT, _
                                    ",", _
                                    Csv.DoubleQuotation.Off, _
                                    Csv.FirstLine.ColumnName, _
                                    Csv.MsgDsp.Off, _
                                    Csv.SaveMode.OverWrite
                                    )

                                Case SysConst.Returns.OK
                                ' Any result other than OK from the exporter ends the method
                                ' early, still returning OK.
                                Case Else
                                    '//CSV出力でエラー発生(注・メソッド内でメッセージ表示済み)
                                    Return SysConst.Returns.OK
                            End Select

                        ElseIf Me.objSaveFileDialog.FilterIndex = 2 Then
                            'ｶﾝﾏ区切り
                            'ダブルコーテーションで文字列を括る
                            Select Case objCSV.ExportCsv _
                                    (Me.PstrFileOutName, _
                                    objDT, _
                                    ",", _
                                    Csv.DoubleQuotation.On, _
                                    Csv.FirstLine.ColumnName, _
                                    Csv.MsgDsp.Off, _
                                    Csv.SaveMode.OverWrite
                                    )

                                Case SysConst.Returns.OK
                                Case Else
                                    '//CSV出力でエラー発生(注・メソッド内でメッセージ表示済み)
                                    Return SysConst.Returns.OK
                            End Select

                        ElseIf Me.objSaveFileDialog.FilterIndex = 3 Then
                            '//EXCEL出力
                            Dim strExcelSheetName As String = String.Empty 'シート名はデフォルト名
                            Dim strExcelDataTop As String = String.Empty   'データのスタート開始セルは「A1」にする
                            ' Excel output here uses the default sheet and start cell, AutoFit on,
                            ' LineStyle None and exporter messages off.
                            Select Case objEXCEL.ExportExcel( _
                                            Me.PstrFileOutName, _
                                            strExcelSheetName, _
                                            objDT, _
                                            strExcelDataTop, _
                                            Excel.AutoFit.On, _
                                            Excel.LineStyle.None, _
                                            Excel.MsgDsp.Off)
                                Case SysConst.Returns.OK
                                Case Else
                                    '//EXCEL出力でエラー発生(注・メソッド内でメッセージ表示済み)
                                    Return SysConst.Returns.OK
                            End Select
                        End If

                    End If

                End Using
            End Using
            Return SysConst.Returns.OK

        Catch ex As Exception
            ' Any exception, including one from the dialog or an exporter, is shown through
            ' Common.ErrMsgDsp and the method still returns OK. The return value therefore never
            ' tells a caller whether a file was written.
            Common.ErrMsgDsp(ex)
            Return SysConst.Returns.OK
        End Try

    End Function

    Public Overloads Function Show_CSV( _
                    ByVal objDT As DataTable _
                                        ) As SysConst.Returns
        ' As in Show's short form, the chosen values are lost in temporaries.
        Return Me.Show_CSV(objDT, "", "", 0)
    End Function

    Public Overloads Function Show_CSV( _
                    ByVal objDT As DataTable, _
                    ByRef strFileOutName As String, _
                    ByRef strFileOutPath As String, _
                    ByRef intFilterIndex As Integer _
                                        ) As SysConst.Returns
        Try

            ' StartUp(True, False) builds only the two CSV filters and sets the default index to
            ' 1, plain CSV, without reading the stored format.
            If Me.StartUp(True, False) <> SysConst.Returns.OK Then
                SysMsg.MessageID = SysMsg.ID.F1001 'メソッド内初期設定で失敗しました
                SysMsg.MessageDsp()
                Return SysConst.Returns.OK
            End If

            Using objCSV As New Csv
                If strFileOutName.TrimEnd <> String.Empty Then Me.PstrFileOutName = strFileOutName
                If strFileOutPath.TrimEnd <> String.Empty Then Me.PstrFileOutPath = strFileOutPath
                ' Only 1 or 2 is accepted because the list has two entries, so an index of 3
                ' carried over from Show is ignored.
                If intFilterIndex > 0 And intFilterIndex <= 2 Then Me.PintFilterIndex = intFilterIndex

                '//データを登録
                Me.objSaveFileDialog.Title = "データ出力"
                Me.objSaveFileDialog.InitialDirectory = Me.PstrFileOutPath 'パス
                Me.objSaveFileDialog.FileName = Me.PstrFileOutName         'ファイル名
                ' Two pairs, so FilterIndex 1 is plain CSV and 2 is quoted CSV, matching the first
                ' two entries in Show.
                Me.objSaveFileDialog.Filter = Me.PstrFilter_CSV1 & "|" & Me.PstrFilter_CSV2
                Me.objSaveFileDialog.FilterIndex = Me.PintFilterIndex      'フィルターインデックス (EXCEL等で保存する形式を変更)
                Me.objSaveFileDialog.OverwritePrompt = True
                If Me.objSaveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                    Me.PstrFileOutName = Me.objSaveFileDialog.FileName
                    strFileOutName = Path.GetFileName(Me.objSaveFileDialog.FileName)                '//選択されたファイル名を戻す
                    strFileOutPath = Path.GetDirectoryName(Me.objSaveFileDialog.FileName) '//選択されたファイルパスを戻す
                    intFilterIndex = Me.objSaveFileDialog.FilterIndex                        '//選択されたフィルターインデックスを戻す
                    ' Same export options as the CSV branches of Show.
                    If Me.objSaveFileDialog.FilterIndex = 1 Then
                        'ｶﾝﾏ区切り
                        Select Case objCSV.ExportCsv _
                                (Me.PstrFileOutName, _
                                objDT, _
                                ",", _
                                Csv.DoubleQuotation.Off, _
                                Csv.FirstLine.ColumnName, _
                                Csv.MsgDsp.Off, _
                                Csv.SaveMode.OverWrite
                                )

                            Case SysConst.Returns.OK
                            Case Else
                                '//CSV出力でエラー発生(注・メソッド内でメッセージ表示済み)
                                Return SysConst.Returns.OK
                        End Select

                    ElseIf Me.objSaveFileDialog.FilterIndex = 2 Then
                        'ｶﾝﾏ区切り
                        'ダブルコーテーションで文字列を括る
                        Select Case objCSV.ExportCsv _
                                (Me.PstrFileOutName, _
                                objDT, _
                                ",", _
                                Csv.DoubleQuotation.On, _
                                Csv.FirstLine.ColumnName, _
                                Csv.MsgDsp.Off, _
                                Csv.SaveMode.OverWrite
                                )

                            Case SysConst.Returns.OK
                            Case Else
                                '//CSV出力でエラー発生(注・メソッド内でメッセージ表示済み)
                                Return SysConst.Returns.OK
                        End Select
                    End If

                End If

            End Using
            Return SysConst.Returns.OK

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
            Return SysConst.Returns.OK
        End Try

    End Function

    Public Overloads Function Show_EXCEL( _
                            ByVal objDT As DataTable _
                                            ) As SysConst.Returns
        ' As in the other short forms, the chosen values are lost in temporaries.
        Return Me.Show_EXCEL(objDT, "", "", 0)
    End Function

    Public Overloads Function Show_EXCEL( _
                            ByVal objDT As DataTable, _
                            ByRef strFileOutName As String, _
                            ByRef strFileOutPath As String, _
                            ByRef intFilterIndex As Integer _
                                            ) As SysConst.Returns
        Try

            ' StartUp(False, True) builds only the Excel filter and sets the index to 1.
            If Me.StartUp(False, True) <> SysConst.Returns.OK Then
                SysMsg.MessageID = SysMsg.ID.F1001 'メソッド内初期設定で失敗しました
                SysMsg.MessageDsp()
                Return SysConst.Returns.OK
            End If

            Using objEXCEL As New Excel
                If strFileOutName.TrimEnd <> String.Empty Then Me.PstrFileOutName = strFileOutName
                If strFileOutPath.TrimEnd <> String.Empty Then Me.PstrFileOutPath = strFileOutPath
                ' The list has one entry, so the only index accepted is 1.
                If intFilterIndex > 0 And intFilterIndex <= 1 Then Me.PintFilterIndex = intFilterIndex

                '//データを登録
                Me.objSaveFileDialog.Title = "データ出力"
                Me.objSaveFileDialog.InitialDirectory = Me.PstrFileOutPath 'パス
                Me.objSaveFileDialog.FileName = Me.PstrFileOutName         'ファイル名
                Me.objSaveFileDialog.Filter = Me.PstrFilter_EXCEL
                Me.objSaveFileDialog.FilterIndex = Me.PintFilterIndex      'フィルターインデックス (EXCEL等で保存する形式を変更)
                Me.objSaveFileDialog.OverwritePrompt = True
                If Me.objSaveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                    Me.PstrFileOutName = Me.objSaveFileDialog.FileName
                    strFileOutName = Path.GetFileName(Me.objSaveFileDialog.FileName)                '//選択されたファイル名を戻す
                    strFileOutPath = Path.GetDirectoryName(Me.objSaveFileDialog.FileName) '//選択されたファイルパスを戻す
                    intFilterIndex = Me.objSaveFileDialog.FilterIndex                        '//選択されたフィルターインデックスを戻す
                    If Me.objSaveFileDialog.FilterIndex = 1 Then
                        '//EXCEL出力
                        Dim strExcelSheetName As String = String.Empty 'シート名はデフォルト名
                        Dim strExcelDataTop As String = String.Empty   'データのスタート開始セルは「A1」にする
                        ' Same Excel options as Show: default sheet and start cell, AutoFit on,
                        ' LineStyle None, messages off.
                        Select Case objEXCEL.ExportExcel( _
                                        Me.PstrFileOutName, _
                                        strExcelSheetName, _
                                        objDT, _
                                        strExcelDataTop, _
                                        Excel.AutoFit.On, _
                                        Excel.LineStyle.None, _
                                        Excel.MsgDsp.Off)
                            Case SysConst.Returns.OK
                            Case Else
                                '//EXCEL出力でエラー発生(注・メソッド内でメッセージ表示済み)
                                Return SysConst.Returns.OK
                        End Select
                    End If

                End If
            End Using
            Return SysConst.Returns.OK

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
            Return SysConst.Returns.OK
        End Try

    End Function

    Public Overloads Function Show_EXCEL_CSV( _
                                ByVal objDT As DataTable _
                                        ) As SysConst.Returns
        ' Arguments go in the long form's order: folder, sheet name, start cell, file name, index.
        ' All are blank or 0, so the defaults apply and nothing comes back to the caller.
        Return Me.Show_EXCEL_CSV( _
                            objDT, _
                            String.Empty, _
                            String.Empty, _
                            "", _
                            "", _
                            0 _
                            )
    End Function

    ''' <summary>
    ''' Unlike the other methods, the folder comes second and the name fifth. The sheet name and
    ''' start cell are passed on to the Excel exporter instead of being left empty.
    ''' </summary>
    Public Overloads Function Show_EXCEL_CSV( _
                            ByVal objDT As DataTable, _
                            ByRef strFileOutPath As String, _
                            ByVal strExcelSheetName As String, _
                            ByVal strExcelDataTop As String, _
                            ByRef strFileOutName As String, _
                            ByRef intFilterIndex As Integer _
                                            ) As SysConst.Returns
        Try

            ' Both kinds of filter are needed, and the stored format is read as in Show.
            If Me.StartUp(True, True) <> SysConst.Returns.OK Then
                SysMsg.MessageID = SysMsg.ID.F1001 'メソッド内初期設定で失敗しました
                SysMsg.MessageDsp()
                Return SysConst.Returns.OK
            End If

            If strFileOutName.TrimEnd <> String.Empty Then Me.PstrFileOutName = strFileOutName
            If strFileOutPath.TrimEnd <> String.Empty Then Me.PstrFileOutPath = strFileOutPath
            ' The stored format uses the order of Show (1 plain CSV, 2 quoted CSV, 3 Excel), so it
            ' is moved to the order of this list before the caller's index is applied.
            If Me.PintFilterIndex >= 1 And Me.PintFilterIndex <= 3 Then Me.PintFilterIndex = (Me.PintFilterIndex Mod 3) + 1
            ' Example: a stored 3 (Excel in Show) becomes 3 Mod 3 + 1 = 1, which is Excel here; a
            ' stored 1 becomes 2, plain CSV; a stored 2 becomes 3, quoted CSV. A caller's index of
            ' 1 to 3 then overrides it and is taken as already in this list's order.
            If intFilterIndex > 0 And intFilterIndex <= 3 Then Me.PintFilterIndex = intFilterIndex

            '//データを登録
            Me.objSaveFileDialog.Title = "データ出力"
            Me.objSaveFileDialog.InitialDirectory = Me.PstrFileOutPath 'パス
            Me.objSaveFileDialog.FileName = Me.PstrFileOutName         'ファイル名
            ' Excel comes first here, so index 1 is Excel, 2 plain CSV and 3 quoted CSV.
            Me.objSaveFileDialog.Filter = Me.PstrFilter_EXCEL & "|" & Me.PstrFilter_CSV1 & "|" & Me.PstrFilter_CSV2
            Me.objSaveFileDialog.FilterIndex = Me.PintFilterIndex      'フィルターインデックス (選択ファイル形式を変更)
            Me.objSaveFileDialog.OverwritePrompt = True
            If Me.objSaveFileDialog.ShowDialog() = _
                    System.Windows.Forms.DialogResult.OK Then

                Me.PstrFileOutName = Me.objSaveFileDialog.FileName
                strFileOutName = Path.GetFileName(Me.objSaveFileDialog.FileName)                '//選択されたファイル名を戻す
                strFileOutPath = Path.GetDirectoryName(Me.objSaveFileDialog.FileName) '//選択されたファイルパスを戻す
                ' The index handed back is in this method's order, so it means a different format
                ' if passed to Show, where 1 is plain CSV.
                intFilterIndex = Me.objSaveFileDialog.FilterIndex                        '//選択されたフィルターインデックスを戻す
                If Me.objSaveFileDialog.FilterIndex = 1 Then
                    '//EXCEL出力
                    Using objEXCEL As New Excel
                        ' Unlike Show, Excel output here uses the caller's sheet name and start
                        ' cell, LineStyle Thin and the exporter's own messages.
                        Select Case objEXCEL.ExportExcel( _
                                        Me.PstrFileOutName, _
                                        strExcelSheetName, _
                                        objDT, _
                                        strExcelDataTop, _
                                        Excel.AutoFit.On, _
                                        Excel.LineStyle.Thin, _
                                        Excel.MsgDsp.On)
                            Case SysConst.Returns.OK
                            Case Else
                                '//EXCEL出力でエラー発生(注・メソッド内でメッセージ表示済み)
                                Return SysConst.Returns.OK
                        End Select
                    End Using
                Else
                    ' The Csv exporter is created only once a CSV entry is chosen, and both CSV
                    ' calls here turn the exporter's messages on.
                    Using objCSV As New Csv
                        If Me.objSaveFileDialog.FilterIndex = 2 Then
                            'ｶﾝﾏ区切り
                            Select Case objCSV.ExportCsv _
                                    (Me.PstrFileOutName, _
                                    objDT, _
                                    ",", _
                                    Csv.DoubleQuotation.Off, _
                                    Csv.FirstLine.ColumnName, _
                                    Csv.MsgDsp.On, _
                                    Csv.SaveMode.OverWrite
                                    )

                                Case SysConst.Returns.OK
                                Case Else
                                    '//CSV出力でエラー発生(注・メソッド内でメッセージ表示済み)
                                    Return SysConst.Returns.OK
                            End Select

                        ElseIf Me.objSaveFileDialog.FilterIndex = 3 Then
                            'ｶﾝﾏ区切り
                            'ダブルコーテーションで文字列を括る
                            Select Case objCSV.ExportCsv _
                                    (Me.PstrFileOutName, _
                                    objDT, _
                                    ",", _
                                    Csv.DoubleQuotation.On, _
                                    Csv.FirstLine.ColumnName, _
                                    Csv.MsgDsp.On, _
                                    Csv.SaveMode.OverWrite
                                    )

                                Case SysConst.Returns.OK
                                Case Else
                                    '//CSV出力でエラー発生(注・メソッド内でメッセージ表示済み)
                                    Return SysConst.Returns.OK
                            End Select
                        End If

                    End Using
                End If

            End If

            Return SysConst.Returns.OK

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
            Return SysConst.Returns.OK
        End Try

    End Function

    Private Function StartUp() As SysConst.Returns
        ' Used by Show, so both CSV filters and the Excel filter are prepared.
        Return Me.StartUp(True, True)
    End Function

    ''' <summary>
    ''' Settings are read first, then the default file name is set to Program.プログラム名, so a full path
    ''' kept in PstrFileOutName from an earlier call is replaced. Filter strings are built only for
    ''' the kinds asked for, and one built by an earlier call on the same instance stays as it was.
    ''' </summary>
    Private Function StartUp( _
                        ByVal blnCSV As Boolean, _
                        ByVal blnEXCEL As Boolean _
                                    ) As SysConst.Returns
        '-------------------------------------
        'システム設定取得
        '-------------------------------------
        If Me.Fnc_Get_SystemSet(blnCSV, blnEXCEL) <> SysConst.Returns.OK Then
            ' When the settings read does not report OK, no name or filters are set.
            Return SysConst.Returns.OK
        End If

        '-------------------------------------
        '初期設定
        '-------------------------------------
        Me.PstrFileOutName = Program.プログラム名 '//デフォルトのファイル名設定
        If blnCSV = True Then
            Me.PstrFilter_CSV1 = "CSV ｶﾝﾏ区切り(*.csv)|*.csv" 'フィルター設定
            Me.PstrFilter_CSV2 = "CSV ｶﾝﾏ区切り&ﾀﾞﾌﾞﾙｸｫｰﾃｰｼｮﾝ括り(*.csv)|*.csv" 'フィルター設定
        End If
        If blnEXCEL = True Then
            Using objEXCEL As New Excel
                ' The pattern comes from the exporter's ExcelFileExtension, so for an extension E
                ' the entry reads description (*E)|*E. A short-lived Excel instance is created
                ' just to read it.
                Me.PstrFilter_EXCEL = "Microsoft Excel ﾌﾞｯｸ(*" & objEXCEL.ExcelFileExtension & ")|*" & objEXCEL.ExcelFileExtension  'フィルター設定
            End Using
        End If

    End Function

    Private Function Fnc_Get_SystemSet() As SysConst.Returns
        Return Me.Fnc_Get_SystemSet(True, True)
    End Function

    ''' <summary>
    ''' The folder is always looked up. The stored format is read only when both CSV and Excel are
    ''' offered; otherwise the index is 1, the first entry of that method's list.
    ''' </summary>
    Private Function Fnc_Get_SystemSet( _
                        ByVal blnCSV As Boolean, _
                        ByVal blnEXCEL As Boolean _
                                        ) As SysConst.Returns
        ' Holds the key currently being read so the error message can name it.
        Dim strWK As String = String.Empty
        Try

            strWK = XMLTstrKey_DataOutPath '//キー情報表示
            If Common.GetSystemSetting(XMLTstrKey_DataOutPath, Me.PstrFileOutPath) _
                = SysConst.Returns.OK Then
            Else
                ' Used whenever the folder lookup does not report OK.
                Me.PstrFileOutPath = Common.FileOutPath
            End If

            If blnEXCEL = True Then
                'EXCEL出力
                If blnCSV = True Then
                    strWK = XMLTstrKey_DataOutFormat '//キー情報表示
                    Dim strDataOutFomatID As String = String.Empty
                    If Common.GetSystemSetting(XMLTstrKey_DataOutFormat, strDataOutFomatID) _
                        = SysConst.Returns.OK Then

                        ' The stored value is used as a Show-order index as it stands, and only 0
                        ' is replaced. For example, a stored 2 opens Show on quoted CSV, and
                        ' Show_EXCEL_CSV, after its remap, on quoted CSV too.
                        Me.PintFilterIndex = SysValope.ObjToInt(strDataOutFomatID)
                        ' A stored value of 0 also falls back to 3, which is Excel in the order of
                        ' Show; Show_EXCEL_CSV moves it to its own order.
                        If Me.PintFilterIndex = 0 Then Me.PintFilterIndex = 3 'エラーの時はＥＸＣＥＬにする
                    Else
                        ' When the format setting cannot be read, Excel, index 3 in Show's order,
                        ' is used.
                        Me.PintFilterIndex = 3 'ＥＸＣＥＬファイル
                    End If
                Else
                    ' Single-kind lists start at their first entry.
                    Me.PintFilterIndex = 1 'ＥＸＣＥＬファイル
                End If
            Else
                Me.PintFilterIndex = 1 'ＥＸＣＥＬファイル
            End If

            Return SysConst.Returns.OK
        Catch ex As Exception
            ' The message names the key held in strWK.
            MessageBox.Show( _
            ex.Message & _
            "(" & strWK & ")" & _
            SysConst.Chars.CrLf & _
            "初期設定でエラーが発生した為、アプリケーションを終了します。", _
            "EXCEL設定値取得エラー(SystemSet)", _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Error)

            ' After the message, the exception is logged and OK is returned, so StartUp goes on
            ' with whatever folder and index were set before the failure.
            Common.OutAppLog(ex)
            Return SysConst.Returns.OK
        End Try
    End Function

End Class
