/*
 * Lets the user pick one of four hint levels, 0 to 3, through radio buttons. The constructor
 * stores the caller's current level. On load, that level selects the matching button. On closing,
 * the checked button is written back into the public hintLevel field, which the caller reads once
 * the dialog has closed.
 */
namespace Kakuro
{
	using System;
	using System.Drawing;
	using System.ComponentModel;
	using System.Windows.Forms;

	/// <summary>
	/// Summary description for HintLevel.
	/// </summary>
	public class HintLevelForm : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.RadioButton radioLevel0;
		private System.Windows.Forms.RadioButton radioLevel1;
		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.RadioButton radioLevel2;
		private System.Windows.Forms.Label label5;
		private System.Windows.Forms.RadioButton radioLevel3;
		private System.Windows.Forms.Button button1;

		/// <summary>
		/// Holds the level passed in until the form closes, then holds the user's choice. Only 0 to
		/// 3 are ever written back.
		/// </summary>
		public int hintLevel;

		public HintLevelForm(int hintLevel)
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			this.hintLevel = hintLevel;
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.label1 = new System.Windows.Forms.Label();
			this.radioLevel0 = new System.Windows.Forms.RadioButton();
			this.radioLevel1 = new System.Windows.Forms.RadioButton();
			this.label2 = new System.Windows.Forms.Label();
			this.label3 = new System.Windows.Forms.Label();
			this.label4 = new System.Windows.Forms.Label();
			this.radioLevel2 = new System.Windows.Forms.RadioButton();
			this.label5 = new System.Windows.Forms.Label();
			this.radioLevel3 = new System.Windows.Forms.RadioButton();
			this.button1 = new System.Windows.Forms.Button();
			// 
			// label1
			// 
			this.label1.Location = new System.Drawing.Point(8, 8);
			this.label1.Size = new System.Drawing.Size(224, 24);
			this.label1.Text = "Select which kind of hints you want";
			// 
			// radioLevel0
			// 
			this.radioLevel0.Location = new System.Drawing.Point(8, 40);
			this.radioLevel0.Size = new System.Drawing.Size(224, 24);
			this.radioLevel0.Text = "Level 0";
			// 
			// radioLevel1
			// 
			this.radioLevel1.Location = new System.Drawing.Point(8, 88);
			this.radioLevel1.Size = new System.Drawing.Size(224, 24);
			this.radioLevel1.Text = "Level 1";
			// 
			// label2
			// 
			this.label2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label2.Location = new System.Drawing.Point(24, 64);
			this.label2.Size = new System.Drawing.Size(208, 16);
			this.label2.Text = "No hints at all";
			// 
			// label3
			// 
			this.label3.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label3.Location = new System.Drawing.Point(24, 112);
			this.label3.Size = new System.Drawing.Size(208, 32);
			this.label3.Text = "Remove the option to select numbers already used in this sum";
			// 
			// label4
			// 
			this.label4.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label4.Location = new System.Drawing.Point(24, 176);
			this.label4.Size = new System.Drawing.Size(208, 48);
			this.label4.Text = "As Level 1, but also remove the option to select numbers that would make the sum " +
				"exceed the expected value";
			// 
			// radioLevel2
			// 
			this.radioLevel2.Location = new System.Drawing.Point(8, 152);
			this.radioLevel2.Size = new System.Drawing.Size(224, 24);
			this.radioLevel2.Text = "Level 2";
			// 
			// label5
			// 
			this.label5.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label5.Location = new System.Drawing.Point(24, 248);
			this.label5.Size = new System.Drawing.Size(208, 40);
			this.label5.Text = "Only show values possible to use based on previous numbers, sum and length";
			// 
			// radioLevel3
			// 
			this.radioLevel3.Location = new System.Drawing.Point(8, 224);
			this.radioLevel3.Size = new System.Drawing.Size(224, 24);
			this.radioLevel3.Text = "Level 3";
			// 
			// button1
			// 
			this.button1.Location = new System.Drawing.Point(160, 296);
			this.button1.Size = new System.Drawing.Size(72, 24);
			this.button1.Text = "OK";
			this.button1.DialogResult = System.Windows.Forms.DialogResult.OK;
			// 
			// HintLevelForm
			// 
			this.ClientSize = new System.Drawing.Size(240, 328);
			this.Controls.Add(this.button1);
			this.Controls.Add(this.label5);
			this.Controls.Add(this.radioLevel3);
			this.Controls.Add(this.label4);
			this.Controls.Add(this.radioLevel2);
			this.Controls.Add(this.label3);
			this.Controls.Add(this.label2);
			this.Controls.Add(this.radioLevel1);
			this.Controls.Add(this.radioLevel0);
			this.Controls.Add(this.label1);
			this.Text = "Hints";
			this.Closing += new System.ComponentModel.CancelEventHandler(this.HintLevelForm_Closing);
			this.Load += new System.EventHandler(this.HintLevelForm_Load);

		}
		#endregion

		/// <summary>
		/// Any value other than 1, 2 or 3, including negatives, falls through to Level 0. Some
		/// button is always checked.
		/// </summary>
		private void HintLevelForm_Load(object sender, System.EventArgs e)
		{
			if(hintLevel == 1)
			{
				radioLevel1.Checked = true;
				return;
			}
			
			if(hintLevel == 2)
			{
				radioLevel2.Checked = true;
				return;
			}
			if(hintLevel == 3)
			{
				radioLevel3.Checked = true;
				return;
			}
			radioLevel0.Checked = true;
		}

		/// <summary>
		/// Runs however the form closes, by the OK button or otherwise, so hintLevel is overwritten
		/// in every case. If no button is checked, it becomes 0.
		/// </summary>
		private void HintLevelForm_Closing(object sender, System.ComponentModel.CancelEventArgs e)
		{
			if(radioLevel1.Checked)
			{
				hintLevel = 1;
				return;
			}
			
			if(radioLevel2.Checked)
			{
				hintLevel = 2;
				return;
			}
			
			if(radioLevel3.Checked)
			{
				hintLevel = 3;
				return;
			}

			hintLevel = 0;
			
		}





	}
}
