' メッセージ: MessageID に番号、MessageItem1～3 に差込み項目を入れて MessageDsp で表示する。
Namespace ItsAppBase
    ''' <summary>
    ''' MessageID and the three items are module-level shared state. Setting them and calling
    ''' MessageDsp must happen together, because any call in between overwrites them.
    ''' </summary>
    Public Module SysMsg

        ''' <summary>メッセージID。値はメッセージ番号。</summary>
        Public Enum ID As Integer
            ''' <summary>
            ''' Many names share one number. Only the value is used, as the key into メッセージ表, so
            ''' every name equal to 1000 shows the same confirmation text.
            ''' </summary>
            M1000 = 1000
            作成を開始します = 1000
            実行確認メッセージ = 1000
            確認_追加_問合せ = 1000
            ''' <summary>
            ''' 1001 is an error with a fixed "initial setup failed" prefix followed by
            ''' MessageItem1.
            ''' </summary>
            F1001 = 1001
            SE1001 = 1001
            ''' <summary>
            ''' Every name equal to 1002 shows only MessageItem1 in an error box, so the caller
            ''' supplies the whole text. NoData is also 1002 and does not show the 1903 no-data
            ''' text.
            ''' </summary>
            Alert = 1002
            E1002 = 1002
            ERR_1002 = 1002
            ERR_WithoutInfo = 1002
            E_CHECKERR = 1002
            E_入力エラー04 = 1002
            Err_CD入力不正 = 1002
            I1002 = 1002
            ID1002 = 1002
            MSG不正 = 1002
            NoData = 1002
            NotInput = 1002
            SE1002 = 1002
            _001E = 1002
            アプリエラー = 1002
            システムエラー = 1002
            何らかのメッセージ管理番号 = 1002
            入力チェックの必須チェック = 1002
            入力ミス = 1002
            必須チェック_業務 = 1002
            文字列のエラー = 1002
            要素_0001 = 1002
            該当なしムード = 1002
            ''' <summary>
            ''' 1003 shows MessageItem1 as a warning; W2001 is 1003 as well.
            ''' </summary>
            CustomWarning_Msg = 1003
            Info = 1003
            W1003 = 1003
            W2001 = 1003
            ''' <summary>
            ''' 1004 reads "%1 failed". E0013 and MSG1004 both use it.
            ''' </summary>
            E0013 = 1004
            MSG1004 = 1004
            機能失敗_詳細メッセージ表示 = 1004
            ''' <summary>
            ''' E1004 has value 1005, so it shows the 1005 text ("the following process failed" plus
            ''' %1), not the 1004 text; the value, not the digits in a name, picks the message.
            ''' </summary>
            E1004 = 1005
            ''' <summary>
            ''' 1006 shows MessageItem1 as an error, like 1002.
            ''' </summary>
            E1006 = 1006
            Err_1006 = 1006
            M1006 = 1006
            SYS1006 = 1006
            _1006 = 1006
            _１００６ = 1006
            情報コード_1006 = 1006
            ''' <summary>
            ''' 1007 prefixes MessageItem1 with an unexpected-error sentence; the exception-named
            ''' members all map here.
            ''' </summary>
            E1007 = 1007
            ERR_1007 = 1007
            EXCP_ERR = 1007
            Err_Sys = 1007
            Err_System = 1007
            Ex_00004 = 1007
            ExceptionError = 1007
            ExceptionError_Msg = 1007
            F_EXCEPTION = 1007
            I1007 = 1007
            ID1007 = 1007
            MSG = 1007
            SE1007 = 1007
            登録処理中にエラー = 1007
            ''' <summary>
            ''' 1901 uses %1 and %2 in its text. MessageDsp also uses MessageItem2 as the caption,
            ''' so the %2 text appears in both places.
            ''' </summary>
            ID1901 = 1901
            ''' <summary>
            ''' 1902 asks the user to enter %1. SYS2001 below is 1902 too.
            ''' </summary>
            E1902 = 1902
            MSG入力チェック = 1902
            _１９０２ = 1902
            基本_0001 = 1902
            必須チェック = 1902
            未入力エラー = 1902
            SYS2001 = 1902
            情報_0002 = 1902
            ''' <summary>
            ''' 1903 has fixed text with no placeholders, so MessageItem1 and MessageItem3 have no
            ''' effect. A non-empty MessageItem2 only changes the caption.
            ''' </summary>
            C1903 = 1903
            DB操作_出力データ無 = 1903
            ERR_1903 = 1903
            Information1903 = 1903
            MSG1903 = 1903
            MSG該当 = 1903
            N1903 = 1903
            出力エラー = 1903
            WarningAlert1903 = 1903
            _1903 = 1903
            _１９０３ = 1903
            データなし = 1903
            メッセージC025 = 1903
            対象のデータがない可能性があります_3 = 1903
            対象データなし = 1903
            情報_0003 = 1903
            情報_0010 = 1903
            該当する帳票データがありません = 1903
            該当データがありません = 1903
            該当データなし = 1903
            G01_MSG_EXCEL = 1903
            C_メッセージID_説明表示2 = 1903
            ''' <summary>
            ''' 1904 shows MessageItem1 as an error.
            ''' </summary>
            Ams1904 = 1904
            ERR_1904 = 1904
            _１９０４ = 1904
            ''' <summary>
            ''' 1909 and 1910 have fixed texts about range input: an invalid range, and a start
            ''' later than the end.
            ''' </summary>
            C_メッセージID_IllegalOut = 1909
            E1909 = 1909
            WarningAlert1909 = 1909
            C_メッセージID_IllegalThanTo = 1910
            E1910 = 1910
            ERR_1910 = 1910
            WarningAlert1910 = 1910
            _１９１０ = 1910
            範囲エラー = 1910
            入力エラー = 1911
            ''' <summary>
            ''' 1912 is fixed text about the target year; no item is substituted.
            ''' </summary>
            _012E = 1912
            ''' <summary>
            ''' 2001 reads "%1 does not exist"; Undefined is also 2001.
            ''' </summary>
            MSG存在チェック = 2001
            Undefined = 2001
            情報_0012 = 2001
            エラー_2002 = 2001
            ''' <summary>
            ''' 2002 reads "%1 is required".
            ''' </summary>
            E0002 = 2002
            は必須入力です_2002 = 2002
            ''' <summary>
            ''' 2004 reads "the value of %1 is incorrect". ID2002, SYS2002 and WAR_2002 further down
            ''' are 2004, not 2002.
            ''' </summary>
            NotCorrect = 2004
            Warning2004 = 2004
            不正な値 = 2004
            日付チェック = 2004
            ID2002 = 2004
            SYS2002 = 2004
            WAR_2002 = 2004
            ''' <summary>
            ''' 2008 and 2009 are fixed registration-failed and update-failed texts. [Insert] and
            ''' [Update] map to them.
            ''' </summary>
            Ams2008 = 2008
            ID2008 = 2008
            SYS2008 = 2008
            [Insert] = 2008
            Ams2009 = 2009
            ID2009 = 2009
            SYS2009 = 2009
            エラー_2009 = 2009
            更新失敗 = 2009
            _005E = 2009
            [Update] = 2009
            ''' <summary>
            ''' 2013 reads "%1 で error occurred"; with MessageItem1 読込 the text becomes
            ''' 読込でエラーが発生しました。
            ''' </summary>
            Ams2013 = 2013
            C_メッセージID_GetError = 2013
            Critical2013 = 2013
            DBアクセスエラー = 2013
            DB操作_RET_no0_no1 = 2013
            E2013 = 2013
            Error_2013 = 2013
            F2013 = 2013
            ID2013 = 2013
            I_DATA_READ_FAILURE = 2013
            MSG2013 = 2013
            MSGデータ取得 = 2013
            ReadError2013 = 2013
            SYS2013 = 2013
            _013E = 2013
            その他のエラー = 2013
            エラー_2013 = 2013
            メッセージC013 = 2013
            メンテエラー = 2013
            処理失敗 = 2013
            出力データ読込み失敗 = 2013
            既に登録されたデータは存在します_50 = 2013
            ''' <summary>
            ''' 2014 shows MessageItem1 alone as an error.
            ''' </summary>
            Ams2014 = 2014
            Critical2014 = 2014
            DB_SystemError2014 = 2014
            E00021 = 2014
            E00024 = 2014
            E2014 = 2014
            ERR_2014 = 2014
            EXC = 2014
            Err_Data = 2014
            FileErr = 2014
            G01_MSG_EXCEL_Err = 2014
            IDがXXXX = 2014
            INTERNAL_CHECK_ERR = 2014
            ITS2014 = 2014
            Information_2014 = 2014
            M2014 = 2014
            MSG2014 = 2014
            SI2014 = 2014
            WF_00003 = 2014
            _2014 = 2014
            エラー_0006 = 2014
            ビジネスロジックココから = 2014
            定型メッセージID_2014 = 2014
            指定されたパラメータ情報が存在しません = 2014
            ''' <summary>
            ''' 2902 to 2904 are OK/Cancel questions: MessageItem1, a line break, then a fixed "is
            ''' this OK?".
            ''' </summary>
            Ams2902 = 2902
            IDが2903 = 2903
            ITS_Q02 = 2903
            I_CLOSING = 2903
            MSG2903 = 2903
            MSG確認 = 2903
            SYS2903 = 2903
            W2903 = 2903
            _011Q = 2903
            _014Q = 2903
            確認_2903 = 2903
            M2904 = 2904
            警告_2904 = 2904
            ''' <summary>
            ''' 2905 asks a question made only of MessageItem1.
            ''' </summary>
            _004Q = 2905
            ''' <summary>
            ''' 2907 is a fixed delete-displayed-data question with MessageItem1 appended.
            ''' </summary>
            Ams2907 = 2907
            ID2907 = 2907
            Question_2907 = 2907
            ''' <summary>
            ''' [Delete] (2908) asks whether to delete %1, answered with OK/Cancel.
            ''' </summary>
            [Delete] = 2908
            SYS2908 = 2908
            ''' <summary>
            ''' 3005 shows MessageItem1 as information.
            ''' </summary>
            I3005 = 3005
            ID3005 = 3005
            Information_3005 = 3005
            SYS3005 = 3005
            ''' <summary>
            ''' 3902 asks whether to run %1.
            ''' </summary>
            MSG3902 = 3902
            Question_3902 = 3902
            SYS3902 = 3902
            ''' <summary>
            ''' 3904 asks whether to load using the specified %1.
            ''' </summary>
            MSG3904 = 3904
            ERR_3905 = 3905
            I3905 = 3905
            MSG3905 = 3905
            処理確認 = 3905
            ''' <summary>
            ''' 4006 asks whether to continue %1, and 4007 asks "%1 します?"; both use OK/Cancel.
            ''' </summary>
            MSG_WithInfo = 4006
            SW4006 = 4006
            W4006 = 4006
            E_INPUTTYPEPRM = 4006
            Question_4007 = 4007
            ID4011 = 4011
            ''' <summary>
            ''' 5901 shows MessageItem1 as information; 完了 and エラー_5901 both map here.
            ''' </summary>
            E5901 = 5901
            Err_5901 = 5901
            ID5901 = 5901
            I_STARTRECALC = 5901
            MSG5901 = 5901
            SYS5901 = 5901
            _014I = 5901
            _5901 = 5901
            _５９０１ = 5901
            エラー_5901 = 5901
            完了 = 5901
            ''' <summary>
            ''' 5902 and 5903 are fixed "no previous data" and "no next data" notices.
            ''' </summary>
            Ams5902 = 5902
            Information_5902 = 5902
            MSG5902 = 5902
            SYS5902 = 5902
            Ams5903 = 5903
            Information_5903 = 5903
            MSG5903 = 5903
            SYS5903 = 5903
            ''' <summary>
            ''' 5904 warns that %1 is absent.
            ''' </summary>
            Ams5904 = 5904
            Err_5904 = 5904
            I0004 = 5904
            Information_5904 = 5904
            SYS5904 = 5904
            メッセージ2 = 5904
            メッセージ3 = 5904
            メッセージC026 = 5904
            メッセージC027 = 5904
        End Enum

        ''' <summary>
        ''' Defaults to 0, which has no table entry, so MessageDsp falls back to an error box
        ''' showing MessageItem1.
        ''' </summary>
        Public Property MessageID As ID
        Public Property MessageItem1 As String = String.Empty
        Public Property MessageItem2 As String = String.Empty
        Public Property MessageItem3 As String = String.Empty

        ' 種別: E エラー / W 警告 / I 情報 / Q 確認 (OK・キャンセル) / Y 確認 (はい・いいえ)。%1～%3 は MessageItem1～3。
        Private ReadOnly メッセージ表 As New Dictionary(Of Integer, String()) From {
            {1000, {"Q", "%1" & vbCrLf & "よろしいですか？"}},
            {1001, {"E", "初期設定に失敗しました。%1"}},
            {1002, {"E", "%1"}},
            {1003, {"W", "%1"}},
            {1004, {"E", "%1に失敗しました。"}},
            {1005, {"E", "次の処理に失敗しました。" & vbCrLf & "%1"}},
            {1006, {"E", "%1"}},
            {1007, {"E", "予期しないエラーが発生しました。" & vbCrLf & "%1"}},
            {1901, {"E", "レコード%1中に他の修正が行われました。%2の処理を中止した後行ってください。"}},
            {1902, {"E", "%1を入力してください。"}},
            {1903, {"W", "該当データがありません。"}},
            {1904, {"E", "%1"}},
            {1905, {"E", "処理区分が正しくありません。"}},
            {1909, {"E", "範囲の指定が正しくありません。"}},
            {1910, {"E", "開始が終了より後になっています。"}},
            {1911, {"E", "入力内容に誤りがあります。%1"}},
            {1912, {"E", "対象年は2000年以降を入力してください。"}},
            {2001, {"E", "%1が存在しません。"}},
            {2002, {"E", "%1は必須入力です。"}},
            {2004, {"E", "%1の値が正しくありません。"}},
            {2008, {"E", "登録に失敗しました。"}},
            {2009, {"E", "更新に失敗しました。"}},
            {2013, {"E", "%1でエラーが発生しました。"}},
            {2014, {"E", "%1"}},
            {2902, {"Q", "%1" & vbCrLf & "よろしいですか？"}},
            {2903, {"Q", "%1" & vbCrLf & "よろしいですか？"}},
            {2904, {"Q", "%1" & vbCrLf & "よろしいですか？"}},
            {2905, {"Q", "%1"}},
            {2907, {"Q", "表示中のデータを削除します。よろしいですか？%1"}},
            {2908, {"Q", "%1を削除します。よろしいですか？"}},
            {3005, {"I", "%1"}},
            {3902, {"Q", "%1を行います。よろしいですか？"}},
            {3904, {"Q", "指定した%1で読み込みます。" & vbCrLf & "よろしいですか？"}},
            {3905, {"Q", "%1" & vbCrLf & "よろしいですか？"}},
            {4006, {"Q", "%1を続行しますか？"}},
            {4007, {"Q", "%1しますか？"}},
            {4011, {"Q", "%1" & vbCrLf & "よろしいですか？"}},
            {4902, {"Y", "%1しますか？"}},
            {5901, {"I", "%1"}},
            {5902, {"I", "前のデータはありません。"}},
            {5903, {"I", "次のデータはありません。"}},
            {5904, {"W", "%1がありません。"}}}

        ''' <summary>MessageID のメッセージを表示し、押されたボタンを返す。差込み項目は表示後に空に戻す。</summary>
        Public Function MessageDsp() As DialogResult
            ' def(0) is the type letter and def(1) the text template.
            Dim def As String() = Nothing
            ' A number not in the table, such as the default 0, falls back to an error showing
            ' only MessageItem1.
            If Not メッセージ表.TryGetValue(CInt(MessageID), def) Then def = {"E", "%1"}
            ' %1 is replaced first, so any "%2" inside MessageItem1 is then replaced by
            ' MessageItem2. Items with no placeholder in the template are simply not shown in the
            ' body.
            Dim strText As String = def(1).Replace("%1", MessageItem1).Replace("%2", MessageItem2).Replace("%3", MessageItem3)
            ' When MessageItem2 is set it becomes the caption as well as the %2 value; otherwise
            ' the program name is the caption.
            Dim strTitle As String = If(String.IsNullOrEmpty(MessageItem2), Common.ProgramName, MessageItem2)
            ' Cleared before the box is shown, so the next message never reuses old items.
            ' MessageID is left as it was.
            MessageItem1 = String.Empty : MessageItem2 = String.Empty : MessageItem3 = String.Empty
            Select Case def(0)
                ' Cancel is the default button, so pressing Enter returns Cancel; callers proceed
                ' only on DialogResult.OK.
                Case "Q" : Return MessageBox.Show(strText, strTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' Yes/No question; the caller compares with DialogResult.Yes.
                Case "Y" : Return MessageBox.Show(strText, strTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case "W" : Return MessageBox.Show(strText, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "I" : Return MessageBox.Show(strText, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Covers E and any other letter.
                Case Else : Return MessageBox.Show(strText, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        End Function

    End Module
End Namespace
