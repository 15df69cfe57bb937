/*
 * Checks the game rules without clicking through the window: the hint filter in
 * Form1.getValidNumbers on a hand-built board, the digit sets of HintLevel3Helper, the boards
 * built from each template, and highscore ranking in checkHigh. The tests set Form1's static
 * board, hintLevel, seconds and highscore fields directly. EachHintLevelNarrowsTheDigitsOffered
 * therefore puts hintLevel back to 0 in finally.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace Kakuro.Tests
{
	public class RulesTests
	{
		/// <summary>Every cell info except a 2x2 block: row sums 4 and 16, column sums 10 and 10.</summary>
		static Board Small()
		{
			var b = new Board(7);
			for (int x = 0; x < 7; x++)
				for (int y = 0; y < 7; y++)
				{
					// Only (1,1), (2,1), (1,2) and (2,2) stay white; row 1 must sum to 4, which
					// only 1 and 3 make.
					b.infoArray[x][y] = !((x == 1 || x == 2) && (y == 1 || y == 2));
					b.cellValueArray[x][y] = b.valueDownArray[x][y] = b.valueRightArray[x][y] = 0;
				}
			b.valueRightArray[0][1] = 4;
			b.valueRightArray[0][2] = 16;
			b.valueDownArray[1][0] = 10;
			b.valueDownArray[2][0] = 10;
			return b;
		}

		static string Allowed(int level)
		{
			Ui.Set(typeof(Form1), "hintLevel", level);
			return Form1.getValidNumbers(1, 1);
		}

		[Fact]
		public void EachHintLevelNarrowsTheDigitsOffered()
		{
			Form1.board = Small();
			try
			{
				Assert.Equal("123456789", Allowed(0));
				Assert.Equal("123456789", Allowed(1));
				// Level 2 narrows the digits to 1234; level 3 leaves only the digits of the one
				// two-digit set summing to 4.
				Assert.Equal("1234", Allowed(2));
				Assert.Equal("13", Allowed(3));
				// With 3 in the row, level 1 drops 3 as a repeat, and levels 2 and 3 leave only 1,
				// which completes 4.
				Form1.board.cellValueArray[2][1] = 3;
				Assert.Equal("12456789", Allowed(1));
				Assert.Equal("1", Allowed(2));
				Assert.Equal("1", Allowed(3));
				Form1.board.cellValueArray[1][2] = 9;
				Assert.Equal("1", Allowed(3));
				// An info cell takes no digit at all.
				Assert.Equal("", Form1.getValidNumbers(0, 0));
			}
			finally { Ui.Set(typeof(Form1), "hintLevel", 0); }
		}

		[Fact]
		public void DigitSetsAreListedByLengthAndSum()
		{
			// getPossibles takes a length and a sum and lists digit sets in ascending order; it
			// returns null when none exists, since two distinct digits reach at most 17 and ten
			// cannot be distinct.
			Assert.Equal(new[] { "13" }, HintLevel3Helper.getPossibles(2, 4));
			Assert.Equal(new[] { "124" }, HintLevel3Helper.getPossibles(3, 7));
			Assert.Null(HintLevel3Helper.getPossibles(2, 18));
			Assert.Null(HintLevel3Helper.getPossibles(10, 45));
		}

		[Theory]
		[InlineData(7)]
		[InlineData(9)]
		[InlineData(11)]
		public void TemplatesGiveBoardsWhoseCluesMatchARepeatFreeSolution(int size)
		{
			bool[][] t = InfoTemplates.getTemplate(size);
			// Each call builds a new array, so callers may change theirs.
			Assert.NotSame(t, InfoTemplates.getTemplate(size));
			Assert.True(t.SelectMany(c => c).Count(i => i) > 14);
			var b = new Board(size);
			for (int x = 0; x < size; x++)
				for (int y = 0; y < size; y++)
				{
					// Row 0 and column 0 must be info cells everywhere.
					Assert.True(t[x][0] && t[0][y]);
					if (!t[x][y]) continue;
					Assert.Equal(0, b.keyValueArray[x][y]);
					var right = Enumerable.Range(x + 1, size - x - 1).TakeWhile(i => !t[i][y]).Select(i => b.keyValueArray[i][y]).ToList();
					var down = Enumerable.Range(y + 1, size - y - 1).TakeWhile(i => !t[x][i]).Select(i => b.keyValueArray[x][i]).ToList();
					foreach (var run in new[] { right, down })
					{
						// A run has no cells or 2 to 9 distinct digits from 1 to 9.
						Assert.True(run.Count <= 9 && run.Count != 1);
						Assert.Equal(run.Count, run.Distinct().Count());
						Assert.All(run, d => Assert.InRange(d, 1, 9));
					}
					Assert.Equal(right.Sum(), b.valueRightArray[x][y]);
					Assert.Equal(down.Sum(), b.valueDownArray[x][y]);
				}
		}

		[Fact]
		public void AFasterTimeIsRankedAboveSlowerOnesAndAnEqualOneBelow()
		{
			Type f = typeof(Form1);
			Form1.board = new Board(7);
			Ui.Set(f, "hsE1time", 100); Ui.Set(f, "hsE1name", "A");
			Ui.Set(f, "hsE2time", 200); Ui.Set(f, "hsE2name", "B");
			Ui.Set(f, "hsE3time", 0); Ui.Set(f, "hsE3name", "<Name>");
			Ui.Set(f, "seconds", 150);
			Action<Form> name = d => { Ui.Find<TextBox>(d).First().Text = "C"; d.Close(); };
			// 150 lies between 100 and 200, so C goes second, B moves to third and the slot with
			// time 0 drops off.
			Ui.Dialogs(() => Assert.True((bool)Ui.Call(f, "checkHigh")), name);
			Assert.Equal(new object[] { "A", 100, "C", 150, "B", 200 },
				new[] { "hsE1name", "hsE1time", "hsE2name", "hsE2time", "hsE3name", "hsE3time" }.Select(n => Ui.Get(f, n)));

			// A time of 200 ties the last entry and ranks below it, so no name is asked for.
			Ui.Set(f, "seconds", 200);
			Ui.Dialogs(() => Assert.False((bool)Ui.Call(f, "checkHigh")));
			// 50 beats every entry, goes first, and pushes B at 200 off the list.
			Ui.Set(f, "seconds", 50);
			Ui.Dialogs(() => Assert.True((bool)Ui.Call(f, "checkHigh")), name);
			Assert.Equal(new object[] { "C", 50, "A", 100, "C", 150 },
				new[] { "hsE1name", "hsE1time", "hsE2name", "hsE2time", "hsE3name", "hsE3time" }.Select(n => Ui.Get(f, n)));
		}
	}
}
