' ストアドプロシージャのパラメータ。名前は呼出し側の「@名前」のまま (プロシージャ側は @ なし)。
' DataTable の値 (表形式パラメータ) は JSON の文字列 (列名をキーにした行オブジェクトの配列) にして渡す。
Imports System.Globalization
Imports System.Text
Imports MySqlConnector

Namespace ItsAppBase
    ''' <summary>
    ''' Wraps one MySqlCommand. Callers add parameters here; DataAccess.Command then sets
    ''' connection, transaction and procedure name on the same command and runs it. OUT values are
    ''' read back through Item.
    ''' </summary>
    Public Class DataParam_SQLServer
        Implements IDisposable

        ''' <summary>
        ''' Friend so DataAccess can take it; it lives and is disposed with this object.
        ''' </summary>
        Friend ReadOnly Command As New MySqlCommand

        ''' <summary>パラメータの一覧。OUT パラメータの値は実行後に Item("@名前").Value で読む。</summary>
        Public ReadOnly Property Item As MySqlParameterCollection
            Get
                Return Command.Parameters
            End Get
        End Property

        Public Sub Add_In(ByVal name As String, ByVal value As Object)
            ' The value passes through 値 first, so Nothing is sent as DBNull and a DataTable as
            ' JSON text. The name is used exactly as given.
            Command.Parameters.AddWithValue(name, 値(value))
        End Sub

        Public Sub Add_Out(ByVal name As String, ByVal value As Object, ByVal type As SqlDbType)
            ' The SQL Server type is mapped by 型, and the initial value goes through 値 like IN
            ' values.
            Dim p As New MySqlParameter(name, 型(type)) With {.Direction = ParameterDirection.Output, .Value = 値(value)}
            Command.Parameters.Add(p)
        End Sub

        ''' <summary>
        ''' For example, an enum member whose value is 2 is sent as Integer 2, and a DataTable as
        ''' the string from ToJson.
        ''' </summary>
        Private Shared Function 値(ByVal value As Object) As Object
            If value Is Nothing Then Return DBNull.Value
            If TypeOf value Is DataTable Then Return ToJson(DirectCast(value, DataTable))
            If TypeOf value Is [Enum] Then Return Convert.ToInt32(value)
            Return value
        End Function

        ''' <summary>
        ''' Any type not listed, such as NVarChar, Char or Text, maps to VarChar. TinyInt maps to
        ''' UByte because SQL Server tinyint is unsigned 0 to 255.
        ''' </summary>
        Private Shared Function 型(ByVal type As SqlDbType) As MySqlDbType
            Select Case type
                Case SqlDbType.Int : Return MySqlDbType.Int32
                Case SqlDbType.BigInt : Return MySqlDbType.Int64
                Case SqlDbType.SmallInt : Return MySqlDbType.Int16
                Case SqlDbType.TinyInt : Return MySqlDbType.UByte
                Case SqlDbType.Bit : Return MySqlDbType.Bool
                Case SqlDbType.Decimal, SqlDbType.Money, SqlDbType.SmallMoney : Return MySqlDbType.Decimal
                Case SqlDbType.Float, SqlDbType.Real : Return MySqlDbType.Double
                Case SqlDbType.Date, SqlDbType.DateTime, SqlDbType.DateTime2, SqlDbType.SmallDateTime : Return MySqlDbType.DateTime
                Case Else : Return MySqlDbType.VarChar
            End Select
        End Function

        ''' <summary>[{"列名":値,…},…]。日付は 'yyyy-MM-dd HH:mm:ss'、DBNull は null。</summary>
        Friend Shared Function ToJson(ByVal dt As DataTable) As String
            ' For example, a row with Name a"b, Qty 2 and Flag True becomes
            ' [{"Name":"a\"b","Qty":2,"Flag":true}]. An empty table gives [].
            Dim sb As New StringBuilder("[")
            For Each row As DataRow In dt.Rows
                ' Deleted rows are skipped because reading their values would throw
                ' DeletedRowInaccessibleException.
                If row.RowState = DataRowState.Deleted Then Continue For
                ' A length above 1 means an object already follows "[", so a separating comma is
                ' needed.
                If sb.Length > 1 Then sb.Append(","c)
                sb.Append("{"c)
                For Each col As DataColumn In dt.Columns
                    ' Ordinal 0 is the first column, which gets no leading comma.
                    If col.Ordinal > 0 Then sb.Append(","c)
                    sb.Append(文字列(col.ColumnName)).Append(":"c)
                    Dim v As Object = row(col)
                    If IsDBNull(v) Then
                        sb.Append("null")
                    ElseIf TypeOf v Is Boolean Then
                        sb.Append(If(CBool(v), "true", "false"))
                    ElseIf TypeOf v Is Date Then
                        sb.Append(文字列(CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)))
                    ElseIf IsNumeric(v) AndAlso Not TypeOf v Is String Then
                        sb.Append(Convert.ToString(v, CultureInfo.InvariantCulture))
                    Else
                        ' Any other type is written as its quoted ToString text.
                        sb.Append(文字列(v.ToString))
                    End If
                Next
                sb.Append("}"c)
            Next
            Return sb.Append("]"c).ToString
        End Function

        Private Shared Function 文字列(ByVal s As String) As String
            Dim sb As New StringBuilder("""")
            For Each c As Char In s
                Select Case c
                    Case """"c : sb.Append("\""")
                    Case "\"c : sb.Append("\\")
                    Case Else
                        If AscW(c) < 32 Then sb.Append("\u").Append(AscW(c).ToString("x4")) Else sb.Append(c)
                End Select
            Next
            Return sb.Append(""""c).ToString
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Command.Dispose()
        End Sub
    End Class
End Namespace
