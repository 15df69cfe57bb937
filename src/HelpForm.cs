/*
 * Builds a static help screen with two tab pages, one for the Kakuro rules and one for how to
 * play, each holding fixed-text labels.
 */
using System.Drawing;
using System.Windows.Forms;

namespace Kakuro
{
	/// <summary>
	/// Summary description for HelpForm.
	/// </summary>
	public class HelpForm : System.Windows.Forms.Form
	{
		private System.Windows.Forms.TabControl tabControl1;
		private System.Windows.Forms.TabPage tabPage1;
		private System.Windows.Forms.TabPage tabPage2;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.Label label5;
		private System.Windows.Forms.Label label6;
		private System.Windows.Forms.Label label7;
		private System.Windows.Forms.MainMenu mainMenu1;

		public HelpForm()
		{
			InitializeComponent();
		}

		protected override void Dispose( bool disposing )
		{
			base.Dispose( disposing );
		}

		/// <summary>
		/// Labels all sit at x 8 with width 216, so they fit the 232-wide pages, and are spaced
		/// down each page by fixed y offsets.
		/// </summary>
		private void InitializeComponent()
		{
			this.mainMenu1 = new System.Windows.Forms.MainMenu();
			this.tabControl1 = new System.Windows.Forms.TabControl();
			this.tabPage1 = new System.Windows.Forms.TabPage();
			this.tabPage2 = new System.Windows.Forms.TabPage();
			this.label1 = new System.Windows.Forms.Label();
			this.label2 = new System.Windows.Forms.Label();
			this.label3 = new System.Windows.Forms.Label();
			this.label4 = new System.Windows.Forms.Label();
			this.label5 = new System.Windows.Forms.Label();
			this.label6 = new System.Windows.Forms.Label();
			this.label7 = new System.Windows.Forms.Label();
			// 
			// tabControl1
			// 
			this.tabControl1.Controls.Add(this.tabPage1);
			this.tabControl1.Controls.Add(this.tabPage2);
			this.tabControl1.SelectedIndex = 0;
			this.tabControl1.Size = new System.Drawing.Size(240, 272);
			// 
			// tabPage1
			// 
			this.tabPage1.Controls.Add(this.label3);
			this.tabPage1.Controls.Add(this.label2);
			this.tabPage1.Controls.Add(this.label1);
			this.tabPage1.Location = new System.Drawing.Point(4, 4);
			this.tabPage1.Size = new System.Drawing.Size(232, 246);
			this.tabPage1.Text = "The rules";
			// 
			// tabPage2
			// 
			this.tabPage2.Controls.Add(this.label7);
			this.tabPage2.Controls.Add(this.label6);
			this.tabPage2.Controls.Add(this.label5);
			this.tabPage2.Controls.Add(this.label4);
			this.tabPage2.Location = new System.Drawing.Point(4, 4);
			this.tabPage2.Size = new System.Drawing.Size(232, 246);
			this.tabPage2.Text = "How to play";
			// 
			// label1
			// 
			this.label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label1.Location = new System.Drawing.Point(8, 8);
			this.label1.Size = new System.Drawing.Size(216, 96);
			this.label1.Text = "Kakuro consists of a playing area made up of filled and empty cells like a crosswo" +
				"rd puzzle. Some black cells contain a diagonal line and one or two numbers called" +
				" \'clues\'. A number in the top right corner relates to an \'across\' clue and one i" +
				"n the bottom left corner a \'down\' clue.";
			// 
			// label2
			// 
			this.label2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label2.Location = new System.Drawing.Point(8, 104);
			this.label2.Size = new System.Drawing.Size(216, 80);
			this.label2.Text = "The object of Kakuro is to insert digits between 1 and 9 into the white cells whos" +
				"e sum equals the clue associated with it. No digit can be duplicated when buildi" +
				"ng a sum. For example, for the total 4 you can have 1 and 3 but not 2 and 2.";
			// 
			// label3
			// 
			this.label3.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label3.Location = new System.Drawing.Point(8, 192);
			this.label3.Size = new System.Drawing.Size(216, 45);
			this.label3.Text = "Sounds simple? It gets hard and is very addictive...";
			// 
			// label4
			// 
			this.label4.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label4.Location = new System.Drawing.Point(8, 8);
			this.label4.Size = new System.Drawing.Size(216, 48);
			this.label4.Text = "Tap and hold in a white cell. A menu will appear in which you can choose which num" +
				"ber to set in the cell.";
			// 
			// label5
			// 
			this.label5.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label5.Location = new System.Drawing.Point(8, 56);
			this.label5.Size = new System.Drawing.Size(216, 32);
			this.label5.Text = "You can choose from four different hint modes in the menu Settings -> Hints. ";
			// 
			// label6
			// 
			this.label6.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label6.Location = new System.Drawing.Point(8, 96);
			this.label6.Size = new System.Drawing.Size(216, 48);
			this.label6.Text = "You can customize the appearance of the game in the menu Settings -> Color scheme" +
				". ";
			// 
			// label7
			// 
			this.label7.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label7.Location = new System.Drawing.Point(8, 144);
			this.label7.Size = new System.Drawing.Size(216, 56);
			this.label7.Text = "When a game is completed and correctly solved you will be notified and if you wer" +
				"e quick enough you will be awarded a slot in the highscore table.";
			// 
			// HelpForm
			// 
			this.Controls.Add(this.tabControl1);
			this.Menu = this.mainMenu1;
			this.Text = "Help";

		}
	}
}
