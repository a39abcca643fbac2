/*
 * Declares an empty Segmentation class that has only a default constructor.
 */
namespace Nbis
{
	public class Segmentation
	{
		public Segmentation()
		{
		}
	}
}
