/*
 * Reads one worksheet of an Excel workbook through late-bound COM automation and loads it into a
 * DataTable supplied by the caller, with every column typed as string. Import checks that the
 * PobjEXCEL helper starts and warns when the file extension differs from the helper's. It then
 * opens the workbook in a new Excel instance, picks the named sheet or the active one, and copies
 * the used range into a fixed-width string buffer. The buffer keeps the title row and rows from
 * the eighth on, and drops fixed column ranges. The title row becomes the column names and later
 * non-blank rows become data rows. COM references are released in finally blocks, and outcomes are
 * shown through SysMsg and returned as SysConst.Returns.
 */
using System;
using System.Data;
using System.Windows.Forms;
using ItsAppBase;

/// <summary>
/// IDisposable because the instance owns PobjEXCEL, which Dispose releases; one instance can run
/// several imports before disposal.
/// </summary>
public class KMMM601_EC0 : System.IDisposable
{
    //-----------------------------------------------------
    //  【定数】
    //-----------------------------------------------------

    //-----------------------------------------------------
    //  .xlsb（Excel2007:Binary）ファイル拡張子を追加
    //-----------------------------------------------------
    public const string CstrFileExtension_Excel2007_Binary = ".xlsb";

    //-----------------------------------------------------
    //  【変数】
    //-----------------------------------------------------

    //-----------------------------------------------------
    //  Excel 値表示
    //-----------------------------------------------------
    private ItsEditFile.Excel PobjEXCEL;

    //-----------------------------------------------------
    //  Excelファイル保存形式
    //-----------------------------------------------------
    private string PstrExcelSaveFormat;

    //-----------------------------------------------------
    //  Excelファイル拡張子
    //-----------------------------------------------------
    private string PstrExcelFileExtension;

    //-----------------------------------------------------
    //  シート有無
    //-----------------------------------------------------
    private bool PblnIsExistsSheet;

    #region "IDisposable Support"

    //-----------------------------------------------------
    //  重複する呼び出しを検出するには
    //-----------------------------------------------------
    private bool disposedValue;

    //-----------------------------------------------------
    //  機能      :初期処理
    //  返り値    :None
    //  引き数    :None
    //  機能説明  :
    //  備考      :
    //-----------------------------------------------------
    public KMMM601_EC0()
    {
        // The helper lives as long as this object and is used for startup checks, the expected
        // extension and releasing COM references in Import.
        this.PobjEXCEL = new ItsEditFile.Excel();
        this.disposedValue = false;

        this.Initialize();
    }

    //-----------------------------------------------------
    //  機能      :初期処理
    //  返り値    :None
    //  引き数    :None
    //  機能説明  :
    //  備考      :
    //-----------------------------------------------------
    private void Initialize()
    {
    }

    //-----------------------------------------------------
    //  機能      :終了処理
    //  返り値    :None
    //  引き数    :[IN] disposing：アンマネージド リソースを解放するか
    //                             マネージド リソースを解放するか
    //  機能説明  :デストラクタ
    //  備考      :このコードは、破棄可能なパターンを正しく実装できるように
    //             Visual Basic によって追加されました。
    //-----------------------------------------------------
    protected virtual void Dispose(bool disposing)
    {
        // The flag makes repeated Dispose calls harmless: only the first call disposes the helper.
        if (this.disposedValue == false)
        {
            // On the finalizer path (disposing false) the helper is not touched, because other
            // managed objects may already have been finalized then.
            if (disposing)
            {
                this.PobjEXCEL.Dispose();
            }
        }

        // The flag is set whichever path ran, so a later call does nothing.
        this.disposedValue = true;
    }

    //-----------------------------------------------------
    //  機能      :終了処理
    //  返り値    :None
    //  引き数    :None
    //  機能説明  :このコードは、破棄可能なパターンを正しく実装できるように
    //             Visual Basic によって追加されました。
    //  備考      :
    //-----------------------------------------------------
    public void Dispose()
    {
        // このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        this.Dispose(true);
        // The cleanup has already run, so the garbage collector does not need to finalize this
        // object.
        System.GC.SuppressFinalize(this);
    }

    #endregion "IDisposable Support"

    //-----------------------------------------------------
    //  機能      :Excel取込
    //  返り値    :0   - 正常終了
    //            :1   - 0件正常
    //            :-1  - 異常終了
    //            :
    //  引き数    :[OUT] objDataTable：データーテーブル
    //  機能説明  :エクセルファイルから
    //             履歴データ,経歴データ,免許情報 を取り込み、データテーブルへ格納して返します。
    //             以降、実際のデータ登録をユーザ様で設計部分です。
    //             該当PGではクラウドシステムで運用を行う使用を元に開発されていますで、
    //             エクセルファイルレイアウトはある程度カスタマイズはしていただいていますので、
    //             ご注意ください。
    //  備考      :
    //-----------------------------------------------------
    public SysConst.Returns Import(string strFileName, string strSheetName, int intTitleNO, ref System.Data.DataTable objDataTable)
    {
        // Stays at its default unless the whole import completes (Normal) or the outer catch sets
        // Fatal; the early returns bypass it.
        SysConst.Returns ImportRet = default(SysConst.Returns);

        // Holds UsedRange.Value, a two-dimensional array that Excel indexes from 1 in both
        // dimensions, which is why the row and column loops start at 1.
        System.Array objArrayData;
        int intRow;
        int intCol;
        int intColMax;
        // Buffer row 0 holds the title row and later rows hold data rows; its 296 columns hold
        // only the kept sheet columns, packed to the left.
        string[,] strDataBuffer;
        int intBufferRow;
        int intBufferCol;

        //-------------------------------------------------------------------------
        //?I? EXCEL環境変数
        //-------------------------------------------------------------------------
        int intCntRow;
        int intCntCol;
        int intCount;
        string strExtension;
        // COM references start as null so the finally blocks release only what was actually
        // obtained.
        object objActiveWorkbook = null;
        object objTempWorkbook = null;
        object objTempSheet = null;
        object objRange = null;
        object objWorkBooks = null;
        object objActiveSheet = null;
        object objValue;
        object objExcel;

        try
        {
            //-------------------------------------------------------------------------
            // 入力チェック
            //-------------------------------------------------------------------------
            if (this.PobjEXCEL.StartUp() != SysConst.Returns.Normal)
            {
                // Fails before any Excel process is created, so there is nothing to clean up.
                SysMsg.MessageID = SysMsg.ID.SE1001;
                SysMsg.MessageDsp();
                return SysConst.Returns.Fatal;
            }

            //-------------------------------------------------------------------------
            // 環境設定とExcelファイルの保存形式
            //-------------------------------------------------------------------------
            // 環境設定のExcelファイル保存形式で指定されているファイルかをチェック
            // (例：.xls ⇒ .xlsb、.xlsx ⇒ .xls)

            strExtension = this.PobjEXCEL.ExcelFileExtension;
            // Only the file's extension is lowercased, so the match needs ExcelFileExtension in
            // lowercase with its dot; for example "Book.XLSX" yields ".xlsx".
            if (System.IO.Path.GetExtension(strFileName).ToLower() != strExtension)
            {
                SysMsg.MessageID = SysMsg.ID.SW4006;
                SysMsg.MessageItem1 = "設定されているExcel保存形式と異なります。例外が発生する可能性があります。取込み";
                // 作業を続ける場合、OKボタンをクリックします
                if (SysMsg.MessageDsp() != DialogResult.OK)
                {
                    // Declining the warning returns Skip before the file is opened.
                    return SysConst.Returns.Skip;
                }
            }

            //-------------------------------------------------------------------------
            // Excelファイルの取り込み
            //-------------------------------------------------------------------------
            if (System.IO.File.Exists(strFileName) == false)
            {
                // The existence check comes after the extension warning, so a user can confirm the
                // warning and still get this error.
                SysMsg.MessageID = SysMsg.ID.SI2014;
                SysMsg.MessageItem1 = "指定したファイルが存在しません。";
                SysMsg.MessageItem2 = "エラー";
                SysMsg.MessageDsp();
                return SysConst.Returns.Fatal;
            }

            // CreateObject throws when Excel is not registered, which the outer catch reports as
            // Fatal; the null check inside the try below stays.
            System.Type objExcelType = Microsoft.VisualBasic.Interaction.CreateObject("Excel.Application", "").GetType();
            // objExcel must be definitely assigned before the try, because the finally block below
            // uses it.
            objExcel = new object();

            try
            {
                //-------------------------------------------------------------------------
                //?I? Excelアプリケーションがない？
                //-------------------------------------------------------------------------
                if (objExcelType == null)
                {
                    SysMsg.MessageID = SysMsg.ID.SE1002;
                    SysMsg.MessageItem1 = "Excelアプリケーションが認識できません。";
                    SysMsg.MessageItem2 = "ImportExcel";
                    SysMsg.MessageDsp();
                    return SysConst.Returns.Fatal;
                }

                // This instance is the one used for everything that follows; every member access
                // on it goes through late binding.
                objExcel = System.Activator.CreateInstance(objExcelType);

                //-------------------------------------------------------------------------
                // Execlファイルを開く
                //-------------------------------------------------------------------------
                objWorkBooks = objExcel.GetType().InvokeMember("Workbooks", System.Reflection.BindingFlags.GetProperty, null, objExcel, null);
                // Open gets only the file name, so its other parameters keep Excel's defaults.
                object[] objOpenArgs = new object[1];
                objOpenArgs[0] = strFileName;
                objTempWorkbook = objWorkBooks.GetType().InvokeMember("Open", System.Reflection.BindingFlags.InvokeMethod, null, objWorkBooks, objOpenArgs);

                //? 該当シート名がなかったら
                //---------------------------------------------------
                if (SysValope.ObjToStr(strSheetName) != string.Empty)
                {
                    // objActiveWorkbook holds the workbook's Sheets collection, and its Count
                    // bounds the search.
                    objActiveWorkbook = objTempWorkbook.GetType().InvokeMember("Sheets", System.Reflection.BindingFlags.GetProperty, null, objTempWorkbook, null); // 一個以上のシートがあるかを判定します
                    int SheetCount = SysValope.ObjToInt(objActiveWorkbook.GetType().InvokeMember("Count", System.Reflection.BindingFlags.GetProperty, null, objActiveWorkbook, null));
                    // Excel collections are indexed from 1, so the loop runs from 1 to Count
                    // inclusive.
                    for (int i = 1; i <= SheetCount; i += 1)
                    {
                        try
                        {
                            object[] objItemArgs = new object[1];
                            objItemArgs[0] = i;
                            // Each sheet fetched into objTempSheet is released in the finally
                            // block on every pass, including the pass that breaks on a match.
                            objTempSheet = objActiveWorkbook.GetType().InvokeMember("Item", System.Reflection.BindingFlags.GetProperty, null, objActiveWorkbook, objItemArgs);
                            // The false argument selects a binary comparison, so the sheet name
                            // must match exactly, including letter case.
                            if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(strSheetName, Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateGet(objTempSheet, null, "Name", new object[] {}, null, null, null), false)) // 対象となる名前のワークシートが存在するかチェックする
                            {
                                PblnIsExistsSheet = true;
                                // The matching sheet is fetched again into objActiveSheet because
                                // objTempSheet is released as the loop exits.
                                objActiveSheet = objActiveWorkbook.GetType().InvokeMember("Item", System.Reflection.BindingFlags.GetProperty, null, objActiveWorkbook, objItemArgs);
                                break;
                            }
                        }
                        finally
                        {
                            try
                            {
                                // Release errors are swallowed so that a failed release does not
                                // stop the search.
                                PobjEXCEL.Fnc_Release_Object<object>(ref objTempSheet);
                            }
                            catch (System.Exception exc)
                            {
                            }
                        }
                    }

                    // 存在しなかったら

                    if (!PblnIsExistsSheet)
                    {
                        // PblnIsExistsSheet is a field that this method only ever sets to true, so
                        // its value carries over between calls on the same instance. The outer
                        // finally still closes the workbook and quits Excel on this return.
                        SysMsg.MessageID = SysMsg.ID.SI2014;
                        SysMsg.MessageItem1 = "指定したシートが存在しません。";
                        SysMsg.MessageItem2 = "エラー";
                        SysMsg.MessageDsp();
                        return SysConst.Returns.Fatal;
                    }
                }
                else
                {
                    // With no sheet name, the application's active sheet is used.
                    objActiveSheet = objExcel.GetType().InvokeMember("ActiveSheet", System.Reflection.BindingFlags.GetProperty, null, objExcel, null);
                }

                try
                {
                    // UsedRange spans the first to the last used cell, so the row and column
                    // indexes below are relative to that block, not to the sheet.
                    objRange = Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateGet(objActiveSheet, null, "UsedRange", new object[] {}, null, null, null);

                    // 取得：シート全体のデータ
                    //---------------------------------------------------
                    objValue = objRange.GetType().InvokeMember("Value", System.Reflection.BindingFlags.GetProperty, null, objRange, null);
                    // An empty sheet gives a null Value, and the cast yields null. A single-cell
                    // range gives a scalar, so the cast throws and the outer catch returns Fatal.
                    objArrayData = (System.Array)objValue;

                    // データが取得できない場合
                    //---------------------------------------------------
                    if (objArrayData == null || objArrayData.Length == 0)
                    {
                        // Returns True, not Normal, and leaves objDataTable untouched; the finally
                        // below still releases the range.
                        return SysConst.Returns.True;
                    }
                }
                finally
                {
                    try
                    {
                        // objArrayData is a managed array, so it stays usable after the range is
                        // released.
                        PobjEXCEL.Fnc_Release_Object<object>(ref objRange);
                    }
                    catch (System.Exception exc)
                    {
                    }
                }

                //-------------------------------------------------------------------------
                //?I? 変数初期値設定（Excelファイルレイアウトはある程度固定されている前提です）
                //-------------------------------------------------------------------------

                // 取得 Execelファイルのカラム数
                //---------------------------------------------------
                intCol = 0;
                // 296 buffer columns match the columns kept from 1 to 686 exactly: the excluded
                // ranges up to 686 cover 390 columns, and 686 - 390 = 296.
                intColMax = 295;

                // データ配列数の初期値 
                //---------------------------------------------------
                intBufferRow = 0;
                intBufferCol = 0;

                // Worked example: a used range of 20 rows with intTitleNO 5 gives 16 buffer rows.
                // Only row 5 and rows 8 to 20 (14 rows) are filled, so buffer rows 14 and 15 stay
                // null and are later dropped as blank. intTitleNO must be a 1-based row within the
                // used range.
                strDataBuffer = new string[objArrayData.GetUpperBound(0) - intTitleNO + 1, intColMax + 1];
                for (intRow = intTitleNO; intRow <= objArrayData.GetUpperBound(0); intRow += 1)
                {
                    // Keeps the title row plus rows from 8 on; rows between the title row and row
                    // 8 are skipped. When intTitleNO is 8 or more, every row from it is kept.
                    if ((intRow == intTitleNO) || (intRow >= 8))
                    {
                        // Reads columns 1 to 686 of the used range, so the used range must be at
                        // least 686 columns wide; otherwise GetValue throws and the outer catch
                        // returns Fatal.
                        for (intCol = 1; intCol <= 686; intCol += 1)
                        {

                            // 8.　有資格業種

                            if (!((intCol >= 3 && intCol <= 13) || (intCol >= 15 && intCol <= 43) || (intCol >= 114 && intCol <= 150) || (intCol >= 154 && intCol <= 159) || (intCol >= 163 && intCol <= 168) || (intCol >= 172 && intCol <= 177) || (intCol >= 181 && intCol <= 186) || (intCol >= 190 && intCol <= 195) || (intCol >= 199 && intCol <= 204) || (intCol >= 208 && intCol <= 213) || (intCol >= 217 && intCol <= 222) || (intCol >= 226 && intCol <= 231) || (intCol >= 235 && intCol <= 240) || (intCol >= 244 && intCol <= 249) || (intCol >= 253 && intCol <= 258) || (intCol >= 262 && intCol <= 267) || (intCol >= 271 && intCol <= 276) || (intCol >= 280 && intCol <= 285) || (intCol >= 289 && intCol <= 294) || (intCol >= 298 && intCol <= 303) || (intCol >= 307 && intCol <= 312) || (intCol >= 316 && intCol <= 321) || (intCol >= 325 && intCol <= 330) || (intCol >= 334 && intCol <= 339) || (intCol >= 343 && intCol <= 348) || (intCol >= 352 && intCol <= 357) || (intCol >= 361 && intCol <= 366) || (intCol >= 370 && intCol <= 375) || (intCol >= 379 && intCol <= 384) || (intCol >= 388 && intCol <= 393) || (intCol >= 397 && intCol <= 402) || (intCol >= 406 && intCol <= 411) || (intCol >= 415 && intCol <= 420) || (intCol >= 424 && intCol <= 429) || (intCol >= 433 && intCol <= 438) || (intCol >= 442 && intCol <= 447) || (intCol >= 451 && intCol <= 456) || (intCol >= 460 && intCol <= 465) || (intCol >= 469 && intCol <= 474) || (intCol >= 478 && intCol <= 483) || (intCol >= 487 && intCol <= 492) || (intCol >= 496 && intCol <= 501) || (intCol >= 505 && intCol <= 510) || (intCol >= 514 && intCol <= 519) || (intCol >= 523 && intCol <= 528) || (intCol >= 532 && intCol <= 537) || (intCol >= 541 && intCol <= 546) || (intCol >= 550 && intCol <= 555) || (intCol >= 559 && intCol <= 564) || (intCol >= 568 && intCol <= 573) || (intCol >= 577 && intCol <= 582) || (intCol >= 586 && intCol <= 591) || (intCol >= 595 && intCol <= 602) || (intCol >= 661 && intCol <= 671) || (intCol >= 687 && intCol <= 691) ))
                            {
                                // Kept columns are packed left: sheet columns 1 and 2 go to buffer
                                // columns 0 and 1, column 14 to 2, and column 44 to 3.
                                strDataBuffer[intBufferRow, intBufferCol] = SysValope.ObjToStr(objArrayData.GetValue(intRow, intCol));
                                intBufferCol = intBufferCol + 1;
                            }
                        }

                        intBufferRow = intBufferRow + 1;
                        // The column position restarts for each copied row.
                        intBufferCol = 0;
                    }
                }

                //-------------------------------------------------------------------------
                //?I? ExcelファイルからDataTableにデータを入れる処理
                //-------------------------------------------------------------------------

                // ExcelファイルのDataTable配列数の初期値 
                //---------------------------------------------------
                intRow = 0;
                intCol = 0;
                intCntCol = 0;
                intCntRow = 0;

                // Excel読み込んだ配列の列数・行数を設定
                //---------------------------------------------------
                intCol = strDataBuffer.GetUpperBound(1);
                intRow = strDataBuffer.GetUpperBound(0);

                //-------------------------------------------------------------------------
                //?I? カラム埋め
                //-------------------------------------------------------------------------
                if (intCntCol > intCol)
                {
                    SysMsg.MessageID = SysMsg.ID.SI2014;
                    SysMsg.MessageItem1 = "ファイルフォーマットエラー：取込ファイルを確認してください。";
                    SysMsg.MessageItem2 = "エラー";
                    SysMsg.MessageDsp();
                    return SysConst.Returns.Fatal;
                }

                // DataTable格納
                //--------------------------------------------------- 
                // Excelファイルのレイアウトで、1Rirdと定義されているレイアウトで
                // カラム分データが記録されていない場合は在籍状況
                DataTable NewdataTable = objDataTable;
                // NewdataTable is the caller's table, so added columns and rows go straight into
                // it and stay there even when a later check returns Fatal.
                intCntRow = 0;
                intCount = 0;
                // Column names come from buffer row 0 up to the first null or blank cell, with
                // trailing spaces trimmed. For example, "ID", "Name ", "" gives columns ID and
                // Name. A repeated name makes Columns.Add throw, and the outer catch returns
                // Fatal.
                for (intCntCol = 0; intCntCol <= intCol; intCntCol += 1)
                {
                    if (strDataBuffer.GetValue(intCntRow, intCntCol) == null || strDataBuffer.GetValue(intCntRow, intCntCol).ToString().TrimEnd().ToString() == string.Empty)
                    {
                        intCount = intCount + 1;
                        break;
                    }
                    else
                    {
                        NewdataTable.Columns.Add(strDataBuffer.GetValue(intCntRow, intCntCol).ToString().TrimEnd(), "".GetType());
                    }
                }

                // intCol becomes the last header index: a blank at index 2 gives 1, and no blank
                // at all leaves intCntCol at 296 and gives 295.
                intCol = intCntCol - 1;

                // レイアウトが異常検知した時に業務中止処理をするエラー処理
                //---------------------------------------------------
                if (NewdataTable.Columns.Count <= 0)
                {
                    // Reached when the first title cell is blank and the table had no columns
                    // beforehand.
                    SysMsg.MessageID = SysMsg.ID.SI2014;
                    SysMsg.MessageItem1 = "ファイルフォーマットエラー：取込ファイルを確認してください。";
                    SysMsg.MessageItem2 = "エラー";
                    SysMsg.MessageDsp();
                    return SysConst.Returns.Fatal;
                }

                //-------------------------------------------------------------------------
                //?I? データ積込み処理
                //-------------------------------------------------------------------------
                if (intCntRow <= intRow)
                {
                    // Starts at buffer row 1 so the title row is not loaded as data.
                    for (intCntRow = 1; intCntRow <= intRow; intCntRow += 1)
                    {
                        intCount = 0;

                        DataRow NewRow = NewdataTable.NewRow();
                        for (intCntCol = 0; intCntCol <= strDataBuffer.GetUpperBound(1); intCntCol += 1)
                        {
                            // Values inside the header width are stored by position, and blank
                            // cells are counted so that empty rows can be detected.
                            if (intCntCol <= intCol)
                            {
                                NewRow[intCntCol] = strDataBuffer.GetValue(intCntRow, intCntCol);
                                if (strDataBuffer.GetValue(intCntRow, intCntCol) == null || strDataBuffer.GetValue(intCntRow, intCntCol).ToString().TrimEnd().ToString() == string.Empty)
                                {
                                    intCount = intCount + 1;
                                }
                            }
                            else if (intCntCol > intCol && strDataBuffer.GetValue(intCntRow, intCntCol) != null && strDataBuffer.GetValue(intCntRow, intCntCol).ToString().TrimEnd().ToString() != string.Empty)
                            {
                                // A non-blank value to the right of the last named column is
                                // treated as a layout error; rows added before this point remain
                                // in the table.
                                SysMsg.MessageID = SysMsg.ID.SI2014;
                                SysMsg.MessageItem1 = "ファイルフォーマットエラー：取込ファイルを確認してください。";
                                SysMsg.MessageItem2 = "エラー";
                                SysMsg.MessageDsp();
                                return SysConst.Returns.Fatal;
                            }
                        }

                        // A row is added only when at least one named column has a value. With 2
                        // columns, a row whose count reaches 2 is dropped, which also discards the
                        // unfilled trailing buffer rows.
                        if ((intCount < intCol + 1))
                        {
                            NewdataTable.Rows.Add(NewRow);
                        }
                    }
                }

                // Clears only the local reference; the caller's table keeps its columns and rows.
                NewdataTable = null;
                // Normal is set only here, after every row has been processed.
                ImportRet = SysConst.Returns.Normal;
            }
            finally
            {
                // ------- 終了処理 ----------
                //---------------------------------------------------
                Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateSet(objExcel, null, "displayalerts", new object[] { false }, null, null);
                try
                {
                    // References are released child before parent (sheet, Sheets collection,
                    // workbook, Workbooks, application), each in its own try so that one failure
                    // does not skip the rest.
                    PobjEXCEL.Fnc_Release_Object<object>(ref objActiveSheet, ItsEditFile.Excel.ReleaseCOM.One);
                }
                catch (System.Exception exc)
                {
                }
                try
                {
                    PobjEXCEL.Fnc_Release_Object<object>(ref objActiveWorkbook, ItsEditFile.Excel.ReleaseCOM.One);
                }
                catch (System.Exception exc)
                {
                }
                try
                {
                    // Close is called with no arguments before its reference is released; the
                    // final true discards the call's return value.
                    Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateCall(objTempWorkbook, null, "Close", new object[] { }, null, null, null, true);
                    PobjEXCEL.Fnc_Release_Object<object>(ref objTempWorkbook, ItsEditFile.Excel.ReleaseCOM.One);
                }
                catch (System.Exception exc)
                {
                }
                try
                {
                    PobjEXCEL.Fnc_Release_Object<object>(ref objWorkBooks, ItsEditFile.Excel.ReleaseCOM.One);
                }
                catch (System.Exception exc)
                {
                }
                try
                {
                    // ?I?Excelアプリケーションを閉じる
                    Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateCall(objExcel, null, "Quit", new object[] { }, null, null, null, true);
                    PobjEXCEL.Fnc_Release_Object<object>(ref objExcel, ItsEditFile.Excel.ReleaseCOM.One);
                }
                catch (System.Exception exc)
                {
                }
            }
        }
        catch (System.Exception exception)
        {
            // The message joins the exception's TargetSite, Source and Message on separate lines;
            // the exception is also written to the application log before Fatal is returned.
            SysMsg.MessageID = SysMsg.ID.SE1007;
            SysMsg.MessageItem1 = exception.TargetSite.ToString() + SysConst.Chars.CrLf + exception.Source + SysConst.Chars.CrLf + exception.Message;
            SysMsg.MessageItem2 = "例外発生";
            SysMsg.MessageDsp();
            Common.OutAppLog(exception);
            ImportRet = SysConst.Returns.Fatal;
        }

        // Early returns inside the try skip this line, but the finally cleanup still runs for
        // them.
        return ImportRet;
    }
}
