namespace Kakuro
{
	/// <summary>
	/// The edition switch read in Form1_Load. This is the trial edition: the demo check always runs.
	/// </summary>
	public class V
	{
		public const bool demo = true;
	}
}
