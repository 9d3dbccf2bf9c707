/*
 * Shows a modal pick list of address candidates and reports which row the user chose. The caller
 * fills candidates, listFont and dialogAlignment before showing it. On Load the list is bound and
 * the form is placed against the primary screen's working area. OK or a double-click then stores
 * the chosen row in selectedIndex.
 */
using System;
using System.Drawing;
using System.Collections;
using System.ComponentModel;
using System.Windows.Forms;

namespace Gartavan.PostKit2
{
	internal class AddressSelectDialog : System.Windows.Forms.Form
	{
		private System.Windows.Forms.ListBox listBox1;
		private System.Windows.Forms.Button button1;
		private System.Windows.Forms.Button button2;
		/// <summary>
		/// 必要なデザイナ変数です。
		/// </summary>
		private System.ComponentModel.Container components = null;
		/// <summary>
		/// Bound as the list's data source on Load, so it must be filled before the dialog is
		/// shown.
		/// </summary>
		public ArrayList candidates = new ArrayList();
		public ContentAlignment dialogAlignment;
		public Font listFont;
		/// <summary>
		/// Stays 0 unless OK or a double-click copies the list selection into it.
		/// </summary>
		public int selectedIndex = 0;
		public AddressSelectDialog()
		{
			//
			// Windows フォーム デザイナ サポートに必要です。
			//
			InitializeComponent();


		}

		/// <summary>
		/// 使用されているリソースに後処理を実行します。
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		#region Windows フォーム デザイナで生成されたコード
		/// <summary>
		/// デザイナ サポートに必要なメソッドです。このメソッドの内容を
		/// コード エディタで変更しないでください。
		/// </summary>
		private void InitializeComponent()
		{
			this.listBox1 = new System.Windows.Forms.ListBox();
			this.button1 = new System.Windows.Forms.Button();
			this.button2 = new System.Windows.Forms.Button();
			this.SuspendLayout();
			// 
			// listBox1
			// 
			this.listBox1.ItemHeight = 12;
			this.listBox1.Location = new System.Drawing.Point(16, 16);
			this.listBox1.Name = "listBox1";
			this.listBox1.Size = new System.Drawing.Size(408, 244);
			this.listBox1.TabIndex = 0;
			this.listBox1.DoubleClick += new System.EventHandler(this.listBox1_DoubleClick);
			// 
			// button1
			// 
			this.button1.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.button1.Location = new System.Drawing.Point(232, 272);
			this.button1.Name = "button1";
			this.button1.Size = new System.Drawing.Size(80, 24);
			this.button1.TabIndex = 1;
			this.button1.Text = "OK";
			this.button1.Click += new System.EventHandler(this.button1_Click);
			// 
			// button2
			// 
			this.button2.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.button2.Location = new System.Drawing.Point(336, 272);
			this.button2.Name = "button2";
			this.button2.Size = new System.Drawing.Size(80, 24);
			this.button2.TabIndex = 2;
			this.button2.Text = "キャンセル";
			// 
			// PkDialog
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 12);
			this.ClientSize = new System.Drawing.Size(440, 309);
			this.Controls.Add(this.button2);
			this.Controls.Add(this.button1);
			this.Controls.Add(this.listBox1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "PkDialog";
			this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
			this.Text = "ReadDialog";
			this.Load += new System.EventHandler(this.PkForm_Load);
			this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// Positions the form by its outer Size inside the primary working area, which takes effect
		/// because StartPosition is Manual. For example, a 1920x1040 area and a 446x338 form give
		/// (737, 351) for MiddleCenter. An unlisted alignment leaves the form at (0, 0).
		/// </summary>
		void setDspPos()
		{
			int x = 0;
			int y = 0;
			int scrw = Screen.PrimaryScreen.WorkingArea.Width;
			int scrh = Screen.PrimaryScreen.WorkingArea.Height;

			switch (dialogAlignment)
			{

				case System.Drawing.ContentAlignment.BottomCenter:
					x = (scrw - this.Size.Width) / 2;
					y = scrh - this.Size.Height;
					break;
				case System.Drawing.ContentAlignment.BottomLeft:
					y = scrh - this.Size.Height;
					break;
				case System.Drawing.ContentAlignment.BottomRight:
					x = scrw - this.Size.Width;
					y = scrh - this.Size.Height;
					break;
				case System.Drawing.ContentAlignment.MiddleCenter:
					x = (scrw - this.Size.Width) / 2;
					y = (scrh - this.Size.Height) / 2;
					break;
				case System.Drawing.ContentAlignment.MiddleLeft:
					y = (scrh - this.Size.Height) / 2;
					break;
				case System.Drawing.ContentAlignment.MiddleRight:
					x = scrw - this.Size.Width;
					y = (scrh - this.Size.Height) / 2;
					break;
				case System.Drawing.ContentAlignment.TopCenter:
					x = (scrw - this.Size.Width) / 2;
					break;
				case System.Drawing.ContentAlignment.TopLeft:

					break;
				case System.Drawing.ContentAlignment.TopRight:
					x = scrw - this.Size.Width;
					break;
			}
			this.Location = new Point(x, y);
		}

		private void button1_Click(object sender, System.EventArgs e)
		{
			selectedIndex = this.listBox1.SelectedIndex;
		}

		private void listBox1_DoubleClick(object sender, System.EventArgs e)
		{
			// A double-click on an empty list is ignored, so the dialog stays open.
			if (listBox1.Items.Count < 1)
			{
				return;
			}
			selectedIndex = this.listBox1.SelectedIndex;
			// Setting DialogResult closes the modal dialog as if OK were pressed.
			this.DialogResult = DialogResult.OK;
		}

		private void PkForm_Load(object sender, System.EventArgs e)
		{
			listBox1.DataSource = candidates;
			// Preselects the first row, so pressing OK without clicking returns index 0.
			listBox1.SelectedIndex = 0;
			if (listFont != null)
			{
				listBox1.Font = listFont;
			}
			setDspPos();
		}
	}
}
