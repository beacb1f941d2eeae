' データベース (MariaDB) のストアドプロシージャを呼ぶ。接続先は ItsAppBase.ini (どの DBConnection も同じデータベース)。
Imports MySqlConnector
Imports ItsAppBase.SysConst

Namespace ItsAppBase
    ''' <summary>
    ''' Holds one MySqlConnection for the object's lifetime plus an optional current transaction.
    ''' Each SP_ call opens the connection if needed and runs inside tran when one is set. Dispose
    ''' rolls back an uncommitted transaction, so a Using block that never calls CommitTran discards
    ''' its changes.
    ''' </summary>
    Public Class DataAccess
        Implements IDisposable

        ''' <summary>接続先データベースの名前 (すべて ItsAppBase.ini のデータベース)</summary>
        Public Enum DBConnection As Integer
            SqlServer
            DB2
            ItsValope
            APDB
            iSUS_HOKEN
            ItsXDB
            SKYNS
            Ixvoria
            QUALARO
            DB_BRMASTER
            Dodb
            Exセントラル
            GARDEZO
            Main
            PrmKick
            SELECTAcsess
            SelectSELECT
            Use_SKYDBase
            YF
            アップサイザ
            献立DB
        End Enum

        ''' <summary>
        ''' Not opened here; Command or BeginTran opens it on first use, and it stays open until
        ''' Dispose.
        ''' </summary>
        Private ReadOnly cn As MySqlConnection
        ''' <summary>
        ''' Nothing when no transaction is active. Command copies it onto every command, so calls
        ''' made between BeginTran and CommitTran/RollbackTran run inside it.
        ''' </summary>
        Private tran As MySqlTransaction

        Public Sub New()
            Me.New(DBConnection.SqlServer)
        End Sub

        ''' <summary>
        ''' The connection string comes from the Server, Port, Database, User and Password settings.
        ''' Port goes through ObjToInt, so a missing or non-numeric setting becomes 0. utf8mb4 keeps
        ''' 4-byte characters intact.
        ''' </summary>
        Public Sub New(ByVal connection As DBConnection)
            Dim sb As New MySqlConnectionStringBuilder With {
                .Server = Common.設定値("Server"),
                .Port = CUInt(SysValope.ObjToInt(Common.設定値("Port"))),
                .Database = Common.設定値("Database"),
                .UserID = Common.設定値("User"),
                .Password = Common.設定値("Password"),
                .CharacterSet = "utf8mb4"}
            cn = New MySqlConnection(sb.ConnectionString)
        End Sub

        ''' <summary>行を返すプロシージャ: 行があれば OK、なければ NoData、例外は Err (ログに書く)。</summary>
        Public Function SP_GetData(ByVal spName As String, ByVal prm As DataParam_SQLServer, ByRef dt As DataTable) As Returns
            Try
                ' A table passed in is reused. Fill adds rows to it, and rows already there count
                ' toward the OK/NoData result below.
                If dt Is Nothing Then dt = New DataTable
                Using da As New MySqlDataAdapter(Command(spName, prm))
                    da.Fill(dt)
                End Using
                ' For example, 3 rows returned gives OK (0) and no rows gives NoData (1).
                Return If(dt.Rows.Count > 0, Returns.OK, Returns.NoData)
            Catch ex As Exception
                ' Opening the connection happens inside Command, so a connection failure is also
                ' caught here and reported only as Err (9).
                Common.OutAppLog(ex)
                Return Returns.Err
            End Try
        End Function

        Public Function SP_GetData(ByVal spName As String, ByRef dt As DataTable) As Returns
            ' Uses an empty parameter set; disposing it afterwards also disposes its MySqlCommand.
            Using prm As New DataParam_SQLServer
                Return SP_GetData(spName, prm, dt)
            End Using
        End Function

        ''' <summary>行を返さないプロシージャ: OK、例外は Err (ログに書く)。</summary>
        Public Function SP_Execute(ByVal spName As String, ByVal prm As DataParam_SQLServer) As Returns
            Try
                ' The command belongs to prm, so the caller reads OUT parameter values from
                ' prm.Item after this returns.
                Command(spName, prm).ExecuteNonQuery()
                Return Returns.OK
            Catch ex As Exception
                Common.OutAppLog(ex)
                Return Returns.Err
            End Try
        End Function

        Public Function SP_Execute(ByVal spName As String) As Returns
            Using prm As New DataParam_SQLServer
                Return SP_Execute(spName, prm)
            End Using
        End Function

        ' パラメータのコマンドに接続・トランザクション・プロシージャ名を付ける (OUT の値はそのパラメータに戻る)。
        Private Function Command(ByVal spName As String, ByVal prm As DataParam_SQLServer) As MySqlCommand
            If cn.State <> ConnectionState.Open Then cn.Open()
            ' Reuses the parameter object's own command rather than building a new one, so
            ' connection, transaction and name are written onto prm's command.
            Dim cmd As MySqlCommand = prm.Command
            cmd.Connection = cn
            ' Nothing outside a transaction, which makes the command autocommit.
            cmd.Transaction = tran
            cmd.CommandType = CommandType.StoredProcedure
            ' 名前は ` で囲む（「(」を含むプロシージャ名もある）
            cmd.CommandText = "`" & spName & "`"
            Return cmd
        End Function

        Public Sub BeginTran()
            If cn.State <> ConnectionState.Open Then cn.Open()
            ' From here until CommitTran or RollbackTran, every SP_ call runs in this transaction.
            tran = cn.BeginTransaction()
        End Sub

        Public Sub CommitTran()
            ' Requires a prior BeginTran; with tran Nothing this line throws
            ' NullReferenceException.
            tran.Commit()
            ' Cleared so that a later RollbackTran or Dispose does nothing.
            tran = Nothing
        End Sub

        ''' <summary>コミット後・開始前は何もしない。</summary>
        Public Sub RollbackTran()
            If tran Is Nothing Then Return
            tran.Rollback()
            tran = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Rolls back only a transaction still open; after CommitTran this returns at once.
            RollbackTran()
            cn.Dispose()
        End Sub
    End Class
End Namespace
