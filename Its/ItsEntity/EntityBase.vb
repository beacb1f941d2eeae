Imports System.Reflection

Namespace ItsEntity

    ''' <summary>
    ''' 全エンティティの基底クラス。フィールド名はテーブルの列名と同じで、
    ''' AllValueSet は同名の列から、AllValueCopy は同じ型の別エンティティから値を写す。
    ''' </summary>
    Public MustInherit Class EntityBase
        Implements IDisposable

#Region " 全項目設定（DataRow） "
        ''' <summary>DataRow の同名の列の値を全フィールドに設定する（列の無いフィールドはそのまま、NULL は初期値）。</summary>
        Public Sub AllValueSet(ByVal row As DataRow)
            ' Only public instance fields take part, inherited ones included; properties and
            ' private fields are never set.
            For Each fld As FieldInfo In Me.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance)
                If row.Table.Columns.Contains(fld.Name) Then
                    fld.SetValue(Me, Fnc_変換(row(fld.Name), fld.FieldType))
                End If
            Next
        End Sub
#End Region

#Region " 全項目クリア "
        ''' <summary>全フィールドを初期値（文字列は空文字）に戻す。</summary>
        Public Sub AllValueClear()
            For Each fld As FieldInfo In Me.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance)
                ' Each field gets the NULL result of Fnc_変換: "" for String, Nothing for Date?, and
                ' 0 for Integer and Decimal.
                fld.SetValue(Me, Fnc_変換(DBNull.Value, fld.FieldType))
            Next
        End Sub
#End Region

#Region " 全項目コピー "
        ''' <summary>同じ型のエンティティから全フィールドの値を写す。</summary>
        Public Sub AllValueCopy(ByVal src As EntityBase)
            For Each fld As FieldInfo In Me.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance)
                ' src is read with Me's field list, so it must be of Me's type or derived from it;
                ' any other type makes GetValue throw.
                fld.SetValue(Me, fld.GetValue(src))
            Next
        End Sub
#End Region

        Private Shared Function Fnc_変換(ByVal value As Object, ByVal typ As Type) As Object
            ' typ基底 differs from typ only for Nullable fields, for example Date for Date?.
            Dim typ基底 As Type = If(Nullable.GetUnderlyingType(typ), typ)
            If value Is Nothing OrElse value Is DBNull.Value Then
                If typ Is GetType(String) Then Return String.Empty
                If typ IsNot typ基底 Then Return Nothing
                Return Activator.CreateInstance(typ)
            End If
            ' A non-null value is converted to the underlying type; a decimal 2.5 going into an
            ' Integer field becomes 2, because Convert rounds half to even.
            Return System.Convert.ChangeType(value, typ基底)
        End Function

        ''' <summary>
        ''' Nothing to release; Dispose exists so entities can sit in Using blocks.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
