using System;

namespace Nbis
{
	public class NbisException : ApplicationException
	{
		private int dy;

		public NbisException(int errorCode, string message)
			: base(message)
		{
			ErrorCode = errorCode;
		}

		public int ErrorCode
		{
			get
			{
				int result = dy;
				return result;
			}
			set
			{
				dy = value;
			}
		}
	}
}
