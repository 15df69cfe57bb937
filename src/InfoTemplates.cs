namespace Kakuro
{
	/// <summary>
	/// The info-cell layouts for 7x7, 9x9 and 11x11 boards. Row 0 and column 0 are all info
	/// cells, every run follows an info cell, is 2 to 9 cells long, and no cell has more than 8
	/// cells before it in its two runs, so Board.initBoard never dead-ends.
	/// </summary>
	public class InfoTemplates
	{
		private static readonly string[] layout7 = {
			"#######",
			"#..##..",
			"#...#..",
			"##....#",
			"#....##",
			"#..#...",
			"#..##.."};

		private static readonly string[] layout9 = {
			"#########",
			"#..##...#",
			"#...#....",
			"##...#...",
			"#..#...##",
			"#...#...#",
			"##..#...#",
			"#...#...#",
			"#..##...#"};

		private static readonly string[] layout11 = {
			"###########",
			"##....##...",
			"#.....#....",
			"#....#.....",
			"#...#.....#",
			"#..#.....##",
			"###.....#..",
			"##.....#...",
			"#.....#....",
			"#....#.....",
			"#...##....#"};

		/// <summary>
		/// Returns a new array on every call, indexed [x = column][y = row], true for an info cell.
		/// Sizes other than 7, 9 and 11 get a board of info cells only.
		/// </summary>
		public static bool[][] getTemplate(int size)
		{
			string[] rows = null;
			if(size == 7) rows = layout7;
			else if(size == 9) rows = layout9;
			else if(size == 11) rows = layout11;

			bool[][] template = new bool[size][];
			for(int x = 0; x < size; x++)
			{
				template[x] = new bool[size];
				for(int y = 0; y < size; y++)
				{
					template[x][y] = rows == null || rows[y][x] == '#';
				}
			}
			return template;
		}
	}
}
