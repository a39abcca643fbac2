namespace Nbis
{
	public class Segment
	{
		private int dt;

		private int du;

		private int dv;

		private int dw;

		private float dx;

		public int Width
		{
			get
			{
				int result = dt;
				return result;
			}
			set
			{
				dt = value;
			}
		}

		public int Height
		{
			get
			{
				int result = du;
				return result;
			}
			set
			{
				du = value;
			}
		}

		public int OriginX
		{
			get
			{
				int result = dv;
				return result;
			}
			set
			{
				dv = value;
			}
		}

		public int OriginY
		{
			get
			{
				int result = dw;
				return result;
			}
			set
			{
				dw = value;
			}
		}

		public float Rotation
		{
			get
			{
				float result = dx;
				return result;
			}
			set
			{
				dx = value;
			}
		}
	}
}
