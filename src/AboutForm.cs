/*
 * Shows a fixed About screen built from eight text labels at set positions, with an empty main
 * menu assigned to the form and the title set to About.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Kakuro
{
	/// <summary>
	/// Form that displays information about Talvalor Kakuro.
	/// </summary>
	public class AboutForm : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.Label label5;
		private System.Windows.Forms.Label label7;
		private System.Windows.Forms.Label label8;
		private System.Windows.Forms.MainMenu mainMenu1;
		private System.Windows.Forms.Label label6;

        public AboutForm()
        {
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            base.Dispose(disposing);
        }
		
		#region Component Designer generated code
		/// <summary>
		/// Creates each label, gives it a position, size and text, then adds all of them to the
		/// form's controls; each label sits at its own vertical offset so none overlap.
		/// </summary>
		private void InitializeComponent()
		{
            label1 = new System.Windows.Forms.Label();
            label2 = new System.Windows.Forms.Label();
            label3 = new System.Windows.Forms.Label();
            label4 = new System.Windows.Forms.Label();
            label5 = new System.Windows.Forms.Label();
            label6 = new System.Windows.Forms.Label();
            label7 = new System.Windows.Forms.Label();
            label8 = new System.Windows.Forms.Label();
            mainMenu1 = new System.Windows.Forms.MainMenu();
            // 
            // label1
            // 
            label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 20F, System.Drawing.FontStyle.Bold);
            label1.Location = new System.Drawing.Point(8, 8);
            label1.Size = new System.Drawing.Size(224, 32);
            label1.Text = "Kakuro";
            // 
            // label2
            // 
            label2.Location = new System.Drawing.Point(8, 56);
            label2.Size = new System.Drawing.Size(224, 40);
            label2.Text = "A puzzle game for Windows Mobile from Talvalor Software";
            // 
            // label3
            // 
            label3.Location = new System.Drawing.Point(8, 96);
            label3.Size = new System.Drawing.Size(224, 24);
            label3.Text = "For more information, please visit:";
            // 
            // label4
            // 
            label4.Location = new System.Drawing.Point(24, 120);
            label4.Size = new System.Drawing.Size(168, 16);
            label4.Text = "http://www.puzzlegames.example";
            // 
            // label5
            // 
            label5.Location = new System.Drawing.Point(24, 168);
            label5.Size = new System.Drawing.Size(168, 16);
            label5.Text = "support@puzzlegames.example";
            // 
            // label6
            // 
            label6.Location = new System.Drawing.Point(8, 144);
            label6.Size = new System.Drawing.Size(224, 24);
            label6.Text = "or send an e-mail to:";
            label6.ParentChanged += new System.EventHandler(label6_ParentChanged);
            // 
            // label7
            // 
            label7.Location = new System.Drawing.Point(8, 232);
            label7.Size = new System.Drawing.Size(224, 16);
            label7.Text = "Copyright (c) 2005 Talvalor Software";
            // 
            // label8
            // 
            label8.Location = new System.Drawing.Point(8, 248);
            label8.Size = new System.Drawing.Size(224, 16);
            label8.Text = "All rights reserved";
            // 
            // AboutForm
            // 
            this.Controls.Add(label8);
            this.Controls.Add(label7);
            this.Controls.Add(label5);
            this.Controls.Add(label6);
            this.Controls.Add(label4);
            this.Controls.Add(label3);
            this.Controls.Add(label2);
            this.Controls.Add(label1);
            this.Menu = this.mainMenu1;
            this.Text = "About";
        }
		#endregion

        private void label6_ParentChanged(object sender, System.EventArgs e)
        {
        }
	}
}
