using System;
using System.Drawing;
using System.Windows.Forms;

namespace Kakuro
{
	/// <summary>
	/// Asks for the player's name when a finish time makes the highscore list.
	/// </summary>
	public class NewHighscoreForm : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.TextBox textBox1;
		private System.Windows.Forms.Button button1;
		private System.Windows.Forms.MainMenu mainMenu1;

		/// <summary>
		/// The name entered, taken when the form closes, however it is closed. It becomes one line
		/// of the highscore file.
		/// </summary>
		public string name = "";

		public NewHighscoreForm()
		{
			InitializeComponent();
		}

		protected override void Dispose( bool disposing )
		{
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		private void InitializeComponent()
		{
			label1 = new System.Windows.Forms.Label();
			textBox1 = new System.Windows.Forms.TextBox();
			button1 = new System.Windows.Forms.Button();
			mainMenu1 = new System.Windows.Forms.MainMenu();
			// 
			// label1
			// 
			label1.Location = new System.Drawing.Point(8, 8);
			label1.Size = new System.Drawing.Size(224, 40);
			label1.Text = "New highscore! Enter your name:";
			// 
			// textBox1
			// 
			textBox1.Location = new System.Drawing.Point(8, 56);
			textBox1.Size = new System.Drawing.Size(224, 21);
			// 
			// button1
			// 
			button1.Location = new System.Drawing.Point(160, 88);
			button1.Size = new System.Drawing.Size(72, 24);
			button1.Text = "OK";
			button1.DialogResult = DialogResult.OK;
			// 
			// NewHighscoreForm
			// 
			this.Controls.Add(button1);
			this.Controls.Add(textBox1);
			this.Controls.Add(label1);
			this.AcceptButton = button1;
			this.Menu = this.mainMenu1;
			this.Text = "Highscore";
			this.Closing += new System.ComponentModel.CancelEventHandler(this.NewHighscoreForm_Closing);
		}
		#endregion

		private void NewHighscoreForm_Closing(object sender, System.ComponentModel.CancelEventArgs e)
		{
			name = textBox1.Text;
		}
	}
}
