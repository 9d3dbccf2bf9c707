namespace JalribexEcho
{
	using System.Windows.Forms;

	/// <summary>
	/// The main menu window that Main runs; closing it ends the program.
	/// </summary>
	internal class Menu : Form
	{
		public Menu()
		{
			Text = "メニュー";
			StartPosition = FormStartPosition.CenterScreen;
			ClientSize = new System.Drawing.Size(400, 120);
			Controls.Add(new Label { Text = Module1.Sangou + "　" + Module1.TeraAddress + "\n" + Module1.TeraTel, Dock = DockStyle.Fill });
		}
	}
}
