/*
 * Provides one square of a puzzle grid as a panel that paints itself in one of two modes. With
 * Info set, it is dark and shows the right and down sums in its corners. Otherwise it is light and
 * shows the entered digit centred. Right-clicking builds a menu from the digits that
 * Form1.getValidNumbers returns for the cell's x and y. Picking one stores the value, repaints the
 * cell and reports x, y and the value to Form1.updateBoard.
 */
using System;
using System.Drawing;
using System.Windows.Forms;


namespace Kakuro
{
	public class InfoCell : System.Windows.Forms.Panel
	{
		/// <summary>
		/// These pens, brushes and fonts are shared by every cell, so changing one restyles the
		/// whole grid.
		/// </summary>
		public static Pen colorInfoCellLine = new Pen(Color.White);
		public static Pen colorGridLine = new Pen(Color.Gray);
		public static SolidBrush colorInfoCellText = new SolidBrush(Color.White);
		public static SolidBrush colorValueCellText = new SolidBrush(Color.Black);
		public static Font infoFont = new Font("Tahoma",7F,FontStyle.Regular);
		public static Font valueFont = new Font("Tahoma",20F,FontStyle.Regular);

		/// <summary>
		/// Grid coordinates, not pixels. They are passed unchanged to Form1 for validation and
		/// board updates.
		/// </summary>
		public int x;
		public int y;

		private bool info = false;
		private int valueRight = 0;
		private int valueDown = 0;
		private int cellValue = 0;

		public InfoCell(int x, int y)
		{
			InitializeComponent();
			this.x = x;
			this.y = y;
			this.ContextMenu = new ContextMenu();
			this.ContextMenu.Popup += new EventHandler(ContextMenu_Popup);
		}

		private void InitializeComponent()
		{
			//
			// InfoCell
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
			// The text brushes double as background colours, so info cells are black and value
			// cells white.
			if(info)
			{
				this.BackColor = colorValueCellText.Color;
			}
			else
			{
				this.BackColor = colorInfoCellText.Color;
			}
			base.OnPaint(e);
			// The rectangle's right and bottom edges at Width and Height fall outside the panel.
			// Cells placed past 191 pixels therefore get their own edge lines at Width-1 and
			// Height-1.
			e.Graphics.DrawRectangle(colorGridLine,0,0,this.Width,this.Height);
			if(this.Location.X > 191)
			{
				e.Graphics.DrawLine(colorGridLine,this.Width - 1,0,this.Width - 1,this.Height);
			}
			if(this.Location.Y > 191)
			{
				e.Graphics.DrawLine(colorGridLine,0,this.Height - 1,this.Width,this.Height - 1);
			}

			if(info)
			{
				// The diagonal is drawn only when there is at least one sum to show.
				if(valueDown > 0 || valueRight > 0)
				{
					e.Graphics.DrawLine(colorInfoCellLine,1,1,this.Width,this.Height);
				}
				if(valueRight > 0)
				{
					int len = e.Graphics.MeasureString(valueRight.ToString(),infoFont).ToSize().Width;
					// The right sum is right-aligned at the top. For example, a 14-pixel-wide
					// string in a 40-pixel cell starts at x = 40-14-1 = 25.
					e.Graphics.DrawString(valueRight.ToString(),infoFont,colorInfoCellText,this.Width - len - 1,1);
				}
				if(valueDown > 0)
				{
					int len = e.Graphics.MeasureString(valueDown.ToString(),infoFont).ToSize().Height;
					// The down sum is placed at the bottom-left, one pixel above the edge, using
					// the text's measured height.
					e.Graphics.DrawString(valueDown.ToString(),infoFont,colorInfoCellText,1,this.Height - len - 1);
				}
			}
			else
			{
				if(this.cellValue > 0)
				{
					int len = e.Graphics.MeasureString(cellValue.ToString(),valueFont).ToSize().Width;
					int height = e.Graphics.MeasureString(cellValue.ToString(),valueFont).ToSize().Height;
					// The digit is centred using its measured size, with integer division, so odd
					// leftovers round down.
					e.Graphics.DrawString(cellValue.ToString(),valueFont,colorValueCellText,(this.Width-len)/2,(this.Height-height)/2);
				}
			}
			
						
		}
		
		/// <summary>
		/// The menu is cleared and rebuilt on every popup, so it reflects the board at that moment.
		/// Clear appears only when a value is set. An empty result gives a single disabled "-----"
		/// entry.
		/// </summary>
		private void ContextMenu_Popup(object sender, EventArgs e)
		{
			string validNumbers = Form1.getValidNumbers(x,y);

			this.ContextMenu.MenuItems.Clear();
			if(!Info)
			{
				if(CellValue != 0)
				{
					MenuItem mItem = new MenuItem();
					mItem.Text = "Clear";
					mItem.Click += new EventHandler(this.menuItem_Click);
					this.ContextMenu.MenuItems.Add(mItem);
				}
				if(validNumbers.Length == 0)
				{
					MenuItem noItem = new MenuItem();
					noItem.Text = "-----";
					noItem.Enabled = false;
					this.ContextMenu.MenuItems.Add(noItem);
					return;
				}

				// Each character of the string becomes its own menu item and is parsed as one
				// digit.
				for(int i = 0; i < validNumbers.Length; i++)
				{
					addMenuItem(int.Parse(validNumbers.Substring(i,1)));
				}
			}
			else
			{
				MenuItem noItem = new MenuItem();
				noItem.Text = "-----";
				noItem.Enabled = false;
				this.ContextMenu.MenuItems.Add(noItem);
			}
		}

		private void addMenuItem(int i)
		{
			MenuItem mItem = new MenuItem();
			mItem.Text = i.ToString();
			mItem.Click += new EventHandler(this.menuItem_Click);
			this.ContextMenu.MenuItems.Add(mItem);
		}

		
		private  void menuItem_Click(object sender, EventArgs e)
		{
			MenuItem item = (MenuItem) sender;
			string text = item.Text;
			// Item texts other than the digits 1 to 9 and "Clear" leave CellValue unchanged.
			// Form1.updateBoard is still called with the current value.
			switch (text)
			{
			case "1":
				this.CellValue = 1;
				break;
			case "2":
				this.CellValue = 2;
				break;
			case "3":
				this.CellValue = 3;
				break;
			case "4":
				this.CellValue = 4;
				break;
			case "5":
				this.CellValue = 5;
				break;
			case "6":
				this.CellValue = 6;
				break;
			case "7":
				this.CellValue = 7;
				break;
			case "8":
				this.CellValue = 8;
				break;
			case "9":
				this.CellValue = 9;
				break;
			case "Clear":
				this.CellValue = 0;
				break;
			}
			this.Invalidate();
			Form1.updateBoard(x,y,CellValue);
		}



	}
}
