/*
 * Shows a highscore table with three ranked rows for each of three difficulty levels: easy, medium
 * and hard. The constructor stores nine names and nine times in seconds. The Load handler then
 * copies them into the name and time labels, passing each time through formatTime. formatTime
 * splits the seconds into hours, minutes and seconds and pads the last two with to2. Callers must
 * supply every entry, since the single constructor overwrites all the field defaults.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Kakuro
{
	/// <summary>
	/// Summary description for HighscoreForm.
	/// </summary>
	public class HighscoreForm : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Label label7;
		private System.Windows.Forms.Label label10;
		private System.Windows.Forms.Label label13;
		private System.Windows.Forms.Label label16;
		private System.Windows.Forms.Label label19;
		private System.Windows.Forms.Label label23;
		private System.Windows.Forms.Label label26;
		private System.Windows.Forms.Label label29;
		private System.Windows.Forms.Label label30;
		private System.Windows.Forms.MainMenu mainMenu1;
		private System.Windows.Forms.Label label20;
		private System.Windows.Forms.Label e1n;
		private System.Windows.Forms.Label e2n;
		private System.Windows.Forms.Label e3n;
		private System.Windows.Forms.Label m3n;
		private System.Windows.Forms.Label m2n;
		private System.Windows.Forms.Label m1n;
		private System.Windows.Forms.Label h3n;
		private System.Windows.Forms.Label h2n;
		private System.Windows.Forms.Label h1n;
		private System.Windows.Forms.Label e1t;
		private System.Windows.Forms.Label e2t;
		private System.Windows.Forms.Label e3t;
		private System.Windows.Forms.Label m3t;
		private System.Windows.Forms.Label m2t;
		private System.Windows.Forms.Label m1t;
		private System.Windows.Forms.Label h3t;
		private System.Windows.Forms.Label h2t;
		private System.Windows.Forms.Label h1t;

		/// <summary>
		/// These defaults are always replaced in the form's only constructor.
		/// </summary>
		private string hsE1name = "<Name>";
		private string hsE2name = "<Name>";
		private string hsE3name = "<Name>";
		private string hsM1name = "<Name>";
		private string hsM2name = "<Name>";
		private string hsM3name = "<Name>";
		private string hsH1name = "<Name>";
		private string hsH2name = "<Name>";
		private string hsH3name = "<Name>";

		/// <summary>
		/// Times are whole seconds, turned into text by formatTime.
		/// </summary>
		private int hsE1time = 0;
		private int hsE2time = 0;
		private int hsE3time = 0;
		private int hsM1time = 0;
		private int hsM2time = 0;
		private int hsM3time = 0;
		private int hsH1time = 0;
		private int hsH2time = 0;
		private int hsH3time = 0;

		public HighscoreForm(string hsE1name, string hsE2name, string hsE3name, string hsM1name, string hsM2name, string hsM3name, string hsH1name, string hsH2name, string hsH3name
			, int hsE1time, int hsE2time, int hsE3time, int hsM1time, int hsM2time, int hsM3time, int hsH1time, int hsH2time, int hsH3time	)
		{
			// Controls are created first, but their text is set only in HighscoreForm_Load, after
			// these fields have been filled.
			InitializeComponent();
			this.hsE1name = hsE1name;
			this.hsE2name = hsE2name;
			this.hsE3name = hsE3name;
			this.hsM1name = hsM1name;
			this.hsM2name = hsM2name;
			this.hsM3name = hsM3name;
			this.hsH1name = hsH1name;
			this.hsH2name = hsH2name;
			this.hsH3name = hsH3name;
			this.hsE1time = hsE1time;
			this.hsE2time = hsE2time;
			this.hsE3time = hsE3time;
			this.hsM1time = hsM1time;
			this.hsM2time = hsM2time;
			this.hsM3time = hsM3time;
			this.hsH1time = hsH1time;
			this.hsH2time = hsH2time;
			this.hsH3time = hsH3time;
		}

		protected override void Dispose( bool disposing )
		{
			base.Dispose( disposing );
		}

		private void InitializeComponent()
		{
			this.label1 = new System.Windows.Forms.Label();
			this.label2 = new System.Windows.Forms.Label();
			this.e1n = new System.Windows.Forms.Label();
			this.e1t = new System.Windows.Forms.Label();
			this.e2t = new System.Windows.Forms.Label();
			this.e2n = new System.Windows.Forms.Label();
			this.label7 = new System.Windows.Forms.Label();
			this.e3t = new System.Windows.Forms.Label();
			this.e3n = new System.Windows.Forms.Label();
			this.label10 = new System.Windows.Forms.Label();
			this.m3t = new System.Windows.Forms.Label();
			this.m3n = new System.Windows.Forms.Label();
			this.label13 = new System.Windows.Forms.Label();
			this.m2t = new System.Windows.Forms.Label();
			this.m2n = new System.Windows.Forms.Label();
			this.label16 = new System.Windows.Forms.Label();
			this.m1t = new System.Windows.Forms.Label();
			this.m1n = new System.Windows.Forms.Label();
			this.label19 = new System.Windows.Forms.Label();
			this.label20 = new System.Windows.Forms.Label();
			this.h3t = new System.Windows.Forms.Label();
			this.h3n = new System.Windows.Forms.Label();
			this.label23 = new System.Windows.Forms.Label();
			this.h2t = new System.Windows.Forms.Label();
			this.h2n = new System.Windows.Forms.Label();
			this.label26 = new System.Windows.Forms.Label();
			this.h1t = new System.Windows.Forms.Label();
			this.h1n = new System.Windows.Forms.Label();
			this.label29 = new System.Windows.Forms.Label();
			this.label30 = new System.Windows.Forms.Label();
			this.mainMenu1 = new System.Windows.Forms.MainMenu();
			// 
			// label1
			// 
			this.label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Bold);
			this.label1.Location = new System.Drawing.Point(8, 8);
			this.label1.Size = new System.Drawing.Size(56, 24);
			this.label1.Text = "Easy";
			// 
			// label2
			// 
			this.label2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label2.Location = new System.Drawing.Point(16, 32);
			this.label2.Size = new System.Drawing.Size(16, 16);
			this.label2.Text = "1.";
			// 
			// e1n
			// 
			this.e1n.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.e1n.Location = new System.Drawing.Point(40, 32);
			this.e1n.Size = new System.Drawing.Size(128, 16);
			this.e1n.Text = "<Name>";
			// 
			// e1t
			// 
			this.e1t.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.e1t.Location = new System.Drawing.Point(176, 32);
			this.e1t.Size = new System.Drawing.Size(56, 16);
			this.e1t.Text = "<Time>";
			this.e1t.TextAlign = System.Drawing.ContentAlignment.TopRight;
			// 
			// e2t
			// 
			this.e2t.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.e2t.Location = new System.Drawing.Point(176, 48);
			this.e2t.Size = new System.Drawing.Size(56, 16);
			this.e2t.Text = "<Time>";
			this.e2t.TextAlign = System.Drawing.ContentAlignment.TopRight;
			// 
			// e2n
			// 
			this.e2n.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.e2n.Location = new System.Drawing.Point(40, 48);
			this.e2n.Size = new System.Drawing.Size(128, 16);
			this.e2n.Text = "<Name>";
			// 
			// label7
			// 
			this.label7.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label7.Location = new System.Drawing.Point(16, 48);
			this.label7.Size = new System.Drawing.Size(16, 16);
			this.label7.Text = "2.";
			// 
			// e3t
			// 
			this.e3t.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.e3t.Location = new System.Drawing.Point(176, 64);
			this.e3t.Size = new System.Drawing.Size(56, 16);
			this.e3t.Text = "<Time>";
			this.e3t.TextAlign = System.Drawing.ContentAlignment.TopRight;
			// 
			// e3n
			// 
			this.e3n.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.e3n.Location = new System.Drawing.Point(40, 64);
			this.e3n.Size = new System.Drawing.Size(128, 16);
			this.e3n.Text = "<Name>";
			// 
			// label10
			// 
			this.label10.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label10.Location = new System.Drawing.Point(16, 64);
			this.label10.Size = new System.Drawing.Size(16, 16);
			this.label10.Text = "3.";
			// 
			// m3t
			// 
			this.m3t.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.m3t.Location = new System.Drawing.Point(176, 152);
			this.m3t.Size = new System.Drawing.Size(56, 16);
			this.m3t.Text = "<Time>";
			this.m3t.TextAlign = System.Drawing.ContentAlignment.TopRight;
			// 
			// m3n
			// 
			this.m3n.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.m3n.Location = new System.Drawing.Point(40, 152);
			this.m3n.Size = new System.Drawing.Size(128, 16);
			this.m3n.Text = "<Name>";
			// 
			// label13
			// 
			this.label13.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label13.Location = new System.Drawing.Point(16, 152);
			this.label13.Size = new System.Drawing.Size(16, 16);
			this.label13.Text = "3.";
			// 
			// m2t
			// 
			this.m2t.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.m2t.Location = new System.Drawing.Point(176, 136);
			this.m2t.Size = new System.Drawing.Size(56, 16);
			this.m2t.Text = "<Time>";
			this.m2t.TextAlign = System.Drawing.ContentAlignment.TopRight;
			// 
			// m2n
			// 
			this.m2n.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.m2n.Location = new System.Drawing.Point(40, 136);
			this.m2n.Size = new System.Drawing.Size(128, 16);
			this.m2n.Text = "<Name>";
			// 
			// label16
			// 
			this.label16.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label16.Location = new System.Drawing.Point(16, 136);
			this.label16.Size = new System.Drawing.Size(16, 16);
			this.label16.Text = "2.";
			// 
			// m1t
			// 
			this.m1t.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.m1t.Location = new System.Drawing.Point(176, 120);
			this.m1t.Size = new System.Drawing.Size(56, 16);
			this.m1t.Text = "<Time>";
			this.m1t.TextAlign = System.Drawing.ContentAlignment.TopRight;
			// 
			// m1n
			// 
			this.m1n.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.m1n.Location = new System.Drawing.Point(40, 120);
			this.m1n.Size = new System.Drawing.Size(128, 16);
			this.m1n.Text = "<Name>";
			// 
			// label19
			// 
			this.label19.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label19.Location = new System.Drawing.Point(16, 120);
			this.label19.Size = new System.Drawing.Size(16, 16);
			this.label19.Text = "1.";
			// 
			// label20
			// 
			this.label20.Font = new System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Bold);
			this.label20.Location = new System.Drawing.Point(8, 96);
			this.label20.Size = new System.Drawing.Size(56, 24);
			this.label20.Text = "Medium";
			this.label20.ParentChanged += new System.EventHandler(this.label20_ParentChanged);
			// 
			// h3t
			// 
			this.h3t.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.h3t.Location = new System.Drawing.Point(176, 240);
			this.h3t.Size = new System.Drawing.Size(56, 16);
			this.h3t.Text = "<Time>";
			this.h3t.TextAlign = System.Drawing.ContentAlignment.TopRight;
			// 
			// h3n
			// 
			this.h3n.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.h3n.Location = new System.Drawing.Point(40, 240);
			this.h3n.Size = new System.Drawing.Size(128, 16);
			this.h3n.Text = "<Name>";
			// 
			// label23
			// 
			this.label23.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label23.Location = new System.Drawing.Point(16, 240);
			this.label23.Size = new System.Drawing.Size(16, 16);
			this.label23.Text = "3.";
			// 
			// h2t
			// 
			this.h2t.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.h2t.Location = new System.Drawing.Point(176, 224);
			this.h2t.Size = new System.Drawing.Size(56, 16);
			this.h2t.Text = "<Time>";
			this.h2t.TextAlign = System.Drawing.ContentAlignment.TopRight;
			// 
			// h2n
			// 
			this.h2n.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.h2n.Location = new System.Drawing.Point(40, 224);
			this.h2n.Size = new System.Drawing.Size(128, 16);
			this.h2n.Text = "<Name>";
			// 
			// label26
			// 
			this.label26.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label26.Location = new System.Drawing.Point(16, 224);
			this.label26.Size = new System.Drawing.Size(16, 16);
			this.label26.Text = "2.";
			// 
			// h1t
			// 
			this.h1t.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.h1t.Location = new System.Drawing.Point(176, 208);
			this.h1t.Size = new System.Drawing.Size(56, 16);
			this.h1t.Text = "<Time>";
			this.h1t.TextAlign = System.Drawing.ContentAlignment.TopRight;
			// 
			// h1n
			// 
			this.h1n.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.h1n.Location = new System.Drawing.Point(40, 208);
			this.h1n.Size = new System.Drawing.Size(128, 16);
			this.h1n.Text = "<Name>";
			// 
			// label29
			// 
			this.label29.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular);
			this.label29.Location = new System.Drawing.Point(16, 208);
			this.label29.Size = new System.Drawing.Size(16, 16);
			this.label29.Text = "1.";
			// 
			// label30
			// 
			this.label30.Font = new System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Bold);
			this.label30.Location = new System.Drawing.Point(8, 184);
			this.label30.Size = new System.Drawing.Size(56, 24);
			this.label30.Text = "Hard";
			// 
			// HighscoreForm
			// 
			this.Controls.Add(this.h3t);
			this.Controls.Add(this.h3n);
			this.Controls.Add(this.label23);
			this.Controls.Add(this.h2t);
			this.Controls.Add(this.h2n);
			this.Controls.Add(this.label26);
			this.Controls.Add(this.h1t);
			this.Controls.Add(this.h1n);
			this.Controls.Add(this.label29);
			this.Controls.Add(this.label30);
			this.Controls.Add(this.m3t);
			this.Controls.Add(this.m3n);
			this.Controls.Add(this.label13);
			this.Controls.Add(this.m2t);
			this.Controls.Add(this.m2n);
			this.Controls.Add(this.label16);
			this.Controls.Add(this.m1t);
			this.Controls.Add(this.m1n);
			this.Controls.Add(this.label19);
			this.Controls.Add(this.label20);
			this.Controls.Add(this.e3t);
			this.Controls.Add(this.e3n);
			this.Controls.Add(this.label10);
			this.Controls.Add(this.e2t);
			this.Controls.Add(this.e2n);
			this.Controls.Add(this.label7);
			this.Controls.Add(this.e1t);
			this.Controls.Add(this.e1n);
			this.Controls.Add(this.label2);
			this.Controls.Add(this.label1);
			this.Menu = this.mainMenu1;
			this.Text = "Highscores";
			this.Load += new System.EventHandler(this.HighscoreForm_Load);

		}

		private void label20_ParentChanged(object sender, System.EventArgs e)
		{
		
		}

		/// <summary>
		/// Runs when the form is first loaded and replaces the &lt;Name&gt; and &lt;Time&gt;
		/// placeholders set in InitializeComponent.
		/// </summary>
		private void HighscoreForm_Load(object sender, System.EventArgs e)
		{
			e1n.Text = hsE1name;
			e2n.Text = hsE2name;
			e3n.Text = hsE3name;
			m1n.Text = hsM1name;
			m2n.Text = hsM2name;
			m3n.Text = hsM3name;
			h1n.Text = hsH1name;
			h2n.Text = hsH2name;
			h3n.Text = hsH3name;

			e1t.Text = formatTime(hsE1time);
			e2t.Text = formatTime(hsE2time);
			e3t.Text = formatTime(hsE3time);
			m1t.Text = formatTime(hsM1time);
			m2t.Text = formatTime(hsM2time);
			m3t.Text = formatTime(hsM3time);
			h1t.Text = formatTime(hsH1time);
			h2t.Text = formatTime(hsH2time);
			h3t.Text = formatTime(hsH3time);
		}

		/// <summary>
		/// Example: a = 3725 gives h = 1, m = (3725 - 3600) / 60 = 2 and s = 5, so the result is
		/// "1:02:05". Zero gives "0:00:00". Hours are not padded.
		/// </summary>
		private string formatTime(int a)
		{
			int h, m, s;
			h = a / 3600;
			m = (a - h * 3600) / 60;
			s = a - h * 3600 - m * 60;
			return h + ":" + to2(m) + ":" + to2(s);
		}

		/// <summary>
		/// Pads to two digits, so 7 becomes "07" while 12 stays "12". For non-negative input to
		/// formatTime, m and s lie in 0..59, so only one or two digits arrive here.
		/// </summary>
		private string to2(int a)
		{
			if (a.ToString().Length == 2) return a.ToString();
			return "0" + a.ToString();
		}

	}
}
