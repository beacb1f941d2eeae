Namespace ItsEntity

    ''' <summary>パラメータファイル（FDPARAF）</summary>
    Public Class FDPARAF
        Inherits EntityBase
        ''' <summary>
        ''' Field names must equal the result columns, because AllValueSet matches public fields to
        ''' columns by name; a renamed field is simply no longer filled.
        ''' </summary>
        Public PARCCODE As Integer
        ''' <summary>
        ''' Strings start as empty, which is the same state AllValueClear gives, so a new entity and
        ''' a cleared one look the same.
        ''' </summary>
        Public PARCNAME As String = String.Empty
        Public PARYY1 As Integer
        Public PARMM1 As Integer
        Public PARYY2 As Integer
        Public PARMM2 As Integer
        Public PARSZEIRITU As Decimal
        Public PARTAISYOKBN As String = String.Empty
        Public PARTAISYORYAK1 As String = String.Empty
        Public PARTAISYORYAK2 As String = String.Empty
        Public PARTAISYORYAK3 As String = String.Empty
        Public PARTAISYORYAK4 As String = String.Empty
        Public PARCTL As Integer
        Public PARHACPTN As Integer
        Public PARHTANKAKBN As Integer
        Public PARKBN3 As Integer
        Public PARKBN8 As Integer
        Public PARKBN10 As Integer
        Public PARKAKE1 As Decimal
        Public PARKAKE2 As Decimal
        Public PARKAKE3 As Decimal
        Public PARKAKE4 As Decimal
        Public PARKENKYUCD As Integer
        Public PARMNT2DD As Integer
        ''' <summary>
        ''' Date? keeps a NULL column as Nothing, where a plain Date field would get Date.MinValue
        ''' instead.
        ''' </summary>
        Public PARROCKDATE As Date?
        Public PARUPDDATE As Date?
    End Class

    ''' <summary>パラメータファイル4（FDPARA4）</summary>
    Public Class FDPARA4
        Inherits EntityBase
        Public PARAHDKBN As Integer
        Public PARAHDSYUKBN As Integer
        Public PARAHDYYMM As String = String.Empty
        Public PARAHOKOKUBI As Date?
    End Class

    ''' <summary>報告書区分（FDHOUKOK）</summary>
    Public Class FDHOUKOK
        Inherits EntityBase
        Public HOUCODE As Integer
        Public HOUNAME As String = String.Empty
    End Class

    ''' <summary>学校マスタ（FDSCHOOLHD）</summary>
    Public Class FDSCHOOLHD
        Inherits EntityBase
        Public SCHCODE As Integer
        Public SCHSCHNM As String = String.Empty
        Public SCHRYAKUNM As String = String.Empty
    End Class

    ''' <summary>仕入先マスタ（FDSIRMST）</summary>
    Public Class FDSIRMST
        Inherits EntityBase
        Public SIRCODE As Integer
        Public SIRSIRNM As String = String.Empty
        Public SIRRYAKUNM As String = String.Empty
    End Class

    ''' <summary>食品マスタ（FDFODMST）</summary>
    Public Class FDFODMST
        Inherits EntityBase
        ''' <summary>
        ''' FODKEY is the food code that Syokuhin probes and that Search reads from the chosen row.
        ''' </summary>
        Public FODKEY As String = String.Empty
        Public FODNAME As String = String.Empty
        Public FODRAKNM As String = String.Empty
        Public FODHIRARYAK As String = String.Empty
        Public FODHACYUMEI As String = String.Empty
        Public FODHACCD As Integer
        Public FODKSDSP As Integer
        Public FODBUNKA As Integer
        Public FODGNBKB As Integer
        Public FODYOBIS2 As Integer
        Public FODKENKY As Integer
        Public FODUPDYMD As Date?
    End Class

    ''' <summary>食品規格（FDKIKKFL）</summary>
    Public Class FDKIKKFL
        Inherits EntityBase
        Public KIKIKOSURYO As Decimal
        Public KIKIRISU As Integer
        Public KIKMEISO As String = String.Empty
        Public KIKSURYO As Decimal
        Public KIKTANKA As Decimal
        Public KIKCTL As Integer
        Public KIKKBN1 As String = String.Empty
    End Class

    ''' <summary>分解マスタ（FDBUNKAI）</summary>
    Public Class FDBUNKAI
        Inherits EntityBase
    End Class

    ''' <summary>料理マスタ ヘッダー（FDRYOMSTHD）</summary>
    Public Class RYOMSTHD
        Inherits EntityBase
        ''' <summary>
        ''' RYORCODE also appears in FDHYOJUNHD, so one column name fills either entity.
        ''' </summary>
        Public RYORCODE As Integer
        Public RYOMEISYO As String = String.Empty
        Public RYOHIRAGANA As String = String.Empty
    End Class

    ''' <summary>標準料理マスタ ヘッダー（FDHYOJUNHD）</summary>
    Public Class FDHYOJUNHD
        Inherits EntityBase
        ''' <summary>
        ''' Only the code is filled from a chosen 標準料理一覧 row, because the other columns have no
        ''' field to go to.
        ''' </summary>
        Public RYORCODE As Integer
    End Class

    ''' <summary>献立マスタ ヘッダー（FDKONFLHD）</summary>
    Public Class KONFLHD
        Inherits EntityBase
        ''' <summary>
        ''' This is the only field, so a KONFLHD lookup or list choice keeps just the menu code.
        ''' </summary>
        Public KONKCODE As Integer
    End Class

    ''' <summary>帳票管理（C帳票管理）</summary>
    Public Class AppC帳票管理
        Inherits EntityBase
        ''' <summary>
        ''' Filled by Master.getC帳票管理 from the column of the same name.
        ''' </summary>
        Public レポートファイル As String = String.Empty
    End Class

    ''' <summary>個数（App個数）</summary>
    Public Class App個数
        Inherits EntityBase
    End Class

    ''' <summary>印刷設定（ItsPrintBase.PrintCommon.Startup が設定し、ItsPrint_AR.PrintOpen.PrintAction が使う）</summary>
    Public Class W印刷設定
        Inherits EntityBase
        ''' <summary>
        ''' Set by PrintCommon.Startup; PrintAction uses it as the document name when it is not
        ''' empty.
        ''' </summary>
        Public 帳票ID As String = String.Empty
        ''' <summary>
        ''' Starts as A4, but AllValueClear turns it into PaperKind value 0, Custom, because it is a
        ''' non-nullable value type.
        ''' </summary>
        Public 用紙サイズ As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.A4
        ''' <summary>
        ''' False by default, so PrintAction in Normal mode prints rather than previews.
        ''' </summary>
        Public プレビュー As Boolean
    End Class

End Namespace
