/*
 * Holds segmentation settings: whether the print is inked, whether rotation is permitted, and
 * which fingers to target. All are settable properties with no checks.
 */
namespace Nbis
{
	public class SegmenterParameters
	{
		private bool isInked;

		private bool permitRotation;

		private Finger targetFingers;

		public bool IsInked
		{
			get
			{
				return isInked;
			}
			set
			{
				isInked = value;
			}
		}

		public bool PermitRotation
		{
			get
			{
				return permitRotation;
			}
			set
			{
				permitRotation = value;
			}
		}

		public Finger TargetFingers
		{
			get
			{
				return targetFingers;
			}
			set
			{
				targetFingers = value;
			}
		}
	}
}
