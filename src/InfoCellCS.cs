/*
 * Paints a grid cell in one of two modes with the same rules as InfoCell. With Info set, the panel
 * is black with a white diagonal, and the right and down sums sit in its corners. Otherwise it is
 * white, with the value centred in a large font. Unlike InfoCell, it has no grid coordinates, no
 * context menu and no link to Form1, so its properties can only be changed through code.
 */
using System.Drawing;
using System.Windows.Forms;


namespace Kakuro
{
	public class InfoCellCS : System.Windows.Forms.Panel
	{
		public static Pen colorInfoCellLine = new Pen(Color.White);
		public static Pen colorGridLine = new Pen(Color.Gray);
		public static SolidBrush colorInfoCellText = new SolidBrush(Color.White);
		public static SolidBrush colorValueCellText = new SolidBrush(Color.Black);
		public static Font infoFont = new Font("Tahoma",7F,FontStyle.Regular);
		public static Font valueFont = new Font("Tahoma",20F,FontStyle.Regular);

		private bool info = false;
		private int valueRight = 0;
		private int valueDown = 0;
		private int cellValue = 0;

		public InfoCellCS()
		{
			InitializeComponent();
		}

		private void InitializeComponent()
		{
			//
			// InfoCellCS
			//

		}

		public bool Info
		{
			get
			{
				return info;
			}
			set
			{
				info = value;
			}
		}

		public int ValueRight
		{
			get
			{
				return valueRight;
			}
			set
			{
				valueRight = value;
			}
		}

		public int ValueDown
		{
			get
			{
				return valueDown;
			}
			set
			{
				valueDown = value;
			}
		}

		public int CellValue
		{
			get
			{
				return cellValue;
			}
			set
			{
				cellValue = value;
			}
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			// Info cells take the black brush colour as their background, and value cells take the
			// white one.
			if(info)
			{
				this.BackColor = colorValueCellText.Color;
			}
			else
			{
				this.BackColor = colorInfoCellText.Color;
			}
			base.OnPaint(e);
			e.Graphics.DrawRectangle(colorGridLine,0,0,this.Width,this.Height);
			// The outer rectangle's far edges fall just outside the panel. Cells right of 191
			// pixels or below 70 pixels draw them again one pixel inside.
			if(this.Location.X > 191)
			{
				e.Graphics.DrawLine(colorGridLine,this.Width - 1,0,this.Width - 1,this.Height);
			}
			if(this.Location.Y > 70)
			{
				e.Graphics.DrawLine(colorGridLine,0,this.Height - 1,this.Width,this.Height - 1);
			}

			if(info)
			{
				// The diagonal runs from (1,1) to the far corner and appears only when at least
				// one sum is positive.
				if(valueDown > 0 || valueRight > 0)
				{
					e.Graphics.DrawLine(colorInfoCellLine,1,1,this.Width,this.Height);
				}
				if(valueRight > 0)
				{
					int len = e.Graphics.MeasureString(valueRight.ToString(),infoFont).ToSize().Width;
					e.Graphics.DrawString(valueRight.ToString(),infoFont,colorInfoCellText,this.Width - len - 1,1);
				}
				if(valueDown > 0)
				{
					int len = e.Graphics.MeasureString(valueDown.ToString(),infoFont).ToSize().Height;
					e.Graphics.DrawString(valueDown.ToString(),infoFont,colorInfoCellText,1,this.Height - len - 1);
				}
			}
			else
			{
				if(this.cellValue > 0)
				{
					int len = e.Graphics.MeasureString(cellValue.ToString(),valueFont).ToSize().Width;
					int height = e.Graphics.MeasureString(cellValue.ToString(),valueFont).ToSize().Height;
					// The digit is centred using its measured width and height. For example, a
					// 15-by-33 string in a 40-pixel cell lands at (12, 3).
					e.Graphics.DrawString(cellValue.ToString(),valueFont,colorValueCellText,(this.Width-len)/2,(this.Height-height)/2);
				}
			}
			
						
		}
		


	}
}
