' 定数: 処理結果、文字、フラグ、区分。
Namespace ItsAppBase
    ''' <summary>
    ''' Callers that Import ItsAppBase.SysConst, as DataAccess and SysValope do, use these members
    ''' unqualified.
    ''' </summary>
    Public Module SysConst

        ''' <summary>処理結果。呼出し側が同じ意味で比べる名前は同じ値を持つ。</summary>
        Public Enum Returns As Integer
            ' 正常終了 (0): 呼出し側が正常の意味で比べる名前
            OK = 0
            ''' <summary>
            ''' Every name here has value 0, and enums compare by value, so testing against any of
            ''' them equals testing against Returns.OK. ToString on a 0 result may give any of these
            ''' names, not necessarily OK.
            ''' </summary>
            SUCCESS = 0
            Normal = 0
            Complete = 0
            NomalEnd = 0
            C_OK = 0
            ''' <summary>
            ''' Err_Nml, Error_Success, CommitEdit and ReturnCode are also 0 and therefore test for
            ''' success.
            ''' </summary>
            Err_Nml = 0
            ChkOK = 0
            cstttnNml = 0
            SUCCEED = 0
            Nml = 0
            処理正常 = 0
            RTN_SUCCESS = 0
            RetOK = 0
            Error_Success = 0
            Ｔ正常 = 0
            ccNormal = 0
            Nomal = 0
            RTN_OK = 0
            RtnOK = 0
            STS_Cont = 0
            ExitSuccess = 0
            Fin = 0
            I_OK = 0
            正常終了 = 0
            RC_SUCCESS = 0
            ProcOK = 0
            Successful = 0
            Normal_End = 0
            ReturnCode = 0
            Inf_Success = 0
            ItsOK = 0
            COMP = 0
            Processed = 0
            P_RET_NORMAL = 0
            R_NORMAL = 0
            RT_OK = 0
            RTN_NORMAL = 0
            Sucsess = 0
            CONTINUE_ = 0
            iOK = 0
            pcSuccess = 0
            SS_NOMAL = 0
            CommitEdit = 0
            Conditions = 0
            ExitSubOK = 0
            Normally = 0
            OKProc = 0
            RC_OK = 0
            RET_OK = 0
            v成功 = 0
            ' 該当なし (1): 処理はできたがデータがない
            NG = 1
            ''' <summary>
            ''' All names here are 1, the value SP_GetData returns for an empty result, so checking
            ''' against NotFound, ZeroCount or Warning is the same test as NoData.
            ''' </summary>
            Failure = 1
            Warning = 1
            NG_Target = 1
            NG_NOTFOUND = 1
            RTN_NODATA = 1
            NoData = 1
            cstttnNon = 1
            Info = 1
            NoDataFound = 1
            Information = 1
            NotFound = 1
            対象データなし = 1
            Ｒ終了 = 1
            Error_NoData = 1
            RC_NOTEXISTS = 1
            Read_NoData = 1
            RtnNG_NoData = 1
            C_完了 = 1
            NG_NORECORD = 1
            ZeroCount = 1
            Sql_Error_NoData = 1
            該当データなし = 1
            Err_Empty = 1
            NoMasterError = 1
            NotData = 1
            NotExist = 1
            ccWarning = 1
            ExitWarning = 1
            Not_Exist = 1
            NoTarget = 1
            NoTargetData = 1
            R_NOEXISTS = 1
            RT_NODATA = 1
            RTN_WARN = 1
            Wrn_Error = 1
            RetNG_NOTFOUND = 1
            STS_NotFound = 1
            RTN_NOTEXISTS = 1
            ' その他: それぞれ別の値。Err は DataAccess・変換などが失敗で返す値
            Err = 9
            Abnormal = 10
            Critical = 11
            RTN_ERROR = 12
            C_NG = 13
            ErrorEnd = 14
            cstttnErr = 15
            RetError = 16
            Abnormality = 17
            ErrOtherID = 18
            ''' <summary>
            ''' [False] (19) and [True] (79) are ordinary codes; converting either to Boolean gives
            ''' True because both are nonzero.
            ''' </summary>
            [False] = 19
            Ｅラ = 20
            Hantei = 21
            System_error = 22
            ParameterError = 23
            ABORT = 24
            RtnNG = 25
            ccError = 26
            MsgDspErr = 27
            [Error] = 28
            OtherError = 29
            致命的なエラー = 31
            ERR_ABORT = 32
            Err_Event = 33
            ErrCheck = 34
            Fatal = 35
            CANCEL = 36
            Error_Ignore = 37
            STS_Rtn = 38
            ProcErr = 39
            Abend_End = 41
            Fail = 42
            Fault = 43
            ProcError = 44
            RC_EXCEPTION = 45
            ''' <summary>
            ''' ChkNG is 1, so it equals NoData rather than any error code listed near it.
            ''' </summary>
            ChkNG = 1
            DBError = 48
            Error_Failure = 49
            ErrWarning = 50
            I_Other = 51
            InnerError = 52
            InputError = 53
            Over = 54
            ''' <summary>
            ''' ReturnError is 25, the same value as RtnNG.
            ''' </summary>
            ReturnError = 25
            RetWarning = 57
            STS_Err = 58
            ValidatinError = 59
            Aborted = 60
            Business_error = 61
            CNL = 62
            ERR_PRMTYPE = 63
            ErrSystem = 64
            I_NG_RunErr = 65
            InvalidProcess = 66
            localError = 67
            ProcErrEND = 68
            R_ERROR = 69
            RetWriteNG = 70
            RT_NG = 71
            RTN_CANCEL = 72
            RTN_ERR = 73
            RtnCancel = 74
            RtnNG_EndOfSale = 75
            RtnNG_NoFoodFormat = 76
            Skip = 77
            [Stop] = 78
            [True] = 79
            Unknown = 80
            Ups = 81
            UserError = 82
            ValueFalse = 0 ' 正常終了: 050 が SUCCESS と同じ意味で比べる
            WarningAlert = 1 ' 該当データなし: 001 が RC_NOTEXISTS と同じ意味で比べる
            処理 = 86
        End Enum

        ''' <summary>検索画面の結果</summary>
        Public Enum Returns_Search As Integer
            ' 選択された (0)、取消 (1)、該当なし (2)、その他はそれぞれ別の値
            Normal = 0
            ''' <summary>
            ''' Separate enum type from Returns: all names here are 0, meaning a row was chosen.
            ''' DataExists and Search further down are 0 as well.
            ''' </summary>
            OK = 0
            Success = 0
            RTN_SUCCESS = 0
            ReturnCode = 0
            RtnOK = 0
            Succeed = 0
            Error_Success = 0
            ccSelect = 0
            Nml = 0
            Search_OK = 0
            Selected = 0
            STS_OK = 0
            Determination = 0
            NoErr = 0
            PushOK = 0
            決定 = 0
            ''' <summary>
            ''' Here 1 means the user cancelled. That is not the no-data meaning 1 has in Returns.
            ''' </summary>
            Cancel = 1
            Canceled = 1
            ccCancel = 1
            Search_Esc = 1
            中断 = 1
            取消 = 1
            ''' <summary>
            ''' In search results "not found" is 2, not 1 as in Returns.
            ''' </summary>
            RTN_NOTEXISTS = 2
            RtnEOF = 2
            STS_NotFound = 2
            DataNothing = 2
            NotExist = 2
            NotFound = 2
            該当データなし = 2
            ''' <summary>
            ''' Failure is 9 here and NG is 17, unlike Returns, where NG is 1.
            ''' </summary>
            Failure = 9
            DataExists = 0
            Err = 11
            Search = 0
            Critical = 13
            Err_Event = 14
            Error_Search = 15
            ErrorEnd = 16
            NG = 17
            Sql_Error = 18
        End Enum

        Public NotInheritable Class Chars
            ''' <summary>
            ''' Two characters, carriage return and line feed.
            ''' </summary>
            Public Const CrLf As String = vbCrLf
            Public Const Tab As String = vbTab
            ''' <summary>
            ''' The backspace character, code 8.
            ''' </summary>
            Public Const Back As Char = ChrW(8)
        End Class

        Public NotInheritable Class Flag
            ''' <summary>
            ''' Integer flags, 0 and 1, for comparison with stored column values.
            ''' </summary>
            Public Const OFF As Integer = 0
            Public Const [ON] As Integer = 1
        End Class

        ''' <summary>報告書区分</summary>
        Public Enum Kind As Integer
            料理指示 = 1
        End Enum

        ''' <summary>Range.Insert の移動方向 (Excel の値)</summary>
        Public Enum XlDirection As Integer
            ''' <summary>
            ''' The Excel constant value passed as the Shift argument of Range.Insert.
            ''' </summary>
            xlDown = -4121
        End Enum

        Public NotInheritable Class DispManage
            Public NotInheritable Class GetConst
                ''' <summary>
                ''' Numbered from 1, so 0 matches no cycle.
                ''' </summary>
                Public Enum v発注サイクル As Integer
                    _日単位 = 1
                    _週単位 = 2
                    _月単位 = 3
                    _上下旬 = 4
                End Enum
            End Class
        End Class

        Public NotInheritable Class DispSyohin
            ''' <summary>消費税区分</summary>
            Public Enum FODSZEIKBN As Integer
                ''' <summary>
                ''' Tax categories start at 1, so an unset 0 matches none of them.
                ''' </summary>
                v内税 = 1
                v外税 = 2
                v非課税 = 3
            End Enum
            ''' <summary>容量単位</summary>
            Public Enum FODYTANI As Integer
                ''' <summary>
                ''' Unit codes 1 and 2; 0 is not a member.
                ''' </summary>
                vグラム = 1
                vミリリットル = 2
            End Enum
        End Class

        Public NotInheritable Class DispHIN
        End Class

        Public Const ZERO As Integer = 0
        Public Const RT_OK As Returns = Returns.OK
        ''' <summary>
        ''' RT_NG is Returns.RT_NG (71) while RC_NG below is Err (9), so the two NG constants are
        ''' different values.
        ''' </summary>
        Public Const RT_NG As Returns = Returns.RT_NG
        Public Const RC_OK As Returns = Returns.OK
        Public Const RC_NG As Returns = Returns.Err
        ''' <summary>
        ''' Same value (1) that SP_GetData returns for an empty result.
        ''' </summary>
        Public Const RC_NO_RECORD As Returns = Returns.NoData
        Public Const RETURN_OK As Returns = Returns.OK
        Public Const RTN_OK As Returns = Returns.OK
        ''' <summary>
        ''' Date.MinValue is the default of any Date, so an unassigned Date variable equals
        ''' NullDate.
        ''' </summary>
        Public ReadOnly NullDate As Date = Date.MinValue

    End Module
End Namespace
