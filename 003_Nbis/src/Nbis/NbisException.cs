/*
 * An exception that carries the integer status code from a failed native NBIS call, alongside a
 * readable message.
 */
using System;

namespace Nbis
{
	public class NbisException : ApplicationException
	{
		private int errorCode;

		public NbisException(int errorCode, string message)
			: base(message)
		{
			ErrorCode = errorCode;
		}

		public int ErrorCode
		{
			get
			{
				return errorCode;
			}
			set
			{
				errorCode = value;
			}
		}
	}
}
