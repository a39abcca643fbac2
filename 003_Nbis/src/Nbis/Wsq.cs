namespace Nbis
{
	public class Wsq
	{
		public Wsq()
		{
		}
	}
}
