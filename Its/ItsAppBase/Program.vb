' 起動中のプログラム: 起動パラメータと画面の処理モード
Namespace ItsAppBase
    ''' <summary>
    ''' Process-wide state: パラメータ1 is a shared settable property that starts as an empty string.
    ''' </summary>
    Public Module Program

        ''' <summary>画面の処理モード</summary>
        Public Enum ExecuteMode As Integer
            ''' <summary>
            ''' Members take positional values from 0 (Insert = 0, Modify = 1, through Upd_Execute =
            ''' 15), so reordering them changes the numbers callers compare or store.
            ''' </summary>
            [Insert]
            Modify
            [Update]
            Create
            Reuse
            Guidance
            UpdateMode
            All
            [Delete]
            Ins_Continue
            Ins_Execute
            Ins_Init
            InsertMode
            PROCCESING_SELECT
            PROCCESING_UPDATE
            Upd_Execute
        End Enum

        ''' <summary>プログラム名 (Common.ProgramName)</summary>
        Public ReadOnly Property プログラム名 As String
            Get
                ' Read on every access, so it always reflects the current Common.ProgramName.
                Return Common.ProgramName
            End Get
        End Property

        ''' <summary>起動コマンドの 2 つ目の項目 (「ID,パラメータ1」)</summary>
        Public Property パラメータ1 As String = String.Empty

    End Module
End Namespace
