using System.Drawing;

namespace Kakuro
{
	/// <summary>
	/// A named set of colors used to draw the board.
	/// </summary>
	public class ColorScheme
	{
		/// <summary>
		/// Drawing maps this to value-cell text; backColor is used for info-cell lines and text.
		/// </summary>
		public Color foreColor;
		public Color backColor;
		public Color gridColor;
		public string name;

		public ColorScheme(Color foreColor, Color backColor, Color gridColor, string name)
		{
			this.foreColor = foreColor;
			this.backColor = backColor;
			this.gridColor = gridColor;
			this.name = name;
		}

		/// <summary>
		/// The combo box shows this text, and ColorSchemeForm matches it against the saved scheme
		/// name.
		/// </summary>
		public override string ToString()
		{
			return name;
		}
	}
}
