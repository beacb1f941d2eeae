/*
 * Starts the program: it passes the first command-line argument, or an empty string, to
 * Common.Startup, loads the print settings, hands them and the arguments to the form, and runs the
 * form. Common.Finished runs only after Common.Startup succeeded. Exceptions are shown as an error
 * message.
 */
using System;
using System.Windows.Forms;
using ItsAppBase;
using ItsPrintBase;

namespace ELRENOR150
{
    public class ELRENOR150BE
    {
        [STAThread]
        static public void Main(string[] strCommand)
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            try
            {
                string strCommand_1 = string.Empty;
                if (strCommand.Length > 0)
                {
                    strCommand_1 = strCommand[0];
                }

                using (ELRENOR150F0 F0 = new ELRENOR150F0())
                {
                    if (Common.Startup(strCommand_1) == SysConst.Returns.Normal)
                    {
                        try
                        {
                            using (ItsEntity.W印刷設定 obj = new ItsEntity.W印刷設定())
                            {
                                // When the print settings fail to load, the form never opens, but
                                // the finally block still calls Common.Finished.
                                if (PrintCommon.Startup(PrintCommon.ReportType.プレビュー, Common.GetProgramID(strCommand_1), obj) != SysConst.Returns.Normal)
                                {
                                    return;
                                }
                                F0.W印刷設定 = obj;
                                F0.コマンドライン引数 = strCommand;

                                Application.Run(F0);
                            }
                        }
                        finally
                        {
                            Common.Finished();
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                Common.ErrMsgDsp(ex);
            }
        }
    }
}
