/*
 * Declares a Windows Forms form laid out from GrapeCity labels, buttons, number editors, radio
 * buttons and containers, with fixed title text, numeric constants, and mutable fields for year
 * and month values, a tax rate and a process state. The constructor subscribes the Load, KeyDown,
 * FormClosing and Resize handlers, clears the startup error flag and then calls
 * InitializeComponent. Dispose releases the components container before handing off to the base
 * form.
 */
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace ELRENOR150 {
[Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
public partial class ELRENOR150F0 : System.Windows.Forms.Form {
	private System.ComponentModel.IContainer components;

	private GrapeCity.Win.Buttons.GcLabel _gcc処理内容;
	private GrapeCity.Win.Buttons.GcLabel _gcf処理内容1;
	private GrapeCity.Win.Buttons.GcLabel _gcf処理内容2;
	private GrapeCity.Win.Buttons.GcLabel _GcLabel3;
	private GrapeCity.Win.Buttons.GcLabel _GcLabel1;
	private GrapeCity.Win.Containers.GcContainer _cntHead;
	private GrapeCity.Win.Buttons.GcLabel _gcf操作案内1;
	private GrapeCity.Win.Buttons.GcLabel _gcf操作案内2;
	private GrapeCity.Win.Buttons.GcLabel _linライン2;
	private GrapeCity.Win.Buttons.GcLabel _linライン1;
	private GrapeCity.Win.Buttons.GcButton _gcbプレビュー;
	private GrapeCity.Win.Containers.GcContainer _cntButtons;
	private GrapeCity.Win.Buttons.GcButton _gcb印刷;
	private GrapeCity.Win.Buttons.GcLabel _gcc操作案内;
	private GrapeCity.Win.Buttons.GcButton _gcb取消;
	private GrapeCity.Win.Buttons.GcButton _gcb終了;
	private GrapeCity.Win.Components.GcStylePlus _GcStylePlus1;
	private GrapeCity.Win.Buttons.GcLabel _gcc対象コード;
	private GrapeCity.Win.Editors.GcNumber _gcn食事区分FR;
	private GrapeCity.Win.Editors.GcShortcut _GcShortcut1;
	private GrapeCity.Win.Buttons.GcLabel _gcc期間;
	private GrapeCity.Win.Buttons.GcLabel _gcf年;
	private GrapeCity.Win.Buttons.GcLabel _gcf月;
	private GrapeCity.Win.Buttons.GcLabel _gcf日;
	private GrapeCity.Win.Buttons.GcLabel _gcfから;
	private GrapeCity.Win.Buttons.GcLabel _GcLabel2;
	private GrapeCity.Win.Buttons.GcLabel _gcc料理名;
	private System.Windows.Forms.Panel _cnt配合内訳;
	private GrapeCity.Win.Buttons.GcRadioButton _gccはい1;
	private GrapeCity.Win.Buttons.GcRadioButton _gccいいえ1;
	private System.Windows.Forms.Panel _cnt略名;
	private GrapeCity.Win.Buttons.GcRadioButton _gccはい2;
	private GrapeCity.Win.Buttons.GcRadioButton _gccいいえ2;
	private GrapeCity.Win.Buttons.GcLabel _GcLabel4;
	private GrapeCity.Win.Buttons.GcLabel _gcc対象区分;
	private GrapeCity.Win.Editors.GcNumber _gcn食事区分TO;
	private GrapeCity.Win.Buttons.GcLabel _GcLabel5;
	private GrapeCity.Win.Editors.GcNumber _gcn連番FR;
	private GrapeCity.Win.Editors.GcNumber _gcn連番TO;
	private GrapeCity.Win.Buttons.GcLabel _GcLabel6;
	private GrapeCity.Win.Containers.GcContainer _cntBody;
	private GrapeCity.Win.Buttons.GcLabel _gcc連番;
	private GrapeCity.Win.Buttons.GcLabel _gcc食事区分;
	private GrapeCity.Win.Editors.GcNumber _gcn対象区分TO;
	private GrapeCity.Win.Editors.GcNumber _gcn対象区分FR;
	private GrapeCity.Win.Editors.GcNumber _gcn期間日TO;
	private GrapeCity.Win.Editors.GcNumber _gcn期間日FR;
	private GrapeCity.Win.Editors.GcNumber _gcn期間月;
	private GrapeCity.Win.Editors.GcNumber _gcn期間年;
	private GrapeCity.Win.Buttons.GcLabel _gcc文字;
	private ItsV8Tools.TitleContainerCtrl _TitleContainerCtrl1;
	private GrapeCity.Win.Components.GcMouse _GcMouse1;

	private System.Windows.Forms.Control PobjTopControl;
	/// <summary>
	/// Holds the same text as CstrListTitle, but the two are separate constants, so changing one
	/// leaves the other as it is.
	/// </summary>
	private const string CstrTitleText = "献立表（予定）センター合計";

	private const string CstrListTitle = "献立表（予定）センター合計";

	public const int PintEiyousoSu = 39;

	private const int CintPageRowNum = 40;

	public const string PstrShok90 = "90";

	public const int PintKenky999 = 999;

	public const int PintHoknjo999 = 999;

	/// <summary>
	/// These four int fields all start at 0 until other code assigns them.
	/// </summary>
	int m_year1 = 0;
	int m_month1 = 0;
	int m_year2 = 0;
	int m_month2 = 0;

	string m_CENNM;
	decimal Pdec税率 = 0;

	//調理損耗率/分量損耗率 取得用
	object[] obj損耗率;

	decimal Pintパターン対象区分 = 0;

	bool FLG_起動エラー;

	private string[] _コマンドライン引数;
	private ItsEntity.W印刷設定 _W印刷設定;

	bool isF10_Processed = false;
	/// <summary>
	/// SELECT is the first member and so has value 0, which means _ProcessState holds SELECT until
	/// something assigns it.
	/// </summary>
	private enum ProcessState {
		SELECT,
		INSERT,
		DELETE,
		END
	}

	private ProcessState _ProcessState;
	public ELRENOR150F0() : base() {
		// Handlers are attached before InitializeComponent runs, so they are in place as soon as
		// the form is constructed; Load itself fires later, just before the form is first shown.
		Load += new System.EventHandler(Form_Load);
		this.KeyDown += new System.Windows.Forms.KeyEventHandler(Form_KeyDown);
		FormClosing += new System.Windows.Forms.FormClosingEventHandler(Form_FormClosing);
		this.Resize += new System.EventHandler(Form_Resize);
		// A bool field is already false by default, so this assignment only restates that starting
		// value for each new form.
		FLG_起動エラー = false;

		//この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent();
	}

	//Form は、dispose を上書きしてコンポーネント一覧をクリーンアップします。
	[System.Diagnostics.DebuggerNonUserCode()]
	protected override void Dispose(bool disposing) {
		// The finally block makes base.Dispose run even if disposing the container throws.
		try {
			// Components are released only on an explicit Dispose call, where disposing is true,
			// and only when a container exists; on the finalizer path this step is skipped.
			if (disposing && components != null) {
				components.Dispose();
			}
		} finally {
			base.Dispose(disposing);
		}
	}
}
}
