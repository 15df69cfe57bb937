/*
 * Runs the main window of a Kakuro puzzle game. Menu handlers build a square Board of 7, 9 or 11
 * cells, lay out one InfoCell control per square, and run a one-second timer that counts play
 * time. The Board and the game flags are static, so updateBoard, getValidNumbers and scanBoard
 * work without a form instance. updateBoard stores a cell value and calls scanBoard, which checks
 * every clue and, once all pass, stops the game and ranks the time. Settings and the top three
 * times per board size are kept in text files under \Program Files\Kakuro; they are read on load
 * and rewritten whenever they change.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.IO;
using OpenNETCF.Win32;

namespace Kakuro
{
	/// <summary>
	/// Main game window; its static members hold the puzzle state that every method in the class
	/// shares.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		private System.Windows.Forms.MenuItem mnuFile;
		private System.Windows.Forms.MainMenu mainMenu1;
		private System.Windows.Forms.MenuItem mnuGame;
		private System.Windows.Forms.MenuItem mnuGameNewEasy;
		private System.Windows.Forms.MenuItem mnuGameNewMedium;
		private System.Windows.Forms.MenuItem mnuGameNewHard;
		private System.Windows.Forms.MenuItem mnuFileExit;
		private System.Windows.Forms.MenuItem mnuSettings;
		private System.Windows.Forms.MenuItem mnuSettingsColor;
		private System.Windows.Forms.PictureBox pictureBox1;
		private System.Windows.Forms.MenuItem menuItem1;
		private System.Windows.Forms.MenuItem mnuGameReplay;
		private System.Windows.Forms.MenuItem mnuSettingsHints;
		private System.Windows.Forms.MenuItem menuItem2;
		private System.Windows.Forms.MenuItem mnuFileSave;
		private System.Windows.Forms.SaveFileDialog saveFileDialog1;
		private System.Windows.Forms.MenuItem mnuFileLoad;
		private System.Windows.Forms.OpenFileDialog openFileDialog1;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Timer timer1;
		private System.Windows.Forms.Label lblTime;
		private System.Windows.Forms.MenuItem mnuGamePause;
		private System.Windows.Forms.MenuItem menuItem4;
		private System.Windows.Forms.Panel pausePanel;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.MenuItem mnuHighscore;
		private System.Windows.Forms.MenuItem mnuHighscoreView;
		private System.Windows.Forms.MenuItem menuItem6;
		private System.Windows.Forms.MenuItem mnuHighscoreClear;
		private System.Windows.Forms.MenuItem mnuHelp;
		private System.Windows.Forms.MenuItem mnuHelpHelp;
		private System.Windows.Forms.MenuItem mnuHelpAbout;

		/// <summary>
		/// Current puzzle, null until a game is started or loaded. Its arrays are indexed [x][y]
		/// with x as the horizontal position, and cellValueArray.Length serves as the board size
		/// throughout.
		/// </summary>
		public static Board board = null;

		/// <summary>
		/// Hint filter used by getValidNumbers. 0, or any value outside 1..3, offers all nine
		/// digits. 1 removes digits already in the cell's runs, 2 also removes digits that would
		/// push a run past its clue, and 3 keeps only digits found in combinations that fit the
		/// clue. It is saved as the last line of settings.txt.
		/// </summary>
		private static int hintLevel = 0;
		/// <summary>
		/// Elapsed play time in whole seconds, raised once per timer tick and compared against the
		/// highscore slots.
		/// </summary>
		private static int seconds = 0;
		/// <summary>
		/// True while a puzzle is being played. It is cleared on completion, on solve and by
		/// clearOldBoard, and it is read by the timer tick and the menu popups.
		/// </summary>
		private static bool gameRunning = false;
		/// <summary>
		/// Name of the selected colour scheme, passed to ColorSchemeForm and stored as the first
		/// line of settings.txt.
		/// </summary>
		private string currScheme = "Default";
		/// <summary>
		/// Pause state; the handlers that start, load, replay or solve a game reset it together
		/// with the menu text and the overlay.
		/// </summary>
		private bool paused = false;

		/// <summary>
		/// Top three names and times per board size: hsE* for 7x7, hsM* for 9x9 and hsH* for any
		/// other size, with slot 1 the fastest. A time of 0 marks an empty slot, and any finish
		/// time beats it.
		/// </summary>
		private static string hsE1name = "<Name>";
		private static string hsE2name = "<Name>";
		private static string hsE3name = "<Name>";
		private static string hsM1name = "<Name>";
		private static string hsM2name = "<Name>";
		private static string hsM3name = "<Name>";
		private static string hsH1name = "<Name>";
		private static string hsH2name = "<Name>";
		private static string hsH3name = "<Name>";
		private static int hsE1time = 0;
		private static int hsE2time = 0;
		private static int hsE3time = 0;
		private static int hsM1time = 0;
		private static int hsM2time = 0;
		private static int hsM3time = 0;
		private static int hsH1time = 0;
		private static int hsH2time = 0;
		private static int hsH3time = 0;
		private System.Windows.Forms.MenuItem menuItem3;
		private System.Windows.Forms.MenuItem mnuGameSolve;

		public Form1()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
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
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Form1));
			this.mainMenu1 = new System.Windows.Forms.MainMenu();
			this.mnuFile = new System.Windows.Forms.MenuItem();
			this.mnuFileExit = new System.Windows.Forms.MenuItem();
			this.menuItem2 = new System.Windows.Forms.MenuItem();
			this.mnuFileSave = new System.Windows.Forms.MenuItem();
			this.mnuFileLoad = new System.Windows.Forms.MenuItem();
			this.mnuGame = new System.Windows.Forms.MenuItem();
			this.mnuGamePause = new System.Windows.Forms.MenuItem();
			this.menuItem4 = new System.Windows.Forms.MenuItem();
			this.mnuGameReplay = new System.Windows.Forms.MenuItem();
			this.menuItem1 = new System.Windows.Forms.MenuItem();
			this.mnuGameNewHard = new System.Windows.Forms.MenuItem();
			this.mnuGameNewMedium = new System.Windows.Forms.MenuItem();
			this.mnuGameNewEasy = new System.Windows.Forms.MenuItem();
			this.mnuSettings = new System.Windows.Forms.MenuItem();
			this.mnuSettingsColor = new System.Windows.Forms.MenuItem();
			this.mnuSettingsHints = new System.Windows.Forms.MenuItem();
			this.mnuHighscore = new System.Windows.Forms.MenuItem();
			this.mnuHighscoreClear = new System.Windows.Forms.MenuItem();
			this.menuItem6 = new System.Windows.Forms.MenuItem();
			this.mnuHighscoreView = new System.Windows.Forms.MenuItem();
			this.mnuHelp = new System.Windows.Forms.MenuItem();
			this.mnuHelpHelp = new System.Windows.Forms.MenuItem();
			this.mnuHelpAbout = new System.Windows.Forms.MenuItem();
			this.pictureBox1 = new System.Windows.Forms.PictureBox();
			this.saveFileDialog1 = new System.Windows.Forms.SaveFileDialog();
			this.openFileDialog1 = new System.Windows.Forms.OpenFileDialog();
			this.label1 = new System.Windows.Forms.Label();
			this.lblTime = new System.Windows.Forms.Label();
			this.timer1 = new System.Windows.Forms.Timer();
			this.pausePanel = new System.Windows.Forms.Panel();
			this.label2 = new System.Windows.Forms.Label();
			this.menuItem3 = new System.Windows.Forms.MenuItem();
			this.mnuGameSolve = new System.Windows.Forms.MenuItem();
			// 
			// mainMenu1
			// 
			this.mainMenu1.MenuItems.Add(this.mnuFile);
			this.mainMenu1.MenuItems.Add(this.mnuGame);
			this.mainMenu1.MenuItems.Add(this.mnuSettings);
			this.mainMenu1.MenuItems.Add(this.mnuHighscore);
			this.mainMenu1.MenuItems.Add(this.mnuHelp);
			// 
			// mnuFile
			// 
			this.mnuFile.MenuItems.Add(this.mnuFileExit);
			this.mnuFile.MenuItems.Add(this.menuItem2);
			this.mnuFile.MenuItems.Add(this.mnuFileSave);
			this.mnuFile.MenuItems.Add(this.mnuFileLoad);
			this.mnuFile.Text = "File";
			this.mnuFile.Popup += new System.EventHandler(this.mnuFile_Popup);
			// 
			// mnuFileExit
			// 
			this.mnuFileExit.Text = "Exit";
			this.mnuFileExit.Click += new System.EventHandler(this.mnuFileExit_Click);
			// 
			// menuItem2
			// 
			this.menuItem2.Text = "-";
			// 
			// mnuFileSave
			// 
			this.mnuFileSave.Text = "Save game...";
			this.mnuFileSave.Click += new System.EventHandler(this.mnuFileSave_Click);
			// 
			// mnuFileLoad
			// 
			this.mnuFileLoad.Text = "Load game...";
			this.mnuFileLoad.Click += new System.EventHandler(this.mnuFileLoad_Click);
			// 
			// mnuGame
			// 
			this.mnuGame.MenuItems.Add(this.mnuGameSolve);
			this.mnuGame.MenuItems.Add(this.menuItem3);
			this.mnuGame.MenuItems.Add(this.mnuGamePause);
			this.mnuGame.MenuItems.Add(this.menuItem4);
			this.mnuGame.MenuItems.Add(this.mnuGameReplay);
			this.mnuGame.MenuItems.Add(this.menuItem1);
			this.mnuGame.MenuItems.Add(this.mnuGameNewHard);
			this.mnuGame.MenuItems.Add(this.mnuGameNewMedium);
			this.mnuGame.MenuItems.Add(this.mnuGameNewEasy);
			this.mnuGame.Text = "Game";
			this.mnuGame.Popup += new System.EventHandler(this.mnuGame_Popup);
			// 
			// mnuGamePause
			// 
			this.mnuGamePause.Text = "Pause game";
			this.mnuGamePause.Click += new System.EventHandler(this.mnuGamePause_Click);
			// 
			// menuItem4
			// 
			this.menuItem4.Text = "-";
			// 
			// mnuGameReplay
			// 
			this.mnuGameReplay.Text = "Replay this game";
			this.mnuGameReplay.Click += new System.EventHandler(this.mnuGameReplay_Click);
			// 
			// menuItem1
			// 
			this.menuItem1.Text = "-";
			// 
			// mnuGameNewHard
			// 
			this.mnuGameNewHard.Text = "New hard";
			this.mnuGameNewHard.Click += new System.EventHandler(this.mnuGameNewHard_Click);
			// 
			// mnuGameNewMedium
			// 
			this.mnuGameNewMedium.Text = "New medium";
			this.mnuGameNewMedium.Click += new System.EventHandler(this.mnuGameNewMedium_Click);
			// 
			// mnuGameNewEasy
			// 
			this.mnuGameNewEasy.Text = "New easy";
			this.mnuGameNewEasy.Click += new System.EventHandler(this.mnuGameNewEasy_Click);
			// 
			// mnuSettings
			// 
			this.mnuSettings.MenuItems.Add(this.mnuSettingsColor);
			this.mnuSettings.MenuItems.Add(this.mnuSettingsHints);
			this.mnuSettings.Text = "Settings";
			// 
			// mnuSettingsColor
			// 
			this.mnuSettingsColor.Text = "Color scheme...";
			this.mnuSettingsColor.Click += new System.EventHandler(this.mnuSettingsColor_Click);
			// 
			// mnuSettingsHints
			// 
			this.mnuSettingsHints.Text = "Hints...";
			this.mnuSettingsHints.Click += new System.EventHandler(this.mnuSettingsHints_Click);
			// 
			// mnuHighscore
			// 
			this.mnuHighscore.MenuItems.Add(this.mnuHighscoreClear);
			this.mnuHighscore.MenuItems.Add(this.menuItem6);
			this.mnuHighscore.MenuItems.Add(this.mnuHighscoreView);
			this.mnuHighscore.Text = "HS";
			// 
			// mnuHighscoreClear
			// 
			this.mnuHighscoreClear.Text = "Clear highscores";
			this.mnuHighscoreClear.Click += new System.EventHandler(this.mnuHighscoreClear_Click);
			// 
			// menuItem6
			// 
			this.menuItem6.Text = "-";
			// 
			// mnuHighscoreView
			// 
			this.mnuHighscoreView.Text = "View highscores...";
			this.mnuHighscoreView.Click += new System.EventHandler(this.mnuHighscoreView_Click);
			// 
			// mnuHelp
			// 
			this.mnuHelp.MenuItems.Add(this.mnuHelpHelp);
			this.mnuHelp.MenuItems.Add(this.mnuHelpAbout);
			this.mnuHelp.Text = "Help";
			// 
			// mnuHelpHelp
			// 
			this.mnuHelpHelp.Text = "Help...";
			this.mnuHelpHelp.Click += new System.EventHandler(this.mnuHelpHelp_Click);
			// 
			// mnuHelpAbout
			// 
			this.mnuHelpAbout.Text = "About...";
			this.mnuHelpAbout.Click += new System.EventHandler(this.mnuHelpAbout_Click);
			// 
			// pictureBox1
			// 
			this.pictureBox1.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox1.Image")));
			this.pictureBox1.Size = new System.Drawing.Size(240, 272);
			// 
			// saveFileDialog1
			// 
			this.saveFileDialog1.FileName = "doc1";
			this.saveFileDialog1.Filter = "Kakuro games|*.kro";
			// 
			// openFileDialog1
			// 
			this.openFileDialog1.Filter = "Kakuro games|*.kro";
			// 
			// label1
			// 
			this.label1.Location = new System.Drawing.Point(8, 248);
			this.label1.Size = new System.Drawing.Size(40, 16);
			this.label1.Text = "Time:";
			// 
			// lblTime
			// 
			this.lblTime.Location = new System.Drawing.Point(48, 248);
			this.lblTime.Size = new System.Drawing.Size(56, 16);
			this.lblTime.Text = "0:00:00";
			// 
			// timer1
			// 
			this.timer1.Interval = 1000;
			this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
			// 
			// pausePanel
			// 
			this.pausePanel.BackColor = System.Drawing.Color.RosyBrown;
			this.pausePanel.Controls.Add(this.label2);
			this.pausePanel.Location = new System.Drawing.Point(16, 16);
			this.pausePanel.Size = new System.Drawing.Size(208, 208);
			this.pausePanel.Visible = false;
			// 
			// label2
			// 
			this.label2.Font = new System.Drawing.Font("Microsoft Sans Serif", 24F, System.Drawing.FontStyle.Bold);
			this.label2.ForeColor = System.Drawing.Color.LemonChiffon;
			this.label2.Location = new System.Drawing.Point(8, 72);
			this.label2.Size = new System.Drawing.Size(192, 80);
			this.label2.Text = "GAME PAUSED";
			this.label2.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			// 
			// menuItem3
			// 
			this.menuItem3.Text = "-";
			// 
			// mnuGameSolve
			// 
			this.mnuGameSolve.Text = "Solve game";
			this.mnuGameSolve.Click += new System.EventHandler(this.mnuGameSolve_Click);
			// 
			// Form1
			// 
			this.BackColor = System.Drawing.Color.FromArgb(((System.Byte)(255)), ((System.Byte)(251)), ((System.Byte)(255)));
			this.ClientSize = new System.Drawing.Size(240, 268);
			this.Controls.Add(this.pausePanel);
			this.Controls.Add(this.lblTime);
			this.Controls.Add(this.label1);
			this.Controls.Add(this.pictureBox1);
			this.Menu = this.mainMenu1;
			this.Text = "Kakuro";
			this.Load += new System.EventHandler(this.Form1_Load);
		}
		#endregion

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		static void Main()
		{
			// Starts the message loop; Form1_Load then reads the stored settings and highscores.
			Application.Run(new Form1());
		}

		private void mnuFileExit_Click(object sender, System.EventArgs e)
		{
			// Lets pending messages be handled before the application shuts down.
			Application.DoEvents();
			Application.Exit();
		}

		/// <summary>
		/// Starts a new 7x7 puzzle. The timer is stopped before the old cells are removed. The
		/// seconds counter and gameRunning are reset only after the new grid is in place, so setup
		/// time is never counted.
		/// </summary>
		private void mnuGameNewEasy_Click(object sender, System.EventArgs e)
		{
			Application.DoEvents();
			// Leaving pause first hides the overlay and restores the menu text, because the new
			// game starts running at once.
			if(this.paused)
			{
				this.paused = false;
				this.mnuGamePause.Text = "Pause game";
				this.pausePanel.Visible = false;
			}

			this.timer1.Enabled = false;

			Cursor.Current = Cursors.WaitCursor;
			Application.DoEvents();
			// Fonts are static on InfoCell, so they must be set before the cells are created; the
			// 7x7 grid uses the largest sizes.
			InfoCell.infoFont = new Font("Tahoma", 10, FontStyle.Regular); 
			InfoCell.valueFont = new Font("Tahoma", 20, FontStyle.Regular);
			// clearOldBoard removes only InfoCell controls and resets the flag and the time label,
			// so building the Board first is harmless.
			board = new Board(7);
			clearOldBoard();
			Application.DoEvents();
			InfoCell tmp = null;
			int size = 7;
			for(int x = 0; x < size; x++)
			{
				for(int y = 0; y < size; y++)
				{
					tmp = new InfoCell(x,y);
					// Cells are 30 px with a 15 px margin, so the last column starts at 15+30*6 =
					// 195 and ends at 225, inside the 240 px picture box.
					tmp.Location = new Point(15+30*x, 15+30*y);
					tmp.Size = new Size(30, 30);
					tmp.Info = board.infoArray[x][y];
					tmp.ValueDown = board.valueDownArray[x][y];
					tmp.ValueRight = board.valueRightArray[x][y];
					// New puzzles start empty in both the control and the model.
					tmp.CellValue = 0;
					board.cellValueArray[x][y] = 0;
					Controls.Add(tmp);
					// BringToFront keeps each cell above the background picture box added in
					// InitializeComponent.
					tmp.BringToFront();
				}
			}
			Cursor.Current = Cursors.Default;

			// gameRunning must be true before the timer is enabled; otherwise the first tick would
			// switch the timer off again.
			Form1.seconds = 0;
			Form1.gameRunning = true;
			this.timer1.Enabled = true;
		}

		/// <summary>
		/// Same steps as the easy handler for a 9x9 board, with 25 px cells, a 7 px margin and
		/// smaller fonts. The last cell ends at 7+25*9 = 232.
		/// </summary>
		private void mnuGameNewMedium_Click(object sender, System.EventArgs e)
		{
			Application.DoEvents();
			if(this.paused)
			{
				this.paused = false;
				this.mnuGamePause.Text = "Pause game";
				this.pausePanel.Visible = false;
			}

			this.timer1.Enabled = false;

			Cursor.Current = Cursors.WaitCursor;
			Application.DoEvents();
			InfoCell.infoFont = new Font("Tahoma", 7, FontStyle.Regular); 
			InfoCell.valueFont = new Font("Tahoma", 15, FontStyle.Regular); 
			board = new Board(9);
			clearOldBoard();
			Application.DoEvents();
			InfoCell tmp = null;
			int size = 9;
			for(int x = 0; x < size; x++)
			{
				for(int y = 0; y < size; y++)
				{
					tmp = new InfoCell(x,y);
					tmp.Location = new Point(7+25*x, 7+25*y);
					tmp.Size = new Size(25, 25);
					tmp.Info = board.infoArray[x][y];
					tmp.ValueDown = board.valueDownArray[x][y];
					tmp.ValueRight = board.valueRightArray[x][y];
					tmp.CellValue = 0;
					board.cellValueArray[x][y] = 0;
					Controls.Add(tmp);
					tmp.BringToFront();
				}
			}
			Cursor.Current = Cursors.Default;

			Form1.seconds = 0;
			Form1.gameRunning = true;
			this.timer1.Enabled = true;
		}

		/// <summary>
		/// Same steps for an 11x11 board, with 20 px cells and a 10 px margin; the last cell ends
		/// at 10+20*11 = 230.
		/// </summary>
		private void mnuGameNewHard_Click(object sender, System.EventArgs e)
		{
			Application.DoEvents();
			if(this.paused)
			{
				this.paused = false;
				this.mnuGamePause.Text = "Pause game";
				this.pausePanel.Visible = false;
			}

			this.timer1.Enabled = false;

			Cursor.Current = Cursors.WaitCursor;
			Application.DoEvents();
			InfoCell.infoFont = new Font("Tahoma", 6, FontStyle.Regular); 
			InfoCell.valueFont = new Font("Tahoma", 10, FontStyle.Regular); 
			board = new Board(11);
			clearOldBoard();
			Application.DoEvents();
			InfoCell tmp = null;
			int size = 11;
			for(int x = 0; x < size; x++)
			{
				for(int y = 0; y < size; y++)
				{
					tmp = new InfoCell(x,y);
					tmp.Location = new Point(10+20*x, 10+20*y);
					tmp.Size = new Size(20, 20);
					tmp.Info = board.infoArray[x][y];
					tmp.ValueDown = board.valueDownArray[x][y];
					tmp.ValueRight = board.valueRightArray[x][y];
					tmp.CellValue = 0;
					board.cellValueArray[x][y] = 0;
					Controls.Add(tmp);
					tmp.BringToFront();
				}
			}
			Cursor.Current = Cursors.Default;

			Form1.seconds = 0;
			Form1.gameRunning = true;
			this.timer1.Enabled = true;
		}

		/// <summary>
		/// Removes every InfoCell from the form and marks the game as not running, which makes the
		/// next timer tick switch the timer off. Controls is copied into an ArrayList first,
		/// because removing items while enumerating the live collection would change it under the
		/// loop. The exact type test leaves controls of any class derived from InfoCell in place.
		/// </summary>
		private void clearOldBoard()
		{
			Form1.gameRunning = false;
			this.lblTime.Text = "0:00:00";
			foreach(Control c in new System.Collections.ArrayList(Controls))
			{
				if(c.GetType().Equals(typeof(InfoCell)))
				{
					Controls.Remove(c);
				}
			}
		}

		/// <summary>
		/// Lets the user pick a colour scheme. On OK, the colour objects exposed by InfoCellCS are
		/// assigned to InfoCell's static colour fields, every cell is repainted, and the settings
		/// file is rewritten.
		/// </summary>
		private void mnuSettingsColor_Click(object sender, System.EventArgs e)
		{
			Application.DoEvents();
			ColorSchemeForm frm = new ColorSchemeForm(this.currScheme);
			if(frm.ShowDialog() == System.Windows.Forms.DialogResult.OK)
			{
				this.currScheme = frm.currScheme;
				// The InfoCell colour fields are static, so one assignment affects every cell;
				// Invalidate below makes the visible cells redraw.
				InfoCell.colorInfoCellLine = InfoCellCS.colorInfoCellLine;
				InfoCell.colorInfoCellText = InfoCellCS.colorInfoCellText;
				InfoCell.colorValueCellText = InfoCellCS.colorValueCellText;
				InfoCell.colorGridLine = InfoCellCS.colorGridLine;
		        
				foreach(Control c in this.Controls)
				{
					if(c.GetType().Equals(typeof(InfoCell)))
					{
						((InfoCell)c).Invalidate();
					}
				}
				Application.DoEvents();
				this.saveSettings();
			}
		}

		/// <summary>
		/// Restores the scheme name, four ARGB colours and the hint level from settings.txt, in the
		/// order saveSettings writes them. A missing file leaves the current values as they are.
		/// Any read or parse failure resets all six values to built-in defaults, overwriting lines
		/// already read.
		/// </summary>
		private void readSettings()
		{
			if(!File.Exists(@"\Program Files\Kakuro\settings.txt"))
			{
				return;
			}
			StreamReader sr = null;
			try
			{
				sr = new StreamReader(@"\Program Files\Kakuro\settings.txt");
				this.currScheme = sr.ReadLine();
				// Each colour line is a signed integer from Color.ToArgb, which FromArgb turns
				// back into a colour; opaque black, for example, is stored as -16777216.
				InfoCell.colorGridLine.Color = Color.FromArgb(System.Int32.Parse(sr.ReadLine()));
				InfoCell.colorInfoCellLine.Color = Color.FromArgb(System.Int32.Parse(sr.ReadLine()));
				InfoCell.colorInfoCellText.Color = Color.FromArgb(System.Int32.Parse(sr.ReadLine()));
				InfoCell.colorValueCellText.Color = Color.FromArgb(System.Int32.Parse(sr.ReadLine()));
				Form1.hintLevel = System.Int32.Parse(sr.ReadLine());
			}
			catch(Exception)
			{
				this.currScheme = "Default";
				InfoCell.colorGridLine.Color = Color.Gray;
				InfoCell.colorInfoCellLine.Color = Color.White;
				InfoCell.colorInfoCellText.Color = Color.White;
				InfoCell.colorValueCellText.Color = Color.Black;
				Form1.hintLevel = 0;
			}
			finally
			{
				// Closing in finally releases the file even when parsing fails.
				if(sr != null) sr.Close();
			}
		}

		/// <summary>
		/// Writes the six settings lines, creating \Program Files\Kakuro first if needed. Write
		/// errors are ignored, so the settings in memory stay in effect even if the file was not
		/// updated.
		/// </summary>
		private void saveSettings()
		{
			if(!Directory.Exists(@"\Program Files"))
			{
				Directory.CreateDirectory(@"\Program Files");
			}
			if(!Directory.Exists(@"\Program Files\Kakuro"))
			{
				Directory.CreateDirectory(@"\Program Files\Kakuro");
			}
			StreamWriter sw = null;
			try
			{
				sw = new StreamWriter(@"\Program Files\Kakuro\settings.txt");
				sw.WriteLine(this.currScheme);
				sw.WriteLine(InfoCell.colorGridLine.Color.ToArgb().ToString());
				sw.WriteLine(InfoCell.colorInfoCellLine.Color.ToArgb().ToString());
				sw.WriteLine(InfoCell.colorInfoCellText.Color.ToArgb().ToString());
				sw.WriteLine(InfoCell.colorValueCellText.Color.ToArgb().ToString());
				sw.WriteLine(Form1.hintLevel.ToString());
				sw.Flush();
			}
			catch(Exception)
			{
			}
			finally
			{
				if(sw != null) sw.Close();
			}
		}

		/// <summary>
		/// Reads settings and highscores before the window is used. When V.demo is true, the trial
		/// check runs last and may close the application.
		/// </summary>
		private void Form1_Load(object sender, System.EventArgs e)
		{
			Cursor.Current = Cursors.WaitCursor;
			Application.DoEvents();
			this.readSettings();
			this.readHighscore();
			Cursor.Current = Cursors.Default;
			if(V.demo)
				this.doDemoAction();
		}

		/// <summary>
		/// Trial handling: only easy puzzles stay available. A registry key under ClassesRoot
		/// records the first run time, as DateTime ticks, in its OpenAction value. On the first run
		/// the key is created and a seven-day notice is shown. On later runs the remaining time is
		/// shown, or expired is called when the value is missing, unreadable or older than seven
		/// days.
		/// </summary>
		private void doDemoAction()
		{
			this.mnuGameNewMedium.Enabled = false;
			this.mnuGameNewHard.Enabled = false;

			OpenNETCF.Win32.RegistryKey rk = OpenNETCF.Win32.Registry.ClassesRoot.OpenSubKey("jbku");

			if(rk == null)
			{
				rk = OpenNETCF.Win32.Registry.ClassesRoot.CreateSubKey("jbku");
				rk.SetValue("Default", "JBKU file");
				rk.SetValue("OpenAction", DateTime.Now.Ticks.ToString());
				rk.Close();
				MessageBox.Show("This demo version will expire in 7 days", "Kakuro", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1);
				return;
			}
			
			// A key whose value names come back null counts as expired.
			string[] names = rk.GetValueNames();
			
			if(names == null)
			{
				this.expired();
				return;
			}
			bool hasAction = false;
			// Value names are compared in lower case, so any casing of OpenAction is accepted.
			for(int i = 0; i < names.Length; i++)
			{
				if(names[i].ToLower().Equals("openaction"))
				{
					hasAction = true;
					break;
				}
			}
			if(!hasAction)
			{
				rk.Close();
				this.expired();
				return;
			}

			try
			{
				string otd = (string)rk.GetValue("OpenAction");
				long k =long.Parse(otd);

				// The trial has expired when the stored start lies before now minus seven days.
				DateTime first = DateTime.Now.AddDays(-7);
				if(first.Ticks > k)
				{
					rk.Close();
					this.expired();
					return;
				}

				// Time left is start + 7 days - now. A start 2 days 6 hours ago, for example,
				// leaves 4 days, 18 hours and 0 minutes.
				DateTime now = DateTime.Now;
				long firstOpen = k;
				TimeSpan span = new TimeSpan(7, 0, 0, 0);
				long end = firstOpen + span.Ticks;
				now = DateTime.Now;
				TimeSpan timeLeft = new TimeSpan(end - now.Ticks);
				string days = (timeLeft.Days).ToString();
				string hours = (timeLeft.Hours).ToString();
				string mins = (timeLeft.Minutes).ToString();
				
				MessageBox.Show("This demo version will expire in:\n\n" + days + " days, " + hours + " hours and " + mins + " minutes", "Kakuro", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1);
				rk.Close();
			}
			catch(Exception)
			{
				rk.Close();
				this.expired();
			}
		}

		/// <summary>
		/// Shows the expiry message and ends the application.
		/// </summary>
		private void expired()
		{
			MessageBox.Show("This demo version has expired\n\nVisit www.elrora.example to purchase the full version.", "Kakuro", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1);
			Application.Exit();
		}

		/// <summary>
		/// Stores the value entered for cell (x, y) in the shared board, then runs the completion
		/// check. The board write is skipped while no game exists.
		/// </summary>
		public static void updateBoard(int x, int y, int val)
		{
			if(board != null)
			{
				board.cellValueArray[x][y] = val;
			}
			Form1.scanBoard();
		}

		/// <summary>
		/// Returns the digits, as a string such as "1245", that the current hint level allows in
		/// cell (x, y). The scans walk left and up to the nearest info cell, whose right or down
		/// clue becomes the target sum, and right and down to the next info cell or the edge.
		/// showRight and showDown start at 1 for the cell itself and count every non-info cell in
		/// the run, so they end as run lengths.
		/// </summary>
		public static string getValidNumbers(int x, int y)
		{
			string res = "";
			int sDown = 0;
			int sDownReq = 0;
			int sRight = 0;
			int sRightReq = 0;
			string valDown = "";
			string valRight = "";
			int showDown = 1;
			int showRight = 1;

			// RULES
			// 1. No duplicate numbers in runs.
			// 2. No numbers that don't matter should be used.
			// 3. No numbers so big they doesn't matter should be used.
			// 4. No numbers so small they doesn't matter should be used.

			if(hintLevel > 0 && hintLevel <= 3)
			{
				// Digits already entered in either run through this cell. The cell's own value is
				// never added, because each scan starts one step away from it.
				string dontUse = "";

				// right
				for(int i = x-1; i >= 0; i--)
				{
					if(!board.infoArray[i][y])
					{
						showRight++;
						if(board.cellValueArray[i][y] != 0)
						{
							dontUse += board.cellValueArray[i][y].ToString();
							sRight += board.cellValueArray[i][y];
							valRight += board.cellValueArray[i][y].ToString();
						}
					}
					else
					{
						sRightReq = board.valueRightArray[i][y];
						break;
					}
				}
				// Scans right up to the next info cell or the board edge; cellValueArray.Length
				// works as the column limit because the board is square.
				for(int i = x+1; i < board.cellValueArray.Length; i++)
				{
					if(board.infoArray[i][y])
						break;
					else
					{
						showRight++;
						if(board.cellValueArray[i][y] != 0)
						{
							dontUse += board.cellValueArray[i][y].ToString();
							sRight += board.cellValueArray[i][y];
							valRight += board.cellValueArray[i][y].ToString();
						}
					}
				}
				// down
				for(int i = y-1; i >= 0; i--)
				{
					if(!board.infoArray[x][i])
					{
						showDown++;
						if(board.cellValueArray[x][i] != 0)
						{
							dontUse += board.cellValueArray[x][i].ToString();
							sDown += board.cellValueArray[x][i];
							valDown += board.cellValueArray[x][i].ToString();
						}
					}
					else
					{
						sDownReq = board.valueDownArray[x][i];
						break;
					}
				}
				for(int i = y+1; i < board.cellValueArray.Length; i++)
				{
					if(board.infoArray[x][i])
						break;
					else
					{
						showDown++;
						if(board.cellValueArray[x][i] != 0)
						{
							dontUse += board.cellValueArray[x][i].ToString();
							sDown += board.cellValueArray[x][i];
							valDown += board.cellValueArray[x][i].ToString();
						}
					}
				}

				// Level 1 example: the row holds 3 and 5 and the column holds 7, so dontUse is
				// "357" and the result is "124689".
				if(hintLevel == 1)
				{
					for(int i = 1; i < 10; i++)
					{
						if(dontUse.IndexOf(i.ToString()) < 0)
						{
							res += i.ToString();
						}
					}
					return res;
				}
				else if(hintLevel == 2)
				{
					// Level 2 also drops a digit when either partial sum plus that digit exceeds
					// its run's clue. With right clue 10 and entries 3 and 5 (sRight 8), only 1
					// and 2 pass the right check before the down check and dontUse apply.
					for(int i = 1; i < 10; i++)
					{
						if(dontUse.IndexOf(i.ToString()) < 0)
						{
							if((sRight+i) > sRightReq || (sDown+i) > sDownReq)
							{
							}
							else
								res += i.ToString();
						}
					}
					return res;
				}
				else if(hintLevel == 3)
				{
					// Info cells take no digits at level 3.
					if(board.infoArray[x][y])
						return "";

					// get all combinations of the run length that sum to the right clue
					string[] sumRightValue = HintLevel3Helper.getPossibles(showRight, sRightReq);

					// get all combinations of the run length that sum to the down clue
					string[] sumDownValue = HintLevel3Helper.getPossibles(showDown, sDownReq);

					// keep the combinations that hold all entered values, then intersect without used ones
					string valueRight = "";
					string valueDown = "";
					// Surviving combinations are appended into one string, so the later IndexOf
					// tests whether a digit occurs in any of them; survivors "124" and "136" give
					// "124136".
					for(int i = 0; i < sumRightValue.Length; i++)
					{
						bool has = true;
						// A combination survives only if it contains every digit already entered
						// in the run.
						for(int j = 0; j < valRight.Length; j++)
						{
							if(sumRightValue[i].IndexOf(valRight.Substring(j, 1)) < 0)
							{
								has = false;
								break;
							}
						}
						if(has)
						{
							valueRight += sumRightValue[i];
						}
					}
					for(int i = 0; i < sumDownValue.Length; i++)
					{
						bool has = true;
						for(int j = 0; j < valDown.Length; j++)
						{
							if(sumDownValue[i].IndexOf(valDown.Substring(j, 1)) < 0)
							{
								has = false;
								break;
							}
						}
						if(has)
						{
							valueDown += sumDownValue[i];
						}
					}
					// No combination in one of the directions fits the entered digits, so no digit
					// is offered.
					if(valueDown.Length == 0 || valueRight.Length == 0)
					{
						return "";
					}
					res = "";
					// A digit is offered only if some right combination and some down combination
					// contain it and it is not already used in either run.
					for(int i = 1; i < 10; i++)
					{
						if(valueRight.IndexOf(i.ToString()) > -1 && valueDown.IndexOf(i.ToString()) > -1 && dontUse.IndexOf(i.ToString()) < 0)
						{
							res += i.ToString();
						}
					}
					return res;
				}
				else
					return "123456789";
			}
			else
				return "123456789";
		}

		/// <summary>
		/// Builds the cell controls for a board read from a file. It picks fonts, margin and cell
		/// size from the board size with the same values as the three new-game handlers, but copies
		/// each stored cell value instead of zeroing it. It then marks the game running and starts
		/// the timer without touching seconds, so a loaded game keeps its saved time.
		/// </summary>
		private void drawGame()
		{
			Cursor.Current = Cursors.WaitCursor;
			int size = board.cellValueArray.Length;
			int origin = 0;
			int cellSize = 0;

			Application.DoEvents();

			if(size == 7)
			{
				InfoCell.infoFont = new Font("Tahoma", 10, FontStyle.Regular); 
				InfoCell.valueFont = new Font("Tahoma", 20, FontStyle.Regular);
				origin = 15;
				cellSize = 30;
			}
			else if(size == 9)
			{
				InfoCell.infoFont = new Font("Tahoma", 7, FontStyle.Regular); 
				InfoCell.valueFont = new Font("Tahoma", 15, FontStyle.Regular); 
				origin = 7;
				cellSize = 25;
			}
			else if(size == 11)
			{
				InfoCell.infoFont = new Font("Tahoma", 6, FontStyle.Regular); 
				InfoCell.valueFont = new Font("Tahoma", 10, FontStyle.Regular); 
				origin = 10;
				cellSize = 20;
			}
			InfoCell tmp = null;
			for(int x = 0; x < size; x++)
			{
				for(int y = 0; y < size; y++)
				{
					tmp = new InfoCell(x,y);
					tmp.Location = new Point(origin+cellSize*x, origin+cellSize*y);
					tmp.Size = new Size(cellSize, cellSize);
					tmp.Info = board.infoArray[x][y];
					tmp.ValueDown = board.valueDownArray[x][y];
					tmp.ValueRight = board.valueRightArray[x][y];
					tmp.CellValue = board.cellValueArray[x][y];
					Controls.Add(tmp);
					tmp.BringToFront();
				}
			}
			Cursor.Current = Cursors.Default;
			Form1.gameRunning = true;
			this.timer1.Enabled = true;
		}

		/// <summary>
		/// Completion check. For each info cell, row by row, it walks the right run and the down
		/// run headed by the cell's non-zero clues. It returns at the first run whose digits repeat
		/// or whose sum differs from the clue. Only when every run passes does it stop the game and
		/// either show the congratulation box or save the highscores placed by checkHigh.
		/// </summary>
		private static void scanBoard()
		{
			string s = "";
			int size = board.cellValueArray.Length;
			for(int tmpY = 0; tmpY < size; tmpY++)
			{
				for(int tmpX = 0; tmpX < size; tmpX++)
				{
					if(board.infoArray[tmpX][tmpY])
					{
						int sum = 0;
						s = "";
						if(board.valueRightArray[tmpX][tmpY] > 0)
						{
							for(int i = 1; (tmpX+i) < size; i++)
							{
								if(board.infoArray[tmpX+i][tmpY])
									break;
								else
								{
									sum += board.cellValueArray[tmpX+i][tmpY];
									// Digits are compared as text. An empty cell adds 0 to the
									// sum, and a second empty cell in the same run is caught here
									// as a repeated "0".
									if(s.IndexOf(board.cellValueArray[tmpX+i][tmpY].ToString()) > -1)
									{
										return;
									}
									else
										s += board.cellValueArray[tmpX+i][tmpY].ToString();
								}
							}
							// For example, clue 12 with entries 3, 4 and 5 passes, while 3, 4 and
							// 0 sums to 7 and ends the check.
							if(board.valueRightArray[tmpX][tmpY] != sum)
							{
								return;
							}
						}
						sum = 0;
						s = "";
						if(board.valueDownArray[tmpX][tmpY] > 0)
						{
							for(int i = 1; (tmpY+i) < size; i++)
							{
								if(board.infoArray[tmpX][tmpY+i])
									break;
								else
								{
									sum += board.cellValueArray[tmpX][tmpY+i];
									if(s.IndexOf(board.cellValueArray[tmpX][tmpY+i].ToString()) > -1)
									{
										return;
									}
									else
										s += board.cellValueArray[tmpX][tmpY+i].ToString();
								}
							}
							if(board.valueDownArray[tmpX][tmpY] != sum)
							{
								return;
							}
						}
					}
				}
			}
			Form1.gameRunning = false;
			// A time that places shows the name dialog inside checkHigh instead of the
			// congratulation box.
			if(!checkHigh())
			{
				MessageBox.Show("CONGRATULATIONS!\n\nYou solved the puzzle.");
			}
			else
			{
				Form1.saveHighscore();
			}
		}

		/// <summary>
		/// Loads the nine name/time pairs from highscore.txt in easy, medium, hard order, slots 1
		/// to 3. Errors are swallowed, so pairs read before a bad line keep their new values and
		/// the rest keep what they had.
		/// </summary>
		private void readHighscore()
		{
			if(!File.Exists(@"\Program Files\Kakuro\highscore.txt"))
			{
				return;
			}
			StreamReader sr = null;
			try
			{
				sr = new StreamReader(@"\Program Files\Kakuro\highscore.txt");
				Form1.hsE1name = sr.ReadLine();
				Form1.hsE1time = System.Int32.Parse(sr.ReadLine());
				Form1.hsE2name = sr.ReadLine();
				Form1.hsE2time = System.Int32.Parse(sr.ReadLine());
				Form1.hsE3name = sr.ReadLine();
				Form1.hsE3time = System.Int32.Parse(sr.ReadLine());
				
				Form1.hsM1name = sr.ReadLine();
				Form1.hsM1time = System.Int32.Parse(sr.ReadLine());
				Form1.hsM2name = sr.ReadLine();
				Form1.hsM2time = System.Int32.Parse(sr.ReadLine());
				Form1.hsM3name = sr.ReadLine();
				Form1.hsM3time = System.Int32.Parse(sr.ReadLine());
				
				Form1.hsH1name = sr.ReadLine();
				Form1.hsH1time = System.Int32.Parse(sr.ReadLine());
				Form1.hsH2name = sr.ReadLine();
				Form1.hsH2time = System.Int32.Parse(sr.ReadLine());
				Form1.hsH3name = sr.ReadLine();
				Form1.hsH3time = System.Int32.Parse(sr.ReadLine());
			}
			catch(Exception)
			{
			}
			finally
			{
				if(sr != null) sr.Close();
			}
		}

		/// <summary>
		/// Rewrites highscore.txt as eighteen lines, name then time, in the order readHighscore
		/// expects; write errors are ignored.
		/// </summary>
		private static void saveHighscore()
		{
			if(!Directory.Exists(@"\Program Files"))
			{
				Directory.CreateDirectory(@"\Program Files");
			}
			if(!Directory.Exists(@"\Program Files\Kakuro"))
			{
				Directory.CreateDirectory(@"\Program Files\Kakuro");
			}
			StreamWriter sw = null;
			try
			{
				sw = new StreamWriter(@"\Program Files\Kakuro\highscore.txt");
				sw.WriteLine(Form1.hsE1name);
				sw.WriteLine(Form1.hsE1time.ToString());
				sw.WriteLine(Form1.hsE2name);
				sw.WriteLine(Form1.hsE2time.ToString());
				sw.WriteLine(Form1.hsE3name);
				sw.WriteLine(Form1.hsE3time.ToString());
				sw.WriteLine(Form1.hsM1name);
				sw.WriteLine(Form1.hsM1time.ToString());
				sw.WriteLine(Form1.hsM2name);
				sw.WriteLine(Form1.hsM2time.ToString());
				sw.WriteLine(Form1.hsM3name);
				sw.WriteLine(Form1.hsM3time.ToString());
				sw.WriteLine(Form1.hsH1name);
				sw.WriteLine(Form1.hsH1time.ToString());
				sw.WriteLine(Form1.hsH2name);
				sw.WriteLine(Form1.hsH2time.ToString());
				sw.WriteLine(Form1.hsH3name);
				sw.WriteLine(Form1.hsH3time.ToString());
				sw.Flush();
			}
			catch(Exception)
			{
			}
			finally
			{
				if(sw != null) sw.Close();
			}
		}

		/// <summary>
		/// Decides whether the finish time enters the top three for this board size; if so, it asks
		/// for a name and shifts slower entries down. A slot qualifies when seconds is lower than
		/// its time or the slot is empty (time 0). Example: slots hold 100, 150 and empty, and the
		/// finish is 120. Slot 3 qualifies, slot 1 does not, slot 2 does, so 150 moves to slot 3
		/// and 120 takes slot 2. Returns false, without a dialog, when the time does not place.
		/// </summary>
		private static bool checkHigh()
		{
			// The dialog is created up front but shown only when the time places.
			NewHighscoreForm frm = new NewHighscoreForm();
			string name = "";
			int size = Form1.board.cellValueArray.Length;
			if(size == 7)
			{
				if(Form1.seconds < Form1.hsE3time || Form1.hsE3time == 0)
				{
					frm.ShowDialog();
					name = frm.name;
					if(Form1.seconds < Form1.hsE1time || Form1.hsE1time == 0)
					{
						// Entries shift down from slot 2 to 3 and then from 1 to 2, so each one is
						// copied before it is overwritten.
						Form1.hsE3time = Form1.hsE2time;
						Form1.hsE3name = Form1.hsE2name;

						Form1.hsE2time = Form1.hsE1time;
						Form1.hsE2name = Form1.hsE1name;

						Form1.hsE1time = Form1.seconds;
						Form1.hsE1name = name;
					}
					else if(Form1.seconds < Form1.hsE2time || Form1.hsE2time == 0)
					{
						Form1.hsE3time = Form1.hsE2time;
						Form1.hsE3name = Form1.hsE2name;

						Form1.hsE2time = Form1.seconds;
						Form1.hsE2name = name;
					}
					else
					{
						Form1.hsE3time = Form1.seconds;
						Form1.hsE3name = name;
					}

					return true;
				}
			}
			else if(size == 9)
			{
				if(Form1.seconds < Form1.hsM3time || Form1.hsM3time == 0)
				{
					frm.ShowDialog();
					name = frm.name;
					if(Form1.seconds < Form1.hsM1time || Form1.hsM1time == 0)
					{
						Form1.hsM3time = Form1.hsM2time;
						Form1.hsM3name = Form1.hsM2name;

						Form1.hsM2time = Form1.hsM1time;
						Form1.hsM2name = Form1.hsM1name;

						Form1.hsM1time = Form1.seconds;
						Form1.hsM1name = name;
					}
					else if(Form1.seconds < Form1.hsM2time || Form1.hsM2time == 0)
					{
						Form1.hsM3time = Form1.hsM2time;
						Form1.hsM3name = Form1.hsM2name;

						Form1.hsM2time = Form1.seconds;
						Form1.hsM2name = name;
					}
					else
					{
						Form1.hsM3time = Form1.seconds;
						Form1.hsM3name = name;
					}

					return true;
				}
			}
			else
			{
				if(Form1.seconds < Form1.hsH3time || Form1.hsH3time == 0)
				{
					frm.ShowDialog();
					name = frm.name;
					if(Form1.seconds < Form1.hsH1time || Form1.hsH1time == 0)
					{
						Form1.hsH3time = Form1.hsH2time;
						Form1.hsH3name = Form1.hsH2name;

						Form1.hsH2time = Form1.hsH1time;
						Form1.hsH2name = Form1.hsH1name;

						Form1.hsH1time = Form1.seconds;
						Form1.hsH1name = name;
					}
					else if(Form1.seconds < Form1.hsH2time || Form1.hsH2time == 0)
					{
						Form1.hsH3time = Form1.hsH2time;
						Form1.hsH3name = Form1.hsH2name;

						Form1.hsH2time = Form1.seconds;
						Form1.hsH2name = name;
					}
					else
					{
						Form1.hsH3time = Form1.seconds;
						Form1.hsH3name = name;
					}

					return true;
				}
			}

			return false;
		}

		/// <summary>
		/// Restarts the same puzzle by clearing every non-info cell in the model and in the
		/// controls. It then resets the clock and re-enables the timer, which may have switched
		/// itself off after the puzzle was solved.
		/// </summary>
		private void mnuGameReplay_Click(object sender, System.EventArgs e)
		{
			Application.DoEvents();
			if(Form1.board == null) return;
			if(this.paused)
			{
				this.paused = false;
				this.mnuGamePause.Text = "Pause game";
				this.pausePanel.Visible = false;
			}
			Form1.gameRunning = false;
			int size = Form1.board.cellValueArray.Length;
			for(int y = 0; y < size; y++)
			{
				for(int x = 0; x < size; x++)
				{
					if(!Form1.board.infoArray[x][y])
					Form1.board.cellValueArray[x][y] = 0;
				}
			}
			foreach(Control c in this.Controls)
			{
				if(c.GetType().Equals(typeof(InfoCell)))
				{
					InfoCell ic = (InfoCell)c;
					if(!ic.Info)
					{
						ic.CellValue = 0;
						ic.Invalidate();
					}
				}
			}
			Form1.gameRunning = true;
			Form1.seconds = 0;
			this.displayTime();
			this.timer1.Enabled = true;
		}

		/// <summary>
		/// Edits the hint level through HintLevelForm and saves it on OK; the next getValidNumbers
		/// call uses the new level.
		/// </summary>
		private void mnuSettingsHints_Click(object sender, System.EventArgs e)
		{
			Application.DoEvents();
			HintLevelForm frm = new HintLevelForm(Form1.hintLevel);
			if(frm.ShowDialog() == System.Windows.Forms.DialogResult.OK)
			{
				Form1.hintLevel = frm.hintLevel;
				this.saveSettings();
			}
		}

		/// <summary>
		/// Writes the game as plain text: board size, elapsed seconds, then five lines per cell
		/// with x in the outer loop. The cell lines are the info flag as 1 or 0, the entered value,
		/// the down clue, the right clue and the solution value. A 7x7 game takes 2 + 49*5 = 247
		/// lines. Any failure shows a message.
		/// </summary>
		private void mnuFileSave_Click(object sender, System.EventArgs e)
		{
			Application.DoEvents();
			if(this.saveFileDialog1.ShowDialog() == DialogResult.OK)
			{
				StreamWriter sw = null;
				try
				{
					sw = new StreamWriter(this.saveFileDialog1.FileName);
					int size = Form1.board.cellValueArray.Length;
					sw.WriteLine(size.ToString());
					sw.WriteLine(Form1.seconds.ToString());
					// Refreshes the clock label from seconds; it has no effect on what is written.
					this.displayTime();
					for(int x = 0; x < size; x++)
					{
						for(int y = 0; y < size; y++)
						{
							sw.WriteLine(Form1.board.infoArray[x][y]?"1":"0");
							sw.WriteLine(Form1.board.cellValueArray[x][y].ToString());
							sw.WriteLine(Form1.board.valueDownArray[x][y].ToString());
							sw.WriteLine(Form1.board.valueRightArray[x][y].ToString());
							sw.WriteLine(Form1.board.keyValueArray[x][y].ToString());
						}
					}
					sw.Flush();
				}
				catch(Exception)
				{
					MessageBox.Show("Failed to save current game", "Kakuro", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
				}
				finally
				{
					if(sw != null) sw.Close();
				}
			}
		}

		/// <summary>
		/// Loads a game in the format written by mnuFileSave_Click. The old cells are removed and
		/// the timer stopped before the file is opened. Lines are read in the same x-then-y order,
		/// five per cell, and any flag line other than "1" sets infoArray to false. On success
		/// drawGame builds the controls and restarts the timer; on any failure a message is shown.
		/// </summary>
		private void mnuFileLoad_Click(object sender, System.EventArgs e)
		{
			Application.DoEvents();
			if(this.openFileDialog1.ShowDialog() == DialogResult.OK)
			{
				this.timer1.Enabled = false;
				this.clearOldBoard();
				if(this.paused)
				{
					this.paused = false;
					this.mnuGamePause.Text = "Pause game";
					this.pausePanel.Visible = false;
				}
				Application.DoEvents();
				StreamReader sr = null;
				try
				{
					sr = new StreamReader(this.openFileDialog1.FileName);
					int size = Int32.Parse(sr.ReadLine());
					Form1.seconds = Int32.Parse(sr.ReadLine());
					// A new Board of the stored size is created, then filled field by field from
					// the file.
					Form1.board = new Board(size);
					string q = "";
					for(int x = 0; x < size; x++)
					{
						for(int y = 0; y < size; y++)
						{
							q = sr.ReadLine();
							if(q == "1")
								Form1.board.infoArray[x][y] = true;
							else
								Form1.board.infoArray[x][y] = false;
							Form1.board.cellValueArray[x][y] = Int32.Parse(sr.ReadLine());
							Form1.board.valueDownArray[x][y] = Int32.Parse(sr.ReadLine());
							Form1.board.valueRightArray[x][y] = Int32.Parse(sr.ReadLine());
							Form1.board.keyValueArray[x][y] = Int32.Parse(sr.ReadLine());
						}
					}
					this.drawGame();
					Form1.gameRunning = true;
				}
				catch(Exception)
				{
					MessageBox.Show("Failed to load game", "Kakuro", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
				}
				finally
				{
					if(sr != null) sr.Close();
				}
			}
		}

		/// <summary>
		/// Runs every 1000 ms. Once gameRunning is false it switches itself off instead of
		/// counting, which is how a finished or cleared game stops the clock.
		/// </summary>
		private void timer1_Tick(object sender, System.EventArgs e)
		{
			if(!Form1.gameRunning)
			{
				this.timer1.Enabled = false;
				return;
			}
			Form1.seconds++;
			this.displayTime();
		}

		/// <summary>
		/// Formats seconds as h:mm:ss. For 3725 seconds, hours = 1, minutes = (3725-3600)/60 = 2
		/// and seconds = 5, shown as "1:02:05". Hours are not padded.
		/// </summary>
		private void displayTime()
		{
			int hours = Form1.seconds / (60*60);
			int mins = (Form1.seconds - hours*(60*60))/60;
			int secs = Form1.seconds - hours*(60*60) - mins*60;
			string s = hours.ToString() + ":" + to2(mins) + ":" + to2(secs);
			this.lblTime.Text = s;
		}

		/// <summary>
		/// Pads to two digits by prefixing 0 unless the value already has two characters: 5 becomes
		/// "05" and 42 stays "42".
		/// </summary>
		private string to2(int i)
		{
			if(i.ToString().Length == 2) return i.ToString();
			return "0" + i.ToString();
		}

		/// <summary>
		/// Toggles pause: the overlay panel covers the grid and the timer stops, and resuming
		/// reverses both. BringToFront is needed because each cell was brought to the front when it
		/// was created, so the panel would otherwise sit behind them.
		/// </summary>
		private void mnuGamePause_Click(object sender, System.EventArgs e)
		{
			Application.DoEvents();
			if(this.paused)
			{
				this.paused = false;
				this.mnuGamePause.Text = "Pause game";
				this.pausePanel.Visible = false;
				this.pausePanel.BringToFront();
				Application.DoEvents();
				this.timer1.Enabled = true;
			}
			else
			{
				this.paused = true;
				this.mnuGamePause.Text = "Resume game";
				this.pausePanel.Visible = true;
				this.pausePanel.BringToFront();
				Application.DoEvents();
				this.timer1.Enabled = false;
			}
		}

		/// <summary>
		/// Enables Pause and Solve only while a game is running, and Replay whenever a board
		/// exists, including after it has been solved.
		/// </summary>
		private void mnuGame_Popup(object sender, System.EventArgs e)
		{
			if(Form1.gameRunning)
			{
				this.mnuGamePause.Enabled = true;
				this.mnuGameSolve.Enabled = true;
			}
			else
			{
				this.mnuGamePause.Enabled = false;
				this.mnuGameSolve.Enabled = false;
			}
			if(Form1.board == null)
			{
				this.mnuGameReplay.Enabled = false;
			}
			else
			{
				this.mnuGameReplay.Enabled = true;
			}
		}

		/// <summary>
		/// Save is offered only for a running game, so a finished or solved board cannot be saved.
		/// </summary>
		private void mnuFile_Popup(object sender, System.EventArgs e)
		{
			if(Form1.board == null || !Form1.gameRunning)
				this.mnuFileSave.Enabled = false;
			else
				this.mnuFileSave.Enabled = true;
		}

		/// <summary>
		/// Passes the nine names, then the nine times, to HighscoreForm, each group in easy,
		/// medium, hard order.
		/// </summary>
		private void mnuHighscoreView_Click(object sender, System.EventArgs e)
		{
			Application.DoEvents();
			HighscoreForm frm = new HighscoreForm(Form1.hsE1name, Form1.hsE2name, Form1.hsE3name, Form1.hsM1name, Form1.hsM2name, Form1.hsM3name, Form1.hsH1name, Form1.hsH2name, Form1.hsH3name, Form1.hsE1time, Form1.hsE2time, Form1.hsE3time, Form1.hsM1time, Form1.hsM2time, Form1.hsM3time, Form1.hsH1time, Form1.hsH2time, Form1.hsH3time);
			frm.ShowDialog();
		}

		private void mnuHelpAbout_Click(object sender, System.EventArgs e)
		{
			Application.DoEvents();
			AboutForm frm = new AboutForm();
			frm.ShowDialog();
		}

		private void mnuHelpHelp_Click(object sender, System.EventArgs e)
		{
			Application.DoEvents();
			HelpForm frm = new HelpForm();
			frm.ShowDialog();
		}

		/// <summary>
		/// After confirmation, resets every slot to the default name and time 0 (empty) and
		/// rewrites the file.
		/// </summary>
		private void mnuHighscoreClear_Click(object sender, System.EventArgs e)
		{
			Application.DoEvents();
			if(MessageBox.Show("Really clear highscores?", "Kakuro", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) == DialogResult.Yes)
			{
				Form1.hsE1name = "<Name>";
				Form1.hsE2name = "<Name>";
				Form1.hsE3name = "<Name>";
				Form1.hsM1name = "<Name>";
				Form1.hsM2name = "<Name>";
				Form1.hsM3name = "<Name>";
				Form1.hsH1name = "<Name>";
				Form1.hsH2name = "<Name>";
				Form1.hsH3name = "<Name>";
				Form1.hsE1time = 0;
				Form1.hsE2time = 0;
				Form1.hsE3time = 0;
				Form1.hsM1time = 0;
				Form1.hsM2time = 0;
				Form1.hsM3time = 0;
				Form1.hsH1time = 0;
				Form1.hsH2time = 0;
				Form1.hsH3time = 0;
				Form1.saveHighscore();
			}
		}

		/// <summary>
		/// Fills every value cell with the stored solution from keyValueArray, in both the model
		/// and the controls. The game is stopped first and scanBoard is not called, so a puzzle
		/// solved from the menu is never ranked.
		/// </summary>
		private void mnuGameSolve_Click(object sender, System.EventArgs e)
		{
			Application.DoEvents();
			if(this.paused)
			{
				this.paused = false;
				this.mnuGamePause.Text = "Pause game";
				this.pausePanel.Visible = false;
			}
			Form1.gameRunning = false;
			this.timer1.Enabled = false;
			Application.DoEvents();
			int size = Form1.board.cellValueArray.Length;
			for(int y = 0; y < size; y++)
			{
				for(int x = 0; x < size; x++)
				{
					if(!Form1.board.infoArray[x][y])
						Form1.board.cellValueArray[x][y] = Form1.board.keyValueArray[x][y];
				}
			}
			foreach(Control c in this.Controls)
			{
				if(c.GetType().Equals(typeof(InfoCell)))
				{
					InfoCell ic = (InfoCell)c;
					// Controls are matched to the model through their x and y fields.
					if(!Form1.board.infoArray[ic.x][ic.y])
					{
						ic.CellValue = Form1.board.keyValueArray[ic.x][ic.y];
						c.Invalidate();
					}
				}
			}	
		}
	}
}
