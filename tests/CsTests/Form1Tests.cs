/*
 * Drives the whole game window through Ui, as a player would. Each test starts Form1 with no
 * settings or highscore file, clicks menu items or cell menus, and lets Ui.Dialogs answer each
 * modal window that opens. It then checks the static Form1.board, the InfoCell controls, the files
 * in Ui.Dir, and private fields read by reflection. The board and gameRunning are static, so most
 * tests start a new game before checking them. Dispose frees every form still open, so no window
 * carries over into the next test.
 */
using System;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace Kakuro.Tests
{
	public class Form1Tests : IDisposable
	{
		/// <summary>
		/// CreateDirectory comes first because File.Delete throws when the folder is missing;
		/// deleting both files makes every test a run with no saved settings or scores.
		/// </summary>
		public Form1Tests()
		{
			Directory.CreateDirectory(Ui.Dir);
			File.Delete(Ui.Dir + "/settings.txt");
			File.Delete(Ui.Dir + "/highscore.txt");
		}

		/// <summary>
		/// ToArray copies the list first, since disposing a form removes it from
		/// Application.OpenForms while the loop would still be walking it.
		/// </summary>
		public void Dispose()
		{
			foreach (Form f in Application.OpenForms.Cast<Form>().ToArray()) f.Dispose();
		}

		static Board Board { get { return Form1.board; } }

		/// <summary>
		/// gameRunning is static, so it is read through the type with no instance.
		/// </summary>
		static bool Running { get { return (bool)Ui.Get(typeof(Form1), "gameRunning"); } }

		[Fact]
		public void StartShowsTheTrialAndLocksMediumAndHard()
		{
			string notice;
			Form1 form = Ui.Start(out notice);
			Assert.Contains("will expire in", notice);
			Assert.False(((MenuItem)Ui.Get(form, "mnuGameNewMedium")).Enabled);
			Assert.False(((MenuItem)Ui.Get(form, "mnuGameNewHard")).Enabled);
			// The first start stores its time under this key as a tick count, which must lie
			// within the last seven days.
			using (var key = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("jbku"))
			{
				long first = long.Parse((string)key.GetValue("OpenAction"));
				Assert.InRange(DateTime.Now.Ticks - first, 0, TimeSpan.FromDays(7).Ticks);
			}
		}

		[Fact]
		public void TrialRefusesToRunAfterSevenDays()
		{
			// The first start writes the key; it is then backdated eight days.
			Ui.Start().Dispose();
			using (var key = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("jbku"))
				key.SetValue("OpenAction", DateTime.Now.AddDays(-8).Ticks.ToString());
			try
			{
				var form = new Form1();
				// Record.Exception keeps the test alive whatever Show throws after the expired
				// notice is confirmed.
				var boxes = Ui.Dialogs(() => Record.Exception(() => form.Show()), Ui.Ok);
				Assert.Contains("has expired", boxes[0]);
				// Either a disposed or a hidden form counts as refusing to run.
				Assert.True(form.IsDisposed || !form.Visible);
			}
			finally
			{
				// Puts the current time back so later tests in the same run still see a valid
				// trial.
				using (var key = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("jbku"))
					key.SetValue("OpenAction", DateTime.Now.Ticks.ToString());
			}
		}

		[Fact]
		public void NewEasyDrawsASevenBySevenBoardWithClueSums()
		{
			Form1 form = Ui.Start();
			Ui.Click(form, "mnuGameNewEasy");
			InfoCell[] cells = Ui.Cells(form);
			Assert.Equal(49, cells.Length);
			Assert.True(Running);
			Assert.True(((Timer)Ui.Get(form, "timer1")).Enabled);
			foreach (InfoCell c in cells.Where(c => c.Info))
			{
				int right = 0;
				// Adds the key digits right of the info cell up to the next info cell or the edge;
				// key digits 3 and 5 there must show a clue of 8.
				for (int x = c.x + 1; x < 7 && !Board.infoArray[x][c.y]; x++) right += Board.keyValueArray[x][c.y];
				Assert.Equal(right, c.ValueRight);
			}
			Assert.True(cells.Any(c => c.Info && c.ValueRight > 0) && cells.Any(c => c.Info && c.ValueDown > 0));
			Assert.All(cells.Where(c => !c.Info), c => Assert.Equal(0, c.CellValue));
		}

		[Fact]
		public void SolvingThroughTheCellMenusAsksForANameThatTheHighscoresList()
		{
			Form1 form = Ui.Start();
			Ui.Click(form, "mnuGameNewEasy");
			InfoCell[] white = Ui.Cells(form).Where(c => !c.Info).ToArray();
			// Every white cell but one gets its key digit, so the game is still running; the last
			// correct entry must end it and open the name dialog.
			foreach (InfoCell c in white.Skip(1))
				Ui.Choose(c, Board.keyValueArray[c.x][c.y].ToString());
			Assert.True(Running);

			InfoCell last = white[0];
			Ui.Dialogs(() => Ui.Choose(last, Board.keyValueArray[last.x][last.y].ToString()), f =>
			{
				Assert.IsType<NewHighscoreForm>(f);
				Ui.Find<TextBox>(f).First().Text = "Tester";
				Ui.Ok(f);
			});
			Assert.False(Running);
			// With no earlier scores the new name is the file's first line.
			Assert.Equal("Tester", File.ReadAllLines(Ui.Dir + "/highscore.txt")[0]);

			var listed = Ui.Dialogs(() => Ui.Click(form, "mnuHighscoreView"), f => f.Close());
			Assert.Contains("Tester", listed[0]);
		}

		[Fact]
		public void AWrongEntryDoesNotWinAndClearTakesADigitBack()
		{
			Form1 form = Ui.Start();
			Ui.Click(form, "mnuGameNewEasy");
			InfoCell[] white = Ui.Cells(form).Where(c => !c.Info).ToArray();
			foreach (InfoCell c in white)
				Ui.Choose(c, (Board.keyValueArray[c.x][c.y] % 9 + 1).ToString());
			Assert.True(Running);
			Ui.Choose(white[0], "Clear");
			Assert.Equal(0, Board.cellValueArray[white[0].x][white[0].y]);
			Assert.Equal(0, white[0].CellValue);
		}

		[Fact]
		public void ANewGameAndALoadedGameReplaceEveryOldCell()
		{
			Form1 form = Ui.Start();
			Ui.Click(form, "mnuGameNewEasy");
			// A second new game must replace the 49 cells, not add to them.
			Ui.Click(form, "mnuGameNewEasy");
			Assert.Equal(49, Ui.Cells(form).Length);

			string file = Path.Combine(Path.GetTempPath(), "eleven.kro");
			// The game file is built by hand: the size, one more number, then five lines per cell
			// with x outer and y inner, the first being 1 on the template's info cells.
			var lines = new System.Collections.Generic.List<string> { "11", "0" };
			bool[][] info = InfoTemplates.getTemplate(11);
			for (int x = 0; x < 11; x++)
				for (int y = 0; y < 11; y++)
					lines.AddRange(new[] { info[x][y] ? "1" : "0", "0", "0", "0", info[x][y] ? "0" : "1" });
			File.WriteAllLines(file, lines);
			Ui.Dialogs(() => Ui.Click(form, "mnuFileLoad"), Ui.FileName(file, "Open"));
			Assert.Equal(121, Ui.Cells(form).Length);

			Ui.Click(form, "mnuGameNewEasy");
			Assert.Equal(49, Ui.Cells(form).Length);
			// Solving this new board fills every white cell with its key, so the cells shown
			// belong to the current board.
			Ui.Click(form, "mnuGameSolve");
			Assert.All(Ui.Cells(form).Where(c => !c.Info), c => Assert.Equal(Board.keyValueArray[c.x][c.y], c.CellValue));
		}

		[Fact]
		public void ASavedGameLoadsBackWithItsEntriesAndTime()
		{
			Form1 form = Ui.Start();
			Ui.Click(form, "mnuGameNewEasy");
			InfoCell cell = Ui.Cells(form).First(c => !c.Info);
			Ui.Choose(cell, "5");
			// Setting the static counter directly gives the save a known time of 42.
			Ui.Set(typeof(Form1), "seconds", 42);
			string file = Path.Combine(Path.GetTempPath(), "saved.kro");
			File.Delete(file);
			Ui.Dialogs(() => Ui.Click(form, "mnuFileSave"), Ui.FileName(file, "Save"));
			// Assert.Equal later compares this jagged array with the loaded one element by
			// element.
			int[][] key = Board.keyValueArray;

			Ui.Click(form, "mnuGameNewEasy");
			Ui.Dialogs(() => Ui.Click(form, "mnuFileLoad"), Ui.FileName(file, "Open"));
			Assert.Equal(42, (int)Ui.Get(typeof(Form1), "seconds"));
			Assert.Equal(key, Board.keyValueArray);
			Assert.Equal(5, Ui.Cells(form).First(c => c.x == cell.x && c.y == cell.y).CellValue);
			Assert.Equal(49, Ui.Cells(form).Length);
		}

		[Fact]
		public void ABadGameFileIsReported()
		{
			Form1 form = Ui.Start();
			string file = Path.Combine(Path.GetTempPath(), "bad.kro");
			// The second line is not a number, so loading must fail; boxes[0] is the open dialog
			// and boxes[1] the error box.
			File.WriteAllText(file, "7\nnot a number\n");
			var boxes = Ui.Dialogs(() => Ui.Click(form, "mnuFileLoad"), Ui.FileName(file, "Open"), Ui.Ok);
			Assert.Contains("Failed to load game", boxes[1]);
		}

		[Fact]
		public void PauseHidesTheBoardAndStopsTheClockUntilResumed()
		{
			Form1 form = Ui.Start();
			Ui.Click(form, "mnuGameNewEasy");
			var timer = (Timer)Ui.Get(form, "timer1");
			var panel = (Panel)Ui.Get(form, "pausePanel");
			// The same item toggles: the first click hides the board behind the panel, stops the
			// timer and renames the item.
			Ui.Click(form, "mnuGamePause");
			Assert.True(panel.Visible);
			Assert.False(timer.Enabled);
			Assert.Equal("Resume game", ((MenuItem)Ui.Get(form, "mnuGamePause")).Text);
			Ui.Click(form, "mnuGamePause");
			Assert.False(panel.Visible);
			Assert.True(timer.Enabled);
		}

		[Fact]
		public void TheClockCountsSecondsAsHoursMinutesSeconds()
		{
			Form1 form = Ui.Start();
			Ui.Click(form, "mnuGameNewEasy");
			// 3724 seconds plus the one tick makes 3725, that is 1 hour, 2 minutes and 5 seconds.
			Ui.Set(typeof(Form1), "seconds", 3724);
			Ui.Call(form, "timer1_Tick", form, EventArgs.Empty);
			Assert.Equal("1:02:05", ((Label)Ui.Get(form, "lblTime")).Text);
		}

		[Fact]
		public void ReplayClearsTheEntriesAndRestartsTheClock()
		{
			Form1 form = Ui.Start();
			Ui.Click(form, "mnuGameNewEasy");
			InfoCell cell = Ui.Cells(form).First(c => !c.Info);
			Ui.Choose(cell, "3");
			Ui.Set(typeof(Form1), "seconds", 99);
			// Replay must clear the entry on the control and in the board, reset the clock to zero
			// and keep the game running.
			Ui.Click(form, "mnuGameReplay");
			Assert.Equal(0, cell.CellValue);
			Assert.Equal(0, Board.cellValueArray[cell.x][cell.y]);
			Assert.Equal("0:00:00", ((Label)Ui.Get(form, "lblTime")).Text);
			Assert.True(Running);
		}

		[Fact]
		public void SolveFillsTheSolutionAndStopsTheGame()
		{
			Form1 form = Ui.Start();
			Ui.Click(form, "mnuGameNewEasy");
			Ui.Click(form, "mnuGameSolve");
			Assert.False(Running);
			Assert.All(Ui.Cells(form).Where(c => !c.Info), c =>
			{
				Assert.Equal(Board.keyValueArray[c.x][c.y], c.CellValue);
				Assert.Equal(c.CellValue, Board.cellValueArray[c.x][c.y]);
			});
		}

		[Fact]
		public void AChosenSchemeAndHintLevelAreAppliedSavedAndReadAtTheNextStart()
		{
			Form1 form = Ui.Start();
			Ui.Dialogs(() => Ui.Click(form, "mnuSettingsColor"), f =>
			{
				ComboBox box = Ui.Find<ComboBox>(f).First();
				// Brick is chosen by its text, so the test does not depend on its position in the
				// list.
				box.SelectedIndex = box.Items.Cast<object>().ToList().FindIndex(i => i.ToString() == "Brick");
				Ui.Ok(f);
			});
			Ui.Dialogs(() => Ui.Click(form, "mnuSettingsHints"), f =>
			{
				Ui.Find<RadioButton>(f).First(r => r.Text == "Level 2").Checked = true;
				Ui.Ok(f);
			});
			string[] saved = File.ReadAllLines(Ui.Dir + "/settings.txt");
			Assert.Equal("Brick", saved[0]);
			Assert.Equal("2", saved[5]);
			Assert.Equal(Color.FromArgb(134, 16, 8).ToArgb(), InfoCell.colorValueCellText.Color.ToArgb());

			form.Dispose();
			// The static hint level and text brush are reset, so the values seen after the restart
			// can only come from the settings file.
			Ui.Set(typeof(Form1), "hintLevel", 0);
			InfoCell.colorValueCellText = new SolidBrush(Color.Black);
			form = Ui.Start();
			Assert.Equal("Brick", (string)Ui.Get(form, "currScheme"));
			Assert.Equal(2, (int)Ui.Get(typeof(Form1), "hintLevel"));
			Assert.Equal(Color.FromArgb(134, 16, 8).ToArgb(), InfoCell.colorValueCellText.Color.ToArgb());
		}

		[Fact]
		public void CancelledSettingsAreNotSaved()
		{
			Form1 form = Ui.Start();
			// Cancelling the colour dialog and closing the hints dialog without OK must both leave
			// the settings file unwritten.
			Ui.Dialogs(() => Ui.Click(form, "mnuSettingsColor"), f => Ui.Press(f, "Cancel"));
			Ui.Dialogs(() => Ui.Click(form, "mnuSettingsHints"), f => f.Close());
			Assert.False(File.Exists(Ui.Dir + "/settings.txt"));
		}

		[Fact]
		public void ClearHighscoresAsksFirst()
		{
			// Nine name and time pairs make 18 lines; answering No must leave them as they are.
			File.WriteAllLines(Ui.Dir + "/highscore.txt", Enumerable.Range(0, 9).SelectMany(i => new[] { "P" + i, "10" }));
			Form1 form = Ui.Start();
			Ui.Dialogs(() => Ui.Click(form, "mnuHighscoreClear"), f => Ui.Press(f, "No"));
			Assert.Equal("P0", File.ReadAllLines(Ui.Dir + "/highscore.txt")[0]);
			Ui.Dialogs(() => Ui.Click(form, "mnuHighscoreClear"), f => Ui.Press(f, "Yes"));
			string[] lines = File.ReadAllLines(Ui.Dir + "/highscore.txt");
			Assert.Equal(18, lines.Length);
			// After Yes the file holds the same 18 lines, each pair reset to <Name> and 0.
			Assert.Equal("<Name>", lines[0]);
			Assert.Equal("0", lines[1]);
		}

		[Fact]
		public void HelpAndAboutOpen()
		{
			Form1 form = Ui.Start();
			var texts = Ui.Dialogs(() => { Ui.Click(form, "mnuHelpHelp"); Ui.Click(form, "mnuHelpAbout"); }, f => f.Close(), f => f.Close());
			Assert.Contains("Help", texts[0]);
			Assert.Contains("About", texts[1]);
		}

		[Fact]
		public void SaveIsOfferedOnlyWhileAGameRuns()
		{
			Form1 form = Ui.Start();
			var save = (MenuItem)Ui.Get(form, "mnuFileSave");
			Ui.Click(form, "mnuGameNewEasy");
			// Save's Enabled is read only after mnuFile_Popup runs, as it would when the File menu
			// opens.
			Ui.Call(form, "mnuFile_Popup", form, EventArgs.Empty);
			Assert.True(save.Enabled);
			Ui.Click(form, "mnuGameSolve");
			Ui.Call(form, "mnuFile_Popup", form, EventArgs.Empty);
			Assert.False(save.Enabled);
		}
	}
}
