/*
 * Collects a period (year, month and a day range) plus ranges of 食事区分, 連番 and 対象区分 and two yes/no
 * options, checks them, and previews or prints report rows fetched by a stored procedure through a
 * layout file named in the 帳票管理 master. Buttons and their F-keys go through Sub_Run, which uses
 * _ProcessState so that only one job runs at a time. A print job runs Fnc_CHK_Body, then disables
 * the inputs, then runs Fnc_DB_Get帳票データ and Fnc_Print, and finally enables the inputs again.
 * Sub_CLR_Body must run before Sub_CLR_Body_INIT so that the defaults fill the blanked fields.
 */
using System;
using System.Data;
using System.Windows.Forms;

using ItsAppBase;
using static ItsAppBase.SysConst;
using AskMsg = ItsCustom.AskMsg;

namespace ELRENOR150
{
    /// <summary>
    /// 献立表（予定）センター合計: the jobs of the screen, as 001 ELRENOR100F0 does them for one school, over the
    /// centre's school menus of a period summed per day, meal, target and 連番.
    /// </summary>
    public partial class ELRENOR150F0
    {
        /// <summary>
        /// Win32 message for a key pressed as a system key, which is how a bare F10 arrives.
        /// </summary>
        private const int WM_SYSKEYDOWN = 0x104;

        /// <summary>
        /// Begin and End bracket each button job in Fnc_ControlPracticable.
        /// </summary>
        private enum ProcessMode { Begin, End }
        /// <summary>
        /// 初期状態 leaves the inputs open, and 印刷 locks them while a report is being produced.
        /// </summary>
        private enum 実行モード { 初期状態, 印刷 }

        /// <summary>
        /// Texts for the two description lines and the two guidance lines, and the per-range error
        /// messages used by the checks.
        /// </summary>
        private class OpeGuide
        {
            public const string MSG_001 = "献立をセンター合計・日別に出力する。";
            public const string MSG_002 = "期間は年月日で、食事区分は１～３を入力。";
            public const string MSG_003 = "範囲を入力して下さい。";
            public const string MSG_004 = "指定した範囲が処理の対象となります。";
            public const string MSG_007 = "処理中...";
            public const string MSG_010 = "指定された期間がおかしい。";
            public const string MSG_011 = "食事区分がおかしい。";
            public const string MSG_012 = "連番がおかしい。";
            public const string MSG_013 = "対象区分がおかしい。";
        }

        #region "イベント"
        private void Form_Load(object sender, EventArgs e)
        {
            try
            {
                ItsControls.ControlSettings.SetIniForm(this, GcStylePlus1);
                Sub_INI_Shortcut();
                Text = CstrTitleText;
                TitleContainerCtrl1.TitleText = CstrTitleText;
                // Starts idle so the first button press is accepted by Fnc_ControlPracticable.
                _ProcessState = ProcessState.END;

                // Blank everything first, then load the defaults; the 連番 fields stay empty because
                // INIT never sets them.
                Sub_CLR_Body();
                Sub_CLR_Body_INIT();

                // The year field is the top control that 取消 returns focus to.
                PobjTopControl = gcn期間年;
                PobjTopControl.Focus();
                Sub_Enabled_Control(実行モード.初期状態);
                ItsControls.ControlSettings.SelectText(this);
            }
            catch (Exception exc)
            {
                // Set so that FormClosing skips the exit confirmation when the form failed to
                // start.
                FLG_起動エラー = true;
                Common.ErrMsgDsp(exc);
            }
        }

        private void Form_KeyDown(object sender, KeyEventArgs e)
        {
            // Marks every key that reaches this handler as handled; Enter navigation is done per
            // control in Body_Controls_KeyDown.
            e.Handled = true;
        }

        private void Form_FormClosing(object sender, FormClosingEventArgs e)
        {
            // No exit question when another handler already cancelled the close or startup failed.
            if (e.Cancel || FLG_起動エラー) return;
            if (AskMsg.確認メッセージ.MessageDsp(AskMsg.種別.終了確認, Common.ProgramName) != DialogResult.OK)
            {
                e.Cancel = true;
                gcn期間年.Focus();
            }
        }

        private void Form_Resize(object sender, EventArgs e)
        {
        }

        private void Sub_INI_Shortcut()
        {
            GcShortcut1.ShortcutKeys.Add(Keys.F4);
            GcShortcut1.ShortcutKeys.Add(Keys.F5);
            GcShortcut1.ShortcutKeys.Add(Keys.F9);
            GcShortcut1.ShortcutKeys.Add(Keys.F10);
        }

        private void GcShortcut1_ShortcutKeyDown(object sender, KeyEventArgs e)
        {
            // Ignores shortcuts while another form is active.
            if (this != Form.ActiveForm) return;
            switch (e.KeyCode)
            {
                case Keys.F4: gcbプレビュー.PerformClick(); break;
                case Keys.F5: gcb印刷.PerformClick(); break;
                case Keys.F9: gcb取消.PerformClick(); break;
                // The flag tells ProcessKeyPreview that this F10 has already closed the form, so
                // it does not call Sub_ACT_終了 a second time.
                case Keys.F10: isF10_Processed = true; gcb終了.PerformClick(); break;
            }
            e.Handled = true;
        }

        protected override bool ProcessKeyPreview(ref Message m)
        {
            // An F10 that arrives as WM_SYSKEYDOWN and was not taken by the shortcut handler still
            // closes the form; the flag is reset after every message, so it covers only one key
            // press.
            if (m.WParam.ToInt32() == (int)Keys.F10 && !isF10_Processed && m.Msg == WM_SYSKEYDOWN) Sub_ACT_終了();
            isF10_Processed = false;
            return base.ProcessKeyPreview(ref m);
        }

        private void gcbプレビュー_Click(object sender, EventArgs e)
        {
            Sub_Run(() => Sub_ACT_リスト(ItsPrint_AR.PrintOpen.PrintMode.Preview));
        }

        private void gcb印刷_Click(object sender, EventArgs e)
        {
            Sub_Run(() => Sub_ACT_リスト(ItsPrint_AR.PrintOpen.PrintMode.Print));
        }

        private void gcb取消_Click(object sender, EventArgs e)
        {
            Sub_Run(Sub_ACT_取消);
        }

        private void gcb終了_Click(object sender, EventArgs e)
        {
            try { Sub_ACT_終了(); }
            catch (Exception exc) { Common.ErrMsgDsp(exc); }
        }

        /// <summary>Enter runs the field's check and moves on only when it passes.</summary>
        private void Body_Controls_KeyDown(object sender, KeyEventArgs e)
        {
            // Every other key falls through untouched.
            if (e.KeyCode != Keys.Enter) return;
            e.Handled = true;
            try
            {
                // Each field checks itself and passes focus to the next one; the TO fields also
                // compare against their FR. For the two yes/no pairs, focus goes to whichever box
                // is checked. 連番FR has no check, and an empty 連番TO becomes 99.
                if (sender == gcn期間年) { if (Fnc_CHK_必須(gcn期間年) == Returns.Normal) gcn期間月.Focus(); }
                else if (sender == gcn期間月) { if (Fnc_CHK_必須(gcn期間月) == Returns.Normal) gcn期間日FR.Focus(); }
                else if (sender == gcn期間日FR) { if (Fnc_CHK_必須(gcn期間日FR) == Returns.Normal) gcn期間日TO.Focus(); }
                else if (sender == gcn期間日TO) { if (Fnc_CHK_範囲(gcn期間日FR, gcn期間日TO, OpeGuide.MSG_010) == Returns.Normal) gcn食事区分FR.Focus(); }
                else if (sender == gcn食事区分FR) { if (Fnc_CHK_必須(gcn食事区分FR) == Returns.Normal) gcn食事区分TO.Focus(); }
                else if (sender == gcn食事区分TO) { if (Fnc_CHK_範囲(gcn食事区分FR, gcn食事区分TO, OpeGuide.MSG_011) == Returns.Normal) gcn連番FR.Focus(); }
                else if (sender == gcn連番FR) gcn連番TO.Focus();
                else if (sender == gcn連番TO) { if (Fnc_CHK_連番TO() == Returns.Normal) gcn対象区分FR.Focus(); }
                else if (sender == gcn対象区分FR) { if (Fnc_CHK_必須(gcn対象区分FR) == Returns.Normal) gcn対象区分TO.Focus(); }
                else if (sender == gcn対象区分TO) { if (Fnc_CHK_範囲(gcn対象区分FR, gcn対象区分TO, OpeGuide.MSG_013) == Returns.Normal) (gccいいえ1.Checked ? gccいいえ1 : gccはい1).Focus(); }
                else if (sender == gccはい1 || sender == gccいいえ1) (gccいいえ2.Checked ? gccいいえ2 : gccはい2).Focus();
                else if (sender == gccはい2 || sender == gccいいえ2) gcb印刷.Focus();
            }
            catch (Exception exc)
            {
                Common.ErrMsgDsp(exc);
            }
            finally
            {
                // Reselects the text of the focused field whatever the outcome.
                ItsControls.ControlSettings.SelectText(this);
            }
        }

        /// <summary>A button's job, once at a time, with the wait cursor.</summary>
        private void Sub_Run(Action act)
        {
            try
            {
                // A press that comes while a job is running is dropped.
                if (Fnc_ControlPracticable(ProcessMode.Begin) == ProcessState.SELECT) return;
                // End always runs, even when the job throws, so the screen never stays busy.
                try { act(); }
                finally { Fnc_ControlPracticable(ProcessMode.End); }
            }
            catch (Exception exc)
            {
                Common.ErrMsgDsp(exc);
            }
        }

        private ProcessState Fnc_ControlPracticable(ProcessMode enmMode)
        {
            if (enmMode == ProcessMode.Begin)
            {
                // Already busy, so the caller is told to skip the job.
                if (_ProcessState == ProcessState.SELECT) return ProcessState.SELECT;
                _ProcessState = ProcessState.SELECT;
                Cursor = Cursors.WaitCursor;
                // Repaints so the wait cursor shows before the job blocks the UI thread.
                Refresh();
            }
            else
            {
                Cursor = Cursors.Default;
                // Queued clicks are handled here while the state is still SELECT, so they return
                // without running a second job.
                Application.DoEvents();
                _ProcessState = ProcessState.END;
            }
            return ProcessState.END;
        }
        #endregion

        #region "アクション"
        private void Sub_ACT_リスト(ItsPrint_AR.PrintOpen.PrintMode enm印刷区分)
        {
            // On a failed check the guidance and focus are already set, so the job simply stops.
            if (Fnc_CHK_Body() != Returns.Normal) return;
            // Locks the inputs and shows the processing message until the finally block restores
            // them.
            Sub_Enabled_Control(実行モード.印刷);
            try
            {
                using (DataTable dtb帳票 = new DataTable())
                {
                    // Normal prints, NoData shows a warning, and any other result is reported as a
                    // read error.
                    switch (Fnc_DB_Get帳票データ(dtb帳票))
                    {
                        case Returns.Normal:
                            Fnc_Print(enm印刷区分, dtb帳票);
                            break;
                        case Returns.NoData:
                            SysMsg.MessageID = SysMsg.ID.WarningAlert1903;
                            SysMsg.MessageItem2 = Common.ProgramName;
                            SysMsg.MessageDsp();
                            break;
                        default:
                            SysMsg.MessageID = SysMsg.ID.ReadError2013;
                            SysMsg.MessageItem1 = "印刷データの読込";
                            SysMsg.MessageDsp();
                            break;
                    }
                }
            }
            finally
            {
                // Runs even when fetching or printing throws.
                Sub_Enabled_Control(実行モード.初期状態);
                gcb印刷.Focus();
            }
            ItsControls.ControlSettings.SelectText(this);
        }

        private void Sub_ACT_取消()
        {
            // Cancelling the question leaves every field as it is.
            if (AskMsg.確認メッセージ.MessageDsp(AskMsg.種別.取消確認, Common.ProgramName) == DialogResult.OK)
            {
                Sub_CLR_Body();
                Sub_CLR_Body_INIT();
                Sub_Enabled_Control(実行モード.初期状態);
                PobjTopControl.Focus();
            }
            ItsControls.ControlSettings.SelectText(this);
        }

        private void Sub_ACT_終了()
        {
            Close();
        }
        #endregion

        #region "帳票処理"
        private Returns Fnc_Print(ItsPrint_AR.PrintOpen.PrintMode enm印刷区分, DataTable objDT)
        {
            string strレポートファイル;
            using (ItsCustom.Master objCm = new ItsCustom.Master())
            using (ItsEntity.AppC帳票管理 ent帳票管理 = new ItsEntity.AppC帳票管理())
            {
                // Looks up the report row for this program with key 0, and fails with DBError when
                // it is missing.
                if (objCm.getC帳票管理(Common.ProgramID, 0, ent帳票管理) != Returns.Normal)
                {
                    SysMsg.MessageID = SysMsg.ID.DB_SystemError2014;
                    SysMsg.MessageItem1 = "帳票管理マスタが登録されていません。" + "[" + Common.ProgramID + "]";
                    SysMsg.MessageItem2 = "システム環境エラー";
                    SysMsg.MessageDsp();
                    return Returns.DBError;
                }
                strレポートファイル = ent帳票管理.レポートファイル;
            }

            string strReportNM = System.IO.Path.Combine(Common.ReportFilePath, strレポートファイル);
            // A layout file missing from ReportFilePath is reported with both the file name and
            // the folder.
            if (!System.IO.File.Exists(strReportNM))
            {
                SysMsg.MessageID = SysMsg.ID.DB_SystemError2014;
                SysMsg.MessageItem1 = "レポートファイル[" + strレポートファイル + "]が存在しません。" + Chars.CrLf + "指定フォルダ[" + Common.ReportFilePath + "]";
                SysMsg.MessageItem2 = "エラー";
                SysMsg.MessageDsp();
                return Returns.DBError;
            }

            using (GrapeCity.ActiveReports.SectionReport objReport = new GrapeCity.ActiveReports.SectionReport())
            using (System.Xml.XmlTextReader objReader = new System.Xml.XmlTextReader(strReportNM))
            {
                // The layout is loaded from the XML file before the data table is passed to
                // PrintAction with the chosen preview or print mode.
                objReport.LoadLayout(objReader);
                objReader.Close();
                ItsPrint_AR.PrintOpen.PrintAction(enm印刷区分, CstrListTitle, objReport, W印刷設定, objDT, this, false, true);
            }
            return Returns.Normal;
        }
        #endregion

        #region "チェック処理"
        /// <summary>The full check before output: the guidance tells which range is wrong.</summary>
        private Returns Fnc_CHK_Body()
        {
            // The day range must be filled and in order, and neither the year nor the month may
            // read as 0; only the day range is compared.
            if (!Fnc_範囲正(gcn期間日FR, gcn期間日TO) || SysValope.ObjToInt(gcn期間年.Value) == 0 || SysValope.ObjToInt(gcn期間月.Value) == 0)
                return Fnc_案内(OpeGuide.MSG_010, gcn期間日FR);
            if (!Fnc_範囲正(gcn食事区分FR, gcn食事区分TO)) return Fnc_案内(OpeGuide.MSG_011, gcn食事区分FR);
            // 連番 is compared as integers, so an empty FR is 0 and passes against any TO.
            if (SysValope.ObjToInt(gcn連番FR.Value) > SysValope.ObjToInt(gcn連番TO.Value)) return Fnc_案内(OpeGuide.MSG_012, gcn連番FR);
            // All checks run in order and stop at the first failure, so only one message shows.
            if (!Fnc_範囲正(gcn対象区分FR, gcn対象区分TO)) return Fnc_案内(OpeGuide.MSG_013, gcn対象区分FR);
            return Returns.Normal;
        }

        private static bool Fnc_範囲正(GrapeCity.Win.Editors.GcNumber gcnFR, GrapeCity.Win.Editors.GcNumber gcnTO)
        {
            // Both ends must be filled, and equal ends are allowed.
            return gcnFR.Value != null && gcnTO.Value != null && gcnFR.Value <= gcnTO.Value;
        }

        /// <summary>
        /// Shows the message with MSG_004 under it, focuses the control and reports ParameterError.
        /// </summary>
        private Returns Fnc_案内(string strMSG, Control ctl)
        {
            gcf操作案内1.Text = strMSG;
            gcf操作案内2.Text = OpeGuide.MSG_004;
            ctl.Focus();
            return Returns.ParameterError;
        }

        private Returns Fnc_CHK_必須(GrapeCity.Win.Editors.GcNumber gcn)
        {
            // A value that reads as 0 counts as missing.
            if (SysValope.ObjToInt(gcn.Value) != 0) return Returns.Normal;
            gcn.Focus();
            return Returns.ParameterError;
        }

        /// <summary>TO below FR: the range message, focus back on TO.</summary>
        private Returns Fnc_CHK_範囲(GrapeCity.Win.Editors.GcNumber gcnFR, GrapeCity.Win.Editors.GcNumber gcnTO, string strMSG)
        {
            // An empty TO fails before the comparison and keeps the focus on TO.
            if (Fnc_CHK_必須(gcnTO) != Returns.Normal) return Returns.ParameterError;
            // For example, 食事区分 FR 3 and TO 1 gives 1 >= 3 false, so the warning and MSG_011
            // appear and focus goes back to TO.
            if (SysValope.ObjToInt(gcnTO.Value) >= SysValope.ObjToInt(gcnFR.Value)) return Returns.Normal;
            SysMsg.MessageID = SysMsg.ID.WarningAlert1909;
            SysMsg.MessageItem2 = CstrTitleText;
            SysMsg.MessageDsp();
            return Fnc_案内(strMSG, gcnTO);
        }

        /// <summary>連番TO: empty means 99.</summary>
        private Returns Fnc_CHK_連番TO()
        {
            // For example, FR 5 with TO left empty becomes TO 99, and 99 >= 5 passes.
            if (SysValope.ObjToInt(gcn連番TO.Value) == 0) gcn連番TO.Value = 99;
            return Fnc_CHK_範囲(gcn連番FR, gcn連番TO, OpeGuide.MSG_012);
        }
        #endregion

        #region "DB処理"
        /// <summary>Defaults: the processing month, its trial's first and last school day, meals 1-3, targets 1-4.</summary>
        private void Sub_CLR_Body_INIT()
        {
            // Meal 1 to 3 and target 1 to 4 are the defaults.
            gcn食事区分FR.Value = 1;
            gcn食事区分TO.Value = 3;
            gcn対象区分FR.Value = 1;
            gcn対象区分TO.Value = 4;
            using (ItsCustom.Master master = new ItsCustom.Master())
            using (ItsEntity.FDPARAF parambase = new ItsEntity.FDPARAF())
            {
                // Year, month, centre name, rate and pattern target come from the parameter row;
                // when the read fails the year and month stay empty.
                if (master.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.消費税率, parambase) == Returns.Normal)
                {
                    gcn期間年.Value = parambase.PARYY2;
                    gcn期間月.Value = parambase.PARMM2;
                    m_year2 = parambase.PARYY2;
                    m_month2 = parambase.PARMM2;
                    m_CENNM = parambase.PARCNAME;
                    Pdec税率 = parambase.PARSZEIRITU;
                    Pintパターン対象区分 = SysValope.ObjToInt(parambase.PARTAISYOKBN);
                }
            }

            // When the lookup fails, both days fall back to 1 from this initial date.
            DateTime dtm開始 = new DateTime(1900, 1, 1), dtm終了 = new DateTime(1900, 1, 1);
            using (DataAccess dacCom = new DataAccess())
            using (DataParam_SQLServer prmCom = new DataParam_SQLServer())
            {
                DataTable tblCom = new DataTable();
                // Year followed by the month padded to two digits, so month 4 ends in "04".
                prmCom.Add_In("@i年月", SysValope.ObjToInt(gcn期間年.Value).ToString() + SysValope.ObjToInt(gcn期間月.Value).ToString("00"));
                if (dacCom.SP_GetData("ELRENOR150S000Get献立試案予定日", prmCom, ref tblCom) == Returns.Normal)
                {
                    // The first and last rows give the start and end of the trial days, so the
                    // query's row order decides the range.
                    SysValope.ObjTryToDate(tblCom.Rows[0]["SIAYMD"], ref dtm開始);
                    SysValope.ObjTryToDate(tblCom.Rows[tblCom.Rows.Count - 1]["SIAYMD"], ref dtm終了);
                }
            }
            // Only the day parts are used, because year and month come from the parameters above.
            gcn期間日FR.Value = dtm開始.Day;
            gcn期間日TO.Value = dtm終了.Day;
        }

        /// <summary>The report rows of the range; no data when the count is 0.</summary>
        private Returns Fnc_DB_Get帳票データ(DataTable dttData)
        {
            DateTime dtm開始 = new DateTime(1900, 1, 1), dtm終了 = new DateTime(1900, 1, 1);
            // Builds "year/month/day" text for each end; when a text fails to parse, that end
            // keeps the 1900-01-01 initial value.
            string str年月 = gcn期間年.Value + "/" + gcn期間月.Value + "/";
            SysValope.ObjTryToDate(str年月 + gcn期間日FR.Value, ref dtm開始);
            SysValope.ObjTryToDate(str年月 + gcn期間日TO.Value, ref dtm終了);

            using (DataAccess dacCom = new DataAccess())
            using (DataParam_SQLServer prmCom = new DataParam_SQLServer())
            {
                prmCom.Add_In("@i期間FR", dtm開始);
                prmCom.Add_In("@i期間TO", dtm終了);
                prmCom.Add_In("@i食事区分FR", SysValope.ObjToInt(gcn食事区分FR.Value));
                prmCom.Add_In("@i食事区分TO", SysValope.ObjToInt(gcn食事区分TO.Value));
                prmCom.Add_In("@i連番FR", SysValope.ObjToInt(gcn連番FR.Value));
                prmCom.Add_In("@i連番TO", SysValope.ObjToInt(gcn連番TO.Value));
                prmCom.Add_In("@i対象区分FR", SysValope.ObjToInt(gcn対象区分FR.Value));
                prmCom.Add_In("@i対象区分TO", SysValope.ObjToInt(gcn対象区分TO.Value));
                // Each yes box sends 1 and each no box sends 0.
                prmCom.Add_In("@i配合内訳", gccはい1.Checked ? 1 : 0);
                prmCom.Add_In("@i略名", gccはい2.Checked ? 1 : 0);
                // The procedure returns the row count in this output parameter.
                prmCom.Add_Out("@s件数", 0, SqlDbType.Int);
                Returns rtn = dacCom.SP_GetData("ELRENOR150S100Get帳票データ", prmCom, ref dttData);
                // A successful call that counts 0 rows becomes NoData, so the caller shows a
                // warning instead of printing.
                if (rtn == Returns.Normal && SysValope.ObjToInt(prmCom.Item["@s件数"].Value) == 0) return Returns.NoData;
                return rtn;
            }
        }
        #endregion

        #region "コントロール"
        private void Sub_CLR_Body()
        {
            // Blanks every numeric field, including 連番.
            foreach (GrapeCity.Win.Editors.GcNumber gcn in new[] { gcn期間年, gcn期間月, gcn期間日FR, gcn期間日TO, gcn食事区分FR, gcn食事区分TO, gcn連番FR, gcn連番TO, gcn対象区分FR, gcn対象区分TO })
                gcn.Value = null;
            // Both options start on いいえ.
            gccいいえ1.Checked = true;
            gccいいえ2.Checked = true;
        }

        private void Sub_Enabled_Control(実行モード enm実行モード)
        {
            // True only in 初期状態, so 印刷 disables the body and all four buttons.
            bool bln入力 = enm実行モード == 実行モード.初期状態;
            cntBody.Enabled = bln入力;
            foreach (Control ctl in new Control[] { gcbプレビュー, gcb印刷, gcb取消, gcb終了 }) ctl.Enabled = bln入力;
            gcf処理内容1.Text = OpeGuide.MSG_001;
            gcf処理内容2.Text = OpeGuide.MSG_002;
            gcf操作案内1.Text = bln入力 ? OpeGuide.MSG_003 : OpeGuide.MSG_007;
            gcf操作案内2.Text = bln入力 ? OpeGuide.MSG_004 : string.Empty;
            // Repaints at once so the new state shows before a long job starts.
            Refresh();
        }
        #endregion
    }
}
