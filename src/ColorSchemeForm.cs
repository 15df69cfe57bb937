/*
 * Lets the user pick one of ten color schemes and previews it on a small sample board of
 * InfoCellCS controls. Load fills the combo box with ColorScheme objects, selects the entry whose
 * name equals the currScheme passed in, then builds the preview. Each selection copies the
 * scheme's colors into static members of InfoCellCS, so every InfoCellCS instance changes at once.
 * It also stores the scheme name in currScheme and queues repaints of the preview. The colors
 * change on selection, before OK or Cancel is pressed, and the caller reads currScheme and
 * DialogResult afterwards.
 */
using System;
using System.Windows.Forms;
using System.Drawing;

namespace Kakuro
{
	public class ColorSchemeForm : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.ComboBox comboBox1;
		private System.Windows.Forms.Button button1;
		private System.Windows.Forms.Button button2;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.MainMenu mainMenu1;
		private System.Windows.Forms.Label label3;

		/// <summary>
		/// Starts as the name given by the caller and is replaced by the name of each selected
		/// scheme. Load matches it with an exact, case-sensitive comparison against
		/// ColorScheme.ToString, which returns the name.
		/// </summary>
		public string currScheme;


        public ColorSchemeForm(string currScheme)
        {
            InitializeComponent();
            this.currScheme = currScheme;
        }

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
            comboBox1 = new System.Windows.Forms.ComboBox();
            label1 = new System.Windows.Forms.Label();
            button1 = new System.Windows.Forms.Button();
            button2 = new System.Windows.Forms.Button();
            label2 = new System.Windows.Forms.Label();
            mainMenu1 = new System.Windows.Forms.MainMenu();
            label3 = new System.Windows.Forms.Label();
            // 
            // comboBox1
            // 
            comboBox1.Location = new System.Drawing.Point(15, 134);
            comboBox1.Size = new System.Drawing.Size(210, 21);
            comboBox1.SelectedIndexChanged += new System.EventHandler(comboBox1_SelectedIndexChanged);
            // 
            // label1
            // 
            label1.Location = new System.Drawing.Point(16, 115);
            label1.Size = new System.Drawing.Size(72, 16);
            label1.Text = "Scheme:";
            // 
            // button1
            // 
            button1.Location = new System.Drawing.Point(152, 160);
            button1.Size = new System.Drawing.Size(72, 24);
            button1.Text = "Cancel";
            button1.Click += new System.EventHandler(button1_Click);
            // 
            // button2
            // 
            button2.Location = new System.Drawing.Point(72, 160);
            button2.Size = new System.Drawing.Size(72, 24);
            button2.Text = "OK";
            button2.DialogResult = DialogResult.OK;
            // 
            // label2
            // 
            label2.Location = new System.Drawing.Point(16, 200);
            label2.Size = new System.Drawing.Size(208, 48);
            label2.Text = "Select a color scheme in the drop down menu above. The example will be automatically updated. ";
            // 
            // label3
            // 
            label3.Location = new System.Drawing.Point(16, 248);
            label3.Size = new System.Drawing.Size(208, 24);
            label3.Text = "Press OK to save changes.";
            // 
            // ColorSchemeForm
            // 
            this.Controls.Add(label3);
            this.Controls.Add(label2);
            this.Controls.Add(button2);
            this.Controls.Add(button1);
            this.Controls.Add(label1);
            this.Controls.Add(comboBox1);
            this.Menu = this.mainMenu1;
            this.Text = "Color scheme";
            this.Load += new System.EventHandler(this.ColorSchemeForm_Load);

        }
		#endregion

		private void ColorSchemeForm_Load(object sender, System.EventArgs e)
		{
            // Processes pending window messages before the combo box list is built.
            Application.DoEvents();

			ColorScheme schemeDefault = new ColorScheme(Color.Black   ,Color.White                  ,Color.Gray       ,"Default");
			comboBox1.Items.Add(schemeDefault);

			ColorScheme schemeBrick   = new ColorScheme(Color.FromArgb(134, 16, 8), Color.FromArgb(194, 191, 165), Color.Gray       ,"Brick");
			comboBox1.Items.Add(schemeBrick);

			ColorScheme schemeDesert  = new ColorScheme(Color.FromArgb(11, 133, 131), Color.FromArgb(213, 204, 187), Color.FromArgb(7, 103, 102)  ,"Desert");
			comboBox1.Items.Add(schemeDesert);

			ColorScheme schemeEggplant= new ColorScheme(Color.FromArgb(130, 75, 130), Color.FromArgb(144, 176, 168), Color.FromArgb(98, 56, 98) ,"Eggplant");
			comboBox1.Items.Add(schemeEggplant);

			ColorScheme schemeMaple   = new ColorScheme(Color.FromArgb(137, 22, 8), Color.FromArgb(230, 216, 174), Color.Gray       ,"Maple");
			comboBox1.Items.Add(schemeMaple);

			ColorScheme schemeMarine  = new ColorScheme(Color.FromArgb(0, 5, 130), Color.FromArgb(136, 192, 184), Color.Gray       ,"Marine");
			comboBox1.Items.Add(schemeMarine);

			ColorScheme schemePlum    = new ColorScheme(Color.FromArgb(64, 40, 64), Color.FromArgb(156, 129, 180), Color.FromArgb(114, 80, 146)      ,"Plum");
			comboBox1.Items.Add(schemePlum);

			ColorScheme schemeRainy   = new ColorScheme(Color.FromArgb(79, 101, 125), Color.FromArgb(127, 179, 207), Color.FromArgb(58, 76, 92)  ,"Rainy day");
			comboBox1.Items.Add(schemeRainy);

			ColorScheme schemeRose    = new ColorScheme(Color.FromArgb(159, 97, 112), Color.FromArgb(207, 175, 183), Color.FromArgb(178, 134, 143) ,"Rose");
			comboBox1.Items.Add(schemeRose);

			ColorScheme schemeWheat   = new ColorScheme(Color.FromArgb(131, 130, 3), Color.FromArgb(222, 222, 160), Color.FromArgb(172, 173, 91)   ,"Wheat");
			comboBox1.Items.Add(schemeWheat);


			// Setting SelectedIndex raises SelectedIndexChanged, which applies the scheme's colors
			// before the preview cells exist, so they use those colors on their first paint. If no
			// name matches, nothing is selected and the static colors keep their previous values.
			for (int i = 0; i < comboBox1.Items.Count; i++)
			{
				if (comboBox1.Items[i].ToString().Equals(currScheme))
				{
					comboBox1.SelectedIndex = i;
					break;
				}
			}


            Application.DoEvents();
            
			// InfoCells
			InfoCellCS.infoFont = new Font("Tahoma", 10, FontStyle.Regular);
			// Like infoFont above, valueFont is static, so these sizes apply to every InfoCellCS,
			// not only the preview.
			InfoCellCS.valueFont = new Font("Tahoma", 20, FontStyle.Regular);

			// inform
			InfoCellCS inform = new InfoCellCS();
			// The preview is a 7 by 3 grid of 30-pixel cells starting at (15,15), with column c at
			// x = 15 + 30c and row r at y = 15 + 30r. This corner cell is an info cell with no
			// clues.
			inform.Info = true;
			inform.Location = new Point(15,15);
			inform.Size = new Size(30,30);
			this.Controls.Add(inform);

			InfoCellCS i1 = new InfoCellCS();
			i1.Info = true;
			i1.Location = new Point(45,15);
			i1.Size = new Size(30,30);
			// The clues agree with the sample digits: this down sum of 10 is the 3 below it plus
			// the 7 under that.
			i1.ValueDown = 10;
			this.Controls.Add(i1);

			InfoCellCS i2 = new InfoCellCS();
			i2.Info = true;
			i2.Location = new Point(75,15);
			i2.Size = new Size(30,30);
			i2.ValueDown = 7;
			this.Controls.Add(i2);

			InfoCellCS i3 = new InfoCellCS();
			i3.Info = true;
			i3.Location = new Point(105,15);
			i3.Size = new Size(30,30);
			this.Controls.Add(i3);

			InfoCellCS i4 = new InfoCellCS();
			i4.Info = true;
			i4.Location = new Point(135,15);
			i4.Size = new Size(30,30);
			i4.ValueDown = 10;
			this.Controls.Add(i4);

			InfoCellCS i5 = new InfoCellCS();
			i5.Info = true;
			i5.Location = new Point(165,15);
			i5.Size = new Size(30,30);
			i5.ValueDown = 4;
			this.Controls.Add(i5);

			InfoCellCS i6 = new InfoCellCS();
			i6.Info = true;
			i6.Location = new Point(195,15);
			i6.Size = new Size(30,30);
			i6.ValueDown = 4;
			this.Controls.Add(i6);


			InfoCellCS i7 = new InfoCellCS();
			i7.Info = true;
			i7.Location = new Point(15,45);
			i7.Size = new Size(30,30);
			// Right sum 7 = 3 + 4 from the two cells that follow, up to the info cell at x = 105.
			i7.ValueRight = 7;
			this.Controls.Add(i7);

			InfoCellCS i8 = new InfoCellCS();
			i8.Info = false;
			i8.Location = new Point(45,45);
			i8.Size = new Size(30,30);
			i8.CellValue = 3;
			this.Controls.Add(i8);

			InfoCellCS i9 = new InfoCellCS();
			i9.Info = false;
			i9.Location = new Point(75,45);
			i9.Size = new Size(30,30);
			i9.CellValue = 4;
			this.Controls.Add(i9);

			InfoCellCS i10 = new InfoCellCS();
			i10.Info = true;
			i10.Location = new Point(105,45);
			i10.Size = new Size(30,30);
			// Holds both clues: down 6 is the single cell below it, and right 9 is 2 + 3 + 4.
			i10.ValueDown = 6;
			i10.ValueRight = 9;
			this.Controls.Add(i10);

			InfoCellCS i11 = new InfoCellCS();
			i11.Info = false;
			i11.Location = new Point(135,45);
			i11.Size = new Size(30,30);
			i11.CellValue = 2;
			this.Controls.Add(i11);

			InfoCellCS i12 = new InfoCellCS();
			i12.Info = false;
			i12.Location = new Point(165,45);
			i12.Size = new Size(30,30);
			i12.CellValue = 3;
			this.Controls.Add(i12);

			InfoCellCS i13 = new InfoCellCS();
			i13.Info = false;
			i13.Location = new Point(195,45);
			i13.Size = new Size(30,30);
			i13.CellValue = 4;
			this.Controls.Add(i13);


			InfoCellCS i14 = new InfoCellCS();
			i14.Info = true;
			i14.Location = new Point(15,75);
			i14.Size = new Size(30,30);
			// Right sum 25 = 7 + 3 + 6 + 8 + 1 across the five cells up to the info cell at x =
			// 195.
			i14.ValueRight = 25;
			this.Controls.Add(i14);

			InfoCellCS i15 = new InfoCellCS();
			i15.Info = false;
			i15.Location = new Point(45,75);
			i15.Size = new Size(30,30);
			i15.CellValue = 7;
			this.Controls.Add(i15);

			InfoCellCS i16 = new InfoCellCS();
			i16.Info = false;
			i16.Location = new Point(75,75);
			i16.Size = new Size(30,30);
			i16.CellValue = 3;
			this.Controls.Add(i16);

			InfoCellCS i17 = new InfoCellCS();
			i17.Info = false;
			i17.Location = new Point(105,75);
			i17.Size = new Size(30,30);
			i17.CellValue = 6;
			this.Controls.Add(i17);

			InfoCellCS i18 = new InfoCellCS();
			i18.Info = false;
			i18.Location = new Point(135,75);
			i18.Size = new Size(30,30);
			i18.CellValue = 8;
			this.Controls.Add(i18);

			InfoCellCS i19 = new InfoCellCS();
			i19.Info = false;
			i19.Location = new Point(165,75);
			i19.Size = new Size(30,30);
			i19.CellValue = 1;
			this.Controls.Add(i19);

			InfoCellCS i20 = new InfoCellCS();
			i20.Info = true;
			i20.Location = new Point(195,75);
			i20.Size = new Size(30,30);
			this.Controls.Add(i20);
		}

		/// <summary>
		/// SelectedItem is cast directly to ColorScheme, so only ColorScheme objects may be placed
		/// in the combo box.
		/// </summary>
		private void comboBox1_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			// change colors
			ColorScheme scheme = (ColorScheme)comboBox1.SelectedItem;

			// Info cell lines and info text both take the background color, value text takes the
			// foreground color and grid lines the grid color.
			InfoCellCS.colorInfoCellLine.Color = scheme.backColor;
			InfoCellCS.colorInfoCellText.Color = scheme.backColor;
			InfoCellCS.colorValueCellText.Color = scheme.foreColor;
			InfoCellCS.colorGridLine.Color = scheme.gridColor;

            this.currScheme = scheme.name;

            // Processes pending window messages after the static colors change and before the
            // preview is invalidated.
            Application.DoEvents();

			// just put each control in the invalidate queue
			foreach (Control c in this.Controls)
			{
				// This is an exact type comparison, so only controls whose runtime type is
				// InfoCellCS are invalidated; subclasses, labels, buttons and the combo box are
				// skipped.
				if (c.GetType().Equals(typeof(InfoCellCS)))
					(c as InfoCellCS).Invalidate();
			}
		}

		private void button1_Click(object sender, System.EventArgs e)
		{
            // Closes the dialog with Cancel when it is shown modally, while the OK button closes
            // it with OK through the DialogResult set in InitializeComponent. Neither button
            // restores colors already applied by a selection.
            this.DialogResult = DialogResult.Cancel;
		}
	}
}
