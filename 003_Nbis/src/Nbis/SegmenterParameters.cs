using System.Runtime.InteropServices;

namespace Nbis
{
	public class SegmenterParameters
	{
		private bool dq;

		private bool dr;

		private Finger ds;

		public bool IsInked
		{
			[return: MarshalAs(UnmanagedType.U1)]
			get
			{
				bool result = dq;
				return result;
			}
			[param: MarshalAs(UnmanagedType.U1)]
			set
			{
				dq = value;
			}
		}

		public bool PermitRotation
		{
			[return: MarshalAs(UnmanagedType.U1)]
			get
			{
				bool result = dr;
				return result;
			}
			[param: MarshalAs(UnmanagedType.U1)]
			set
			{
				dr = value;
			}
		}

		public Finger TargetFingers
		{
			get
			{
				Finger result = ds;
				return result;
			}
			set
			{
				ds = value;
			}
		}
	}
}
