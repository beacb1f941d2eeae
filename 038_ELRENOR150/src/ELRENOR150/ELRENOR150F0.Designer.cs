#pragma warning disable 1591

namespace ELRENOR150
{
	/// <summary>
	/// ELRENOR150F0 の概要の説明です。
	/// </summary>
	public partial class ELRENOR150F0 : System.Windows.Forms.Form
	{
		internal virtual GrapeCity.Win.Buttons.GcLabel gcc処理内容
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcc処理内容;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcc処理内容 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcf処理内容1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcf処理内容1;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcf処理内容1 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcf処理内容2
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcf処理内容2;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcf処理内容2 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel GcLabel3
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._GcLabel3;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._GcLabel3 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel GcLabel1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._GcLabel1;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._GcLabel1 = value;
			}
		}

		internal virtual GrapeCity.Win.Containers.GcContainer cntHead
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._cntHead;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._cntHead = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcf操作案内1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcf操作案内1;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcf操作案内1 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcf操作案内2
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcf操作案内2;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcf操作案内2 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel linライン2
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._linライン2;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._linライン2 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel linライン1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._linライン1;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._linライン1 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcButton gcbプレビュー
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcbプレビュー;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = new System.EventHandler(this.gcbプレビュー_Click);
				if (this._gcbプレビュー != null)
				{
					this._gcbプレビュー.Click -= handler;
				}

				this._gcbプレビュー = value;
				if (this._gcbプレビュー != null)
				{
					this._gcbプレビュー.Click += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Containers.GcContainer cntButtons
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._cntButtons;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._cntButtons = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcButton gcb印刷
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcb印刷;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = new System.EventHandler(this.gcb印刷_Click);
				if (this._gcb印刷 != null)
				{
					this._gcb印刷.Click -= handler;
				}

				this._gcb印刷 = value;
				if (this._gcb印刷 != null)
				{
					this._gcb印刷.Click += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcc操作案内
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcc操作案内;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcc操作案内 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcButton gcb取消
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcb取消;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = new System.EventHandler(this.gcb取消_Click);
				if (this._gcb取消 != null)
				{
					this._gcb取消.Click -= handler;
				}

				this._gcb取消 = value;
				if (this._gcb取消 != null)
				{
					this._gcb取消.Click += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Buttons.GcButton gcb終了
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcb終了;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = new System.EventHandler(this.gcb終了_Click);
				if (this._gcb終了 != null)
				{
					this._gcb終了.Click -= handler;
				}

				this._gcb終了 = value;
				if (this._gcb終了 != null)
				{
					this._gcb終了.Click += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Components.GcStylePlus GcStylePlus1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._GcStylePlus1;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._GcStylePlus1 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcc対象コード
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcc対象コード;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcc対象コード = value;
			}
		}

		internal virtual GrapeCity.Win.Editors.GcNumber gcn食事区分FR
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcn食事区分FR;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.KeyEventHandler handler = new System.Windows.Forms.KeyEventHandler(this.Body_Controls_KeyDown);
				if (this._gcn食事区分FR != null)
				{
					this._gcn食事区分FR.KeyDown -= handler;
				}

				this._gcn食事区分FR = value;
				if (this._gcn食事区分FR != null)
				{
					this._gcn食事区分FR.KeyDown += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Editors.GcShortcut GcShortcut1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._GcShortcut1;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.KeyEventHandler handler = new System.Windows.Forms.KeyEventHandler(this.GcShortcut1_ShortcutKeyDown);
				if (this._GcShortcut1 != null)
				{
					this._GcShortcut1.ShortcutKeyDown -= handler;
				}

				this._GcShortcut1 = value;
				if (this._GcShortcut1 != null)
				{
					this._GcShortcut1.ShortcutKeyDown += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcc期間
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcc期間;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcc期間 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcf年
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcf年;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcf年 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcf月
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcf月;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcf月 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcf日
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcf日;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcf日 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcfから
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcfから;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcfから = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel GcLabel2
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._GcLabel2;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._GcLabel2 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcc料理名
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcc料理名;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcc料理名 = value;
			}
		}

		internal virtual System.Windows.Forms.Panel cnt配合内訳
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._cnt配合内訳;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._cnt配合内訳 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcRadioButton gccはい1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gccはい1;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.KeyEventHandler handler = new System.Windows.Forms.KeyEventHandler(this.Body_Controls_KeyDown);
				if (this._gccはい1 != null)
				{
					this._gccはい1.KeyDown -= handler;
				}

				this._gccはい1 = value;
				if (this._gccはい1 != null)
				{
					this._gccはい1.KeyDown += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Buttons.GcRadioButton gccいいえ1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gccいいえ1;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.KeyEventHandler handler = new System.Windows.Forms.KeyEventHandler(this.Body_Controls_KeyDown);
				if (this._gccいいえ1 != null)
				{
					this._gccいいえ1.KeyDown -= handler;
				}

				this._gccいいえ1 = value;
				if (this._gccいいえ1 != null)
				{
					this._gccいいえ1.KeyDown += handler;
				}

			}
		}

		internal virtual System.Windows.Forms.Panel cnt略名
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._cnt略名;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._cnt略名 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcRadioButton gccはい2
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gccはい2;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.KeyEventHandler handler = new System.Windows.Forms.KeyEventHandler(this.Body_Controls_KeyDown);
				if (this._gccはい2 != null)
				{
					this._gccはい2.KeyDown -= handler;
				}

				this._gccはい2 = value;
				if (this._gccはい2 != null)
				{
					this._gccはい2.KeyDown += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Buttons.GcRadioButton gccいいえ2
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gccいいえ2;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.KeyEventHandler handler = new System.Windows.Forms.KeyEventHandler(this.Body_Controls_KeyDown);
				if (this._gccいいえ2 != null)
				{
					this._gccいいえ2.KeyDown -= handler;
				}

				this._gccいいえ2 = value;
				if (this._gccいいえ2 != null)
				{
					this._gccいいえ2.KeyDown += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel GcLabel4
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._GcLabel4;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._GcLabel4 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcc対象区分
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcc対象区分;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcc対象区分 = value;
			}
		}

		internal virtual GrapeCity.Win.Editors.GcNumber gcn食事区分TO
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcn食事区分TO;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.KeyEventHandler handler = new System.Windows.Forms.KeyEventHandler(this.Body_Controls_KeyDown);
				if (this._gcn食事区分TO != null)
				{
					this._gcn食事区分TO.KeyDown -= handler;
				}

				this._gcn食事区分TO = value;
				if (this._gcn食事区分TO != null)
				{
					this._gcn食事区分TO.KeyDown += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel GcLabel5
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._GcLabel5;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._GcLabel5 = value;
			}
		}

		internal virtual GrapeCity.Win.Editors.GcNumber gcn連番FR
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcn連番FR;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.KeyEventHandler handler = new System.Windows.Forms.KeyEventHandler(this.Body_Controls_KeyDown);
				if (this._gcn連番FR != null)
				{
					this._gcn連番FR.KeyDown -= handler;
				}

				this._gcn連番FR = value;
				if (this._gcn連番FR != null)
				{
					this._gcn連番FR.KeyDown += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Editors.GcNumber gcn連番TO
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcn連番TO;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.KeyEventHandler handler = new System.Windows.Forms.KeyEventHandler(this.Body_Controls_KeyDown);
				if (this._gcn連番TO != null)
				{
					this._gcn連番TO.KeyDown -= handler;
				}

				this._gcn連番TO = value;
				if (this._gcn連番TO != null)
				{
					this._gcn連番TO.KeyDown += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel GcLabel6
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._GcLabel6;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._GcLabel6 = value;
			}
		}

		internal virtual GrapeCity.Win.Containers.GcContainer cntBody
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._cntBody;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._cntBody = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcc連番
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcc連番;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcc連番 = value;
			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcc食事区分
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcc食事区分;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcc食事区分 = value;
			}
		}

		internal virtual GrapeCity.Win.Editors.GcNumber gcn対象区分TO
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcn対象区分TO;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.KeyEventHandler handler = new System.Windows.Forms.KeyEventHandler(this.Body_Controls_KeyDown);
				if (this._gcn対象区分TO != null)
				{
					this._gcn対象区分TO.KeyDown -= handler;
				}

				this._gcn対象区分TO = value;
				if (this._gcn対象区分TO != null)
				{
					this._gcn対象区分TO.KeyDown += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Editors.GcNumber gcn対象区分FR
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcn対象区分FR;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.KeyEventHandler handler = new System.Windows.Forms.KeyEventHandler(this.Body_Controls_KeyDown);
				if (this._gcn対象区分FR != null)
				{
					this._gcn対象区分FR.KeyDown -= handler;
				}

				this._gcn対象区分FR = value;
				if (this._gcn対象区分FR != null)
				{
					this._gcn対象区分FR.KeyDown += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Editors.GcNumber gcn期間日TO
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcn期間日TO;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.KeyEventHandler handler = new System.Windows.Forms.KeyEventHandler(this.Body_Controls_KeyDown);
				if (this._gcn期間日TO != null)
				{
					this._gcn期間日TO.KeyDown -= handler;
				}

				this._gcn期間日TO = value;
				if (this._gcn期間日TO != null)
				{
					this._gcn期間日TO.KeyDown += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Editors.GcNumber gcn期間日FR
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcn期間日FR;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.KeyEventHandler handler = new System.Windows.Forms.KeyEventHandler(this.Body_Controls_KeyDown);
				if (this._gcn期間日FR != null)
				{
					this._gcn期間日FR.KeyDown -= handler;
				}

				this._gcn期間日FR = value;
				if (this._gcn期間日FR != null)
				{
					this._gcn期間日FR.KeyDown += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Editors.GcNumber gcn期間月
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcn期間月;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.KeyEventHandler handler = new System.Windows.Forms.KeyEventHandler(this.Body_Controls_KeyDown);
				if (this._gcn期間月 != null)
				{
					this._gcn期間月.KeyDown -= handler;
				}

				this._gcn期間月 = value;
				if (this._gcn期間月 != null)
				{
					this._gcn期間月.KeyDown += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Editors.GcNumber gcn期間年
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcn期間年;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.KeyEventHandler handler = new System.Windows.Forms.KeyEventHandler(this.Body_Controls_KeyDown);
				if (this._gcn期間年 != null)
				{
					this._gcn期間年.KeyDown -= handler;
				}

				this._gcn期間年 = value;
				if (this._gcn期間年 != null)
				{
					this._gcn期間年.KeyDown += handler;
				}

			}
		}

		internal virtual GrapeCity.Win.Buttons.GcLabel gcc文字
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._gcc文字;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._gcc文字 = value;
			}
		}

		internal virtual ItsV8Tools.TitleContainerCtrl TitleContainerCtrl1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._TitleContainerCtrl1;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._TitleContainerCtrl1 = value;
			}
		}

		internal virtual GrapeCity.Win.Components.GcMouse GcMouse1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return this._GcMouse1;
			}
			[System.Diagnostics.DebuggerNonUserCode()]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._GcMouse1 = value;
			}
		}
	}
}

#pragma warning restore 1591
