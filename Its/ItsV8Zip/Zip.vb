Imports System.IO
Imports System.IO.Compression
Imports ItsAppBase

Namespace ItsV8Zip

    ''' <summary>
    ''' Zipファイルの作成・解凍とCsvの取込
    ''' </summary>
    Public Class Zip
        Implements IDisposable

        ''' <summary>チェック条件</summary>
        Public Enum ConditionFlg
            ''' <summary>ディレクトリが存在すること</summary>
            Exist
            ''' <summary>ディレクトリが無ければ作成する</summary>
            ディレクトリ
        End Enum

        ''' <summary>
        ''' ディレクトリのチェック
        ''' </summary>
        Public Function Check_Directory(ByVal enmCondition As ConditionFlg, ByVal strPath As String) As SysConst.Returns
            Try
                ' A null or empty path is NG under either condition, and an existing directory is
                ' OK under either. A missing directory is created only under ディレクトリ, and a failed
                ' creation falls to the Catch as NG.
                If String.IsNullOrEmpty(strPath) Then Return SysConst.Returns.NG
                If Directory.Exists(strPath) Then Return SysConst.Returns.OK
                If enmCondition = ConditionFlg.ディレクトリ Then
                    Directory.CreateDirectory(strPath)
                    Return SysConst.Returns.OK
                End If
                Return SysConst.Returns.NG
            Catch ex As Exception
                Return SysConst.Returns.NG
            End Try
        End Function

        ''' <summary>
        ''' フォルダの内容をZipファイルにする（既存のZipは置き換える）
        ''' </summary>
        ''' <param name="blnDelete">True：作成後に元フォルダを削除</param>
        Public Function CreateZip(ByVal strSourceDir As String, ByVal strZipFile As String, ByVal blnDelete As Boolean) As SysConst.Returns
            Try
                ' A missing source folder gives Warning, kept apart from NG, which marks a failure
                ' while zipping.
                If Not Directory.Exists(strSourceDir) Then Return SysConst.Returns.Warning
                ' ZipFile.CreateFromDirectory throws if the target file already exists, so the old
                ' archive is removed first. The source folder is deleted only after the archive is
                ' written; any exception before that returns NG and leaves the folder in place.
                If File.Exists(strZipFile) Then File.Delete(strZipFile)
                ZipFile.CreateFromDirectory(strSourceDir, strZipFile)
                If blnDelete Then Directory.Delete(strSourceDir, True)
                Return SysConst.Returns.OK
            Catch ex As Exception
                Return SysConst.Returns.NG
            End Try
        End Function

        ''' <summary>
        ''' Zipファイルを解凍する（同名のファイルは上書き）。Zipファイルが無い時はWarning
        ''' </summary>
        ''' <param name="blnDelete">True：解凍後にZipファイルを削除</param>
        Public Function ExtractZip(ByVal strZipFile As String, ByVal strDestDir As String, ByVal blnDelete As Boolean) As SysConst.Returns
            Try
                If Not File.Exists(strZipFile) Then Return SysConst.Returns.Warning
                Directory.CreateDirectory(strDestDir)
                Using objArchive As ZipArchive = ZipFile.OpenRead(strZipFile)
                    For Each objEntry As ZipArchiveEntry In objArchive.Entries
                        Dim strFile As String = Path.Combine(strDestDir, objEntry.FullName)
                        ' An entry with an empty Name is a directory entry, whose FullName ends in
                        ' a separator. File entries get their parent folder created first, since
                        ' an archive need not hold separate directory entries.
                        If String.IsNullOrEmpty(objEntry.Name) Then
                            Directory.CreateDirectory(strFile)
                        Else
                            Directory.CreateDirectory(Path.GetDirectoryName(strFile))
                            objEntry.ExtractToFile(strFile, True)
                        End If
                    Next
                End Using
                ' The delete comes after the Using block, so the archive's file handle is already
                ' closed.
                If blnDelete Then File.Delete(strZipFile)
                Return SysConst.Returns.OK
            Catch ex As Exception
                Return SysConst.Returns.NG
            End Try
        End Function

        ''' <summary>
        ''' Csvファイル（1行目は列名）をデータテーブルに取込む
        ''' </summary>
        Public Function ImportCsv(ByVal strFileName As String, ByRef objDataTable As DataTable) As SysConst.Returns
            ' A missing file gives NG here rather than Warning. This method has no Try, so
            ' exceptions from the Csv import reach the caller.
            If Not File.Exists(strFileName) Then Return SysConst.Returns.NG
            Using objCsv As New ItsEditFile.Csv
                Return objCsv.ImportCsv(strFileName, objDataTable)
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
