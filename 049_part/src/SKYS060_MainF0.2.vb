' Sets up form startup details: disabled-state colours for GrapeCity editors and function-key
' shortcuts. The header and body containers are scanned, and each child that is an editor, or an
' editor directly inside a GroupBox, gets the read-only colours from SysColor for its disabled
' state. Overloads share one name, and the argument type picks which one runs. Two public
' properties hold the command-line arguments and an incoming code value.
Imports ItsAppBase

Partial Public Class SKYS060_MainF0
    Inherits System.Windows.Forms.Form

    'Public property
    Public Property コマンドライン引数 As String()
    Public Property IN_食品コード As String

#Region "初期処理"
    Private Function Fnc_INI_Program() As SysConst.Returns
    End Function

    Private Sub Sub_INI_DisabledColor()

        ' Header first, then body; each container is scanned only through its direct children.
        Call Sub_INI_DisabledColor(Me.cntHead)
        Call Sub_INI_DisabledColor(Me.cntBody)

    End Sub

    ''' <summary>
    ''' 非活性時の色(ヘッダ・スクロール)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_DisabledColor(ByVal objGcContainer As GrapeCity.Win.Containers.GcContainer)
        Dim objControl As Control
        For Each objControl In objGcContainer.Controls

            ' IsAssignableFrom also matches any type derived from EditBase, so subclassed editors
            ' get the colours too; any other control is skipped.
            If GetType(GrapeCity.Win.Editors.EditBase).IsAssignableFrom(objControl.GetType) = True Then
                Dim objGcEditor As GrapeCity.Win.Editors.EditBase = CType(objControl, GrapeCity.Win.Editors.EditBase)
                Call Sub_INI_DisabledColor(objGcEditor)
            ElseIf TypeOf objControl Is GroupBox Then
                Dim objGroupBox As GroupBox = CType(objControl, GroupBox)
                ' The GroupBox overload checks only its own direct children, so editors in deeper
                ' nesting keep their default disabled colours.
                Call Sub_INI_DisabledColor(objGroupBox)
            End If
        Next

    End Sub
    ''' <summary>
    ''' 非活性時の色(セット)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_DisabledColor(ByVal objGcEditor As GrapeCity.Win.Editors.EditBase)
        ' A disabled editor is painted like a read-only field.
        objGcEditor.DisabledBackColor = SysColor.ReadOnlyBackColor
        objGcEditor.DisabledForeColor = SysColor.ReadOnlyForeColor

    End Sub
    ''' <summary>
    ''' 非活性時の色(GroupBox)
    ''' </summary>
    ''' <param name="objGroupBox"></param>
    ''' <remarks></remarks>
    Private Sub Sub_INI_DisabledColor(ByVal objGroupBox As System.Windows.Forms.GroupBox)
        Dim objControl As System.Windows.Forms.Control
        For Each objControl In objGroupBox.Controls

            If GetType(GrapeCity.Win.Editors.EditBase).IsAssignableFrom(objControl.GetType) = True Then
                Dim objGcEditor As GrapeCity.Win.Editors.EditBase = CType(objControl, GrapeCity.Win.Editors.EditBase)
                Call Sub_INI_DisabledColor(objGcEditor)
            End If
        Next
    End Sub

    ''' <summary>
    ''' ショートカットキー
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_Shortcut()

        '各ボタンにおいて同じであればここで指定
        '文字種は各ページにて処理する


        'ボタンと同じキーを指定
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F1)
        ' F1 was added above, so the keys registered are F1, F2, F5, F6, F9 and F10.
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F2)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F5)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F6)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F9)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F10)

    End Sub

#End Region

End Class
