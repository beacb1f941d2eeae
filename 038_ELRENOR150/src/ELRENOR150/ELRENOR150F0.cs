/*
 * Exposes the startup command-line arguments and the print settings as public get/set properties
 * over the form's underscore-prefixed fields, and adds an initialisation step that does no work.
 */
using System.Drawing.Drawing2D;
using Microsoft.VisualBasic;
using System.Windows.Forms;

using ItsAppBase;
using static ItsAppBase.SysConst;
using ItsCustomV3;
using ItsCustomV3.CtrlFree;
using ItsCustomV3.BaseClass;

namespace ELRENOR150
{
    partial class ELRENOR150F0
    {

        #region [ 共通変数定義 ]
        /// <summary>
        /// 起動時コマンドライン引数
        /// </summary>
        public string[] コマンドライン引数
        {
            get { return _コマンドライン引数; }
            set { _コマンドライン引数 = value; }
        }

        /// <summary>
        /// 共通印刷メイン
        /// </summary>
        public ItsEntity.W印刷設定 W印刷設定
        {
            get { return _W印刷設定; }
            set { _W印刷設定 = value; }
        }

        #endregion

        /// <summary>
        /// Runs nothing and always returns Returns.ExitSubOK.
        /// </summary>
        private Returns Fnc_INI_Program()
        {
            return Returns.ExitSubOK;
        }

    }
}
