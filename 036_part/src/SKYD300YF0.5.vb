' Derives per-row rate and per-person amount columns in the grid's bound DataTable and prints the
' form's report. Sub_CALC_率 fills 率 from leftover amount, per-person ration and Pint実施人員.
' Sub_CALC_一人量_率 reads the stored 率 back, so its result reflects whatever 率 each row holds when it
' runs. Fnc_Print finds the layout file through the report master, checks that the file exists,
' then loads the layout and hands it to PrintAction. Dispose releases the designer components
' before the base form.
Option Explicit On
Option Strict On
Option Infer Off

Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.SysMsg
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysValope
Imports ItsPrint_AR.PrintOpen

Partial Public Class SKYD300YF0
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    Private Sub Sub_CALC_一人量_率()
        '計算：一人量 
        Dim dt As DataTable = DirectCast(gmrGrid.DataSource, DataTable)
        Dim dr As DataRow
        For I As Integer = 0 To gmrGrid.Rows.Count - 1
            dr = dt.Rows(I)
            Dim rate As Decimal = ObjToDec(dr("率"))
            Dim amt1 As Decimal = ObjToDec(dr("一人当配給量"))
            Dim calc As Decimal = 0
            ' Rows with a rate of 0 get an 一人量 of 0.
            If rate <> 0 Then
                ' Example: 一人当配給量 50 and 率 15 give 50 × 0.15 = 7.50.
                calc = NumRound(amt1 * (rate / 100), 2)
                ' Results beyond ±CdecMax_一人量 are clamped to that bound and keep their sign.
                If calc > CdecMax_一人量 OrElse calc < -CdecMax_一人量 Then
                    If calc < 0 Then
                        calc = -CdecMax_一人量
                    Else
                        calc = CdecMax_一人量
                    End If
                End If
            End If
            ' The edit is closed in Finally so a failed assignment does not leave the row in edit
            ' mode.
            dr.BeginEdit()
            Try
                dr("一人量") = calc
            Finally
                dr.EndEdit()
            End Try
        Next
    End Sub

    Private Sub Sub_CALC_率()
        '計算：率
        Dim dt As DataTable = DirectCast(gmrGrid.DataSource, DataTable)
        Dim dr As DataRow
        For I As Integer = 0 To gmrGrid.Rows.Count - 1
            dr = dt.Rows(I)
            Dim amt1 As Decimal = ObjToDec(dr("一人当配給量"))
            Dim amt2 As Decimal = ObjToDec(dr("残菜量"))
            ' The total served amount is zero when either the ration or Pint実施人員 is zero; 率 then
            ' stays 0.
            Dim amt3 As Decimal = amt1 * Pint実施人員
            Dim calc As Decimal = 0
            If amt3 <> 0 Then
                ' Leftovers are scaled by 1000 and by 100 for a percentage. Example: 残菜量 1.5,
                ' ration 50 and 200 people give 150000 / 10000 = 15.00.
                calc = NumRound(amt2 * 1000 * 100 / amt3, 2)
            End If
            ' Like 一人量, 率 is clamped to ±CdecMax_率.
            If calc > CdecMax_率 OrElse calc < -CdecMax_率 Then
                If calc < 0 Then
                    calc = -CdecMax_率
                Else
                    calc = CdecMax_率
                End If
            End If
            dr.BeginEdit()
            Try
                dr("率") = calc
            Finally
                dr.EndEdit()
            End Try
        Next
    End Sub

    '*****************************************************************
    'プログラム概要 : レポート印刷を行う
    '引数           : enm印刷区分 PrintMode
    '               : objDT DataTable
    '戻り値         : SysConst.Returns (0:Success other:Error)
    '作成日         : 2013/07/03
    '*****************************************************************
    Private Function Fnc_Print(ByVal enm印刷区分 As PrintMode, ByVal objDT As DataTable) As Returns
        Dim strLayoutPath As String = String.Empty
        Dim strレポートファイル As String
        Using cls帳票管理 As New ItsCustom.Master()
            Using ent帳票管理 As New ItsEntity.AppC帳票管理()
                ' The report file name comes from the master record keyed by the program ID and 0;
                ' a missing record ends the print with an error.
                If cls帳票管理.getC帳票管理(Common.ProgramID, 0, ent帳票管理) = Returns.Success Then
                    strレポートファイル = ent帳票管理.レポートファイル
                Else
                    MessageID = ID.E2014
                    MessageItem1 = "帳票管理マスタが登録されていません。[" & Common.ProgramID & "]"
                    MessageItem2 = "システム環境エラー"
                    MessageDsp()
                    Return Returns.Err
                End If
            End Using
        End Using
        strLayoutPath = Common.ReportFilePath & "\" & strレポートファイル
        ' A missing layout file is reported together with the folder that was searched, and no
        ' report is built.
        If Not System.IO.File.Exists(strLayoutPath) Then
            MessageID = ID.E2014
            MessageItem1 = "レポートファイル[" & strレポートファイル & "]が存在しません。" & Chars.CrLf & "指定フォルダ[" & Common.ReportFilePath & "]"
            MessageItem2 = "エラー"
            MessageDsp()
            Return Returns.Err
        End If
        Using report As New GrapeCity.ActiveReports.SectionReport
            Using reader As New System.Xml.XmlTextReader(strLayoutPath)
                report.LoadLayout(reader)
                reader.Close()
                ' The loaded layout, title, print settings and data are passed to PrintAction, and
                ' this form is passed as well.
                Call ItsPrint_AR.PrintOpen.PrintAction(enm印刷区分, CstrTitleText, report, W印刷設定, objDT, Me, False, True)
            End Using
        End Using
        Return Returns.Success
    End Function

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose runs in Finally, so it still runs if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
