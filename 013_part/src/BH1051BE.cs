/*
 * Starts the application: it turns on visual styles, passes the first command-line argument (or an
 * empty string when there is none) to Common.Startup, and calls Common.Finished only when startup
 * returns Normal.
 */
using System;
using System.Windows.Forms;
using ItsAppBase;

public class BH1051BE
{
    public BH1051BE()
    {
    }

    static public void Main(string[] strCommand)
    {
        Application.EnableVisualStyles();
        Application.SetCompatibleTextRenderingDefault(false);
        try
        {
            string strCommand_1 = string.Empty;
            
            // Arguments after the first are ignored.
            if (strCommand.Length > 0)
            {
                strCommand_1 = strCommand[0];
            }
            
            if (Common.Startup(strCommand_1) == SysConst.Returns.Normal)
            {
               
                try
                {
                }
                finally
                {
                    Common.Finished();
                }
            }
        }
        catch (Exception ex)
        {
            // Any exception from startup or shutdown is passed to Common.ErrMsgDsp, so Main
            // returns without rethrowing.
            Common.ErrMsgDsp(ex);
        }
    }
}
