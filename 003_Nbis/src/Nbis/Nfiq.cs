/*
 * Declares an empty Nfiq class that has only a default constructor.
 */
namespace Nbis
{
	public class Nfiq
	{
		public Nfiq()
		{
		}
	}
}
