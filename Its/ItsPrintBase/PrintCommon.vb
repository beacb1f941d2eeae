Imports ItsAppBase
Imports ItsEntity

Namespace ItsPrintBase

    ''' <summary>
    ''' 印刷共通
    ''' </summary>
    Public Class PrintCommon

        ''' <summary>帳票の種類</summary>
        Public Enum ReportType
            ''' <summary>A4の帳票</summary>
            Only_A4_Un_Pattern
            ''' <summary>A4の帳票をプレビューで開く</summary>
            プレビュー
        End Enum

        ''' <summary>
        ''' 帳票IDと帳票の種類から印刷設定を作る
        ''' </summary>
        Public Shared Function Startup(ByVal enmType As ReportType, ByVal str帳票ID As String, ByVal objSetting As W印刷設定) As SysConst.Returns
            ' Without a settings object it returns NG and changes nothing.
            If objSetting Is Nothing Then Return SysConst.Returns.NG
            objSetting.帳票ID = str帳票ID
            ' Both report types give A4; the type decides only whether to preview.
            objSetting.用紙サイズ = Drawing.Printing.PaperKind.A4
            ' Only プレビュー sets True; Only_A4_Un_Pattern leaves False, which PrintAction in Normal
            ' mode takes as print.
            objSetting.プレビュー = (enmType = ReportType.プレビュー)
            Return SysConst.Returns.OK
        End Function

    End Class

End Namespace
