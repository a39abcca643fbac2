namespace Nbis
{
	public enum Finger
	{
	}
}
