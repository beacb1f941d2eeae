' Declares private enumerations and structures nested in the form class, with no logic of their
' own; being private, they can be used only from code inside this class.
Imports GrapeCity.Win.MultiRow
Imports ItsAppBaseV30.ItsAppBase
Imports ItsSearchV30.ItsSearch
Imports ItsControlsV30.ItsControls

Partial Public Class SKYD010_MainF0
    Inherits System.Windows.Forms.Form

#Region "列挙体"
    ''' <summary>
    ''' 処理区分
    ''' </summary>
    Private Enum Enm処理区分
        新規 = 0
        参照 = 1
        標準参照 = 2
        修正 = 3
    End Enum

    ''' <summary>
    ''' 参照区分
    ''' </summary>
    Private Enum Enm参照区分
        通常 = 0
        参照 = 1
    End Enum

    ''' <summary>
    ''' 読込区分
    ''' </summary>
    Private Enum Enm読込区分
        カレントコード = 0
        前コード = 1
        次コード = 2
    End Enum

    ''' <summary>
    ''' End needs brackets because it is a reserved word in Visual Basic. Since End is 0, a
    ''' ProcessMode variable that is never assigned reads as End.
    ''' </summary>
    Private Enum ProcessMode
        [End] = 0
        Begin = 1
    End Enum

    ''' <summary>
    ''' On is bracketed because Visual Basic treats it as a keyword. Off is 0, so an unassigned
    ''' ProcessState reads as Off.
    ''' </summary>
    Private Enum ProcessState
        Off = 0
        [On] = 1
    End Enum

#End Region

#Region "構造体"
    ''' <summary>
    ''' ヘッダー検索用構造体
    ''' </summary>
    Private Structure ヘッダーInfo
        ''' <summary>
        ''' Because this is a structure, assigning it copies every field. A new instance starts with
        ''' Nothing strings and a zero frequency.
        ''' </summary>
        Public str全体加熱区分 As String
        Public str旧コード As String
        Public int使用頻度 As Integer
        Public str料理略名 As String
    End Structure

    ''' <summary>
    ''' 対象検索用構造体
    ''' </summary>
    Private Structure 対象Info
        Public str名称 As String
        ''' <summary>
        ''' dec掛率 is Decimal, so rates multiplied by it avoid binary floating-point rounding.
        ''' </summary>
        Public dec掛率 As Decimal
    End Structure

    ''' <summary>
    ''' 明細検索用構造体
    ''' </summary>
    Private Structure 成分Info
        ''' <summary>
        ''' The numbered names skip 23 and go from dec22 straight to dec24, so the structure holds
        ''' 25 Decimal fields, each starting at zero.
        ''' </summary>
        Public dec1エネルギー As Decimal
        Public dec2水分 As Decimal
        Public dec3蛋白質_植物性 As Decimal
        Public dec4蛋白質_動物性 As Decimal
        Public dec5脂質_動物性 As Decimal
        Public dec6脂質_植物性 As Decimal
        Public dec7炭水化物_糖質 As Decimal
        Public dec8炭水化物_繊維 As Decimal
        Public dec9灰分 As Decimal
        Public dec10無機質_カルシウム As Decimal
        Public dec11無機質_リン As Decimal
        Public dec12無機質_鉄 As Decimal
        Public dec13無機質_ナトリウム As Decimal
        Public dec14レチノール As Decimal
        Public dec15カロテン As Decimal
        Public dec16レチノール当量 As Decimal
        Public dec17ビタミン_Ｂ１ As Decimal
        Public dec18ビタミン_Ｂ２ As Decimal
        Public dec19ビタミン_Ｃ As Decimal
        Public dec20塩分相当量 As Decimal
        Public dec21植物繊維_水溶性 As Decimal
        Public dec22植物繊維_不溶性 As Decimal
        Public dec24その他 As Decimal
        Public dec25マグネシウム As Decimal
        Public dec26亜鉛 As Decimal
    End Structure

    ''' <summary>
    ''' 明細検索用構造体
    ''' </summary>
    Private Structure 釜数Info
        ''' <summary>
        ''' The four yields are fixed numbered fields, and nothing in the structure ties int使用釜数 to
        ''' how many of them are filled.
        ''' </summary>
        Public int使用釜数 As Integer
        Public dec出来上り量1 As Decimal
        Public dec出来上り量2 As Decimal
        Public dec出来上り量3 As Decimal
        Public dec出来上り量4 As Decimal
    End Structure

#End Region

End Class
