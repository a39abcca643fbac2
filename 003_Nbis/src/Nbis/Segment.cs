/*
 * Holds the size, origin and rotation of one segment as settable properties with no validation.
 * All values default to zero, and no units are enforced.
 */
namespace Nbis
{
	public class Segment
	{
		private int width;

		private int height;

		private int originX;

		private int originY;

		/// <summary>
		/// Stored as a float, unlike the integer size and origin fields.
		/// </summary>
		private float rotation;

		public int Width
		{
			get
			{
				return width;
			}
			set
			{
				width = value;
			}
		}

		public int Height
		{
			get
			{
				return height;
			}
			set
			{
				height = value;
			}
		}

		public int OriginX
		{
			get
			{
				return originX;
			}
			set
			{
				originX = value;
			}
		}

		public int OriginY
		{
			get
			{
				return originY;
			}
			set
			{
				originY = value;
			}
		}

		public float Rotation
		{
			get
			{
				return rotation;
			}
			set
			{
				rotation = value;
			}
		}
	}
}
