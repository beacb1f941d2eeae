Imports System.Reflection
Imports ItsAppBase
Imports Xunit

' The tests share one database and ItsAppBase's program state: run them one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Helpers every test file uses.</summary>
Public Module TestSupport

    ''' <summary>Common.Startup for a program ID, as the program's *BE does before it opens its form.</summary>
    Public Sub 起動(ByVal strProgramID As String)
        ' Fonts of the forms the last tests closed are finalized now, while nothing draws: libgdiplus under Mono breaks
        ' its heap when the finalizer thread deletes a font while this thread draws text.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Assert.Equal(SysConst.Returns.OK, Common.Startup(strProgramID))
        ' A dialog nothing answers would hang the whole run: a late answer closes it with Cancel.
        If 保険 Is Nothing Then 保険 = New ダイアログ応答(DialogResult.Cancel, 10000)
    End Sub

    <ThreadStatic> Private 保険 As ダイアログ応答

End Module

''' <summary>
''' Answers the modal dialogs (message boxes, sub-forms shown with ShowDialog) the code opens while it is alive,
''' and records each one's text: for a message box "title|message", for another form its title.
''' Use: <c>Using dlg As New ダイアログ応答(DialogResult.OK) … End Using</c>, then read <c>dlg.表示</c>.
''' </summary>
Public NotInheritable Class ダイアログ応答
    Implements IDisposable

    Public ReadOnly 表示 As New List(Of String)
    ''' <summary>Called with each dialog before it is closed (e.g. to fill a sub-form); may be Nothing.</summary>
    Public 操作 As Action(Of Form)
    Private ReadOnly 応答 As DialogResult
    Private ReadOnly tmr As New Timer With {.Interval = 50}
    Private 前回 As Form() = {}
    Private ReadOnly 処理中 As New HashSet(Of Form)

    Public Sub New(Optional ByVal result As DialogResult = DialogResult.OK, Optional ByVal 待ち As Integer = 50)
        応答 = result
        tmr.Interval = 待ち
        AddHandler tmr.Tick, AddressOf 閉じる
        tmr.Start()
    End Sub

    ''' <summary>The last text recorded, or an empty string.</summary>
    Public ReadOnly Property 最後 As String
        Get
            Return If(表示.Count = 0, String.Empty, 表示(表示.Count - 1))
        End Get
    End Property

    Private Sub 閉じる(sender As Object, e As EventArgs)
        Dim 開いている = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.DialogResult = DialogResult.None).ToArray
        ' The late answer closes only what was already open at its previous tick.
        If tmr.Interval > 50 Then
            Dim 新しい = 開いている.Except(前回).ToArray
            前回 = 開いている
            開いている = 開いている.Except(新しい).ToArray
        End If
        For Each frm As Form In 開いている.Except(処理中).ToArray
            ' Mono's message box keeps its message in a private field.
            Dim fld As FieldInfo = frm.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            表示.Add(If(fld Is Nothing, frm.Text, frm.Text & "|" & CStr(fld.GetValue(frm))))
            ' Answered after this tick returns, so that a dialog asking again while it closes gets a later tick.
            処理中.Add(frm)
            Dim f As Form = frm
            f.BeginInvoke(New MethodInvoker(Sub()
                                                If 操作 IsNot Nothing Then 操作(f)
                                                If f.Modal AndAlso f.DialogResult = DialogResult.None Then f.DialogResult = 応答
                                                処理中.Remove(f)
                                            End Sub))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Dispose()
    End Sub
End Class
