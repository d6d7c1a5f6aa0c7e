/*
 * Holds three int display switches that match the same-named fields of SetConfigParam.
 */
using System;
using System.Runtime.CompilerServices;

namespace UniversalOfflineSDK
{
	[Serializable]
	public class WidgetConfigParam
	{
		public int showIp;

		public int showDeviceKey;

		public int showPeopleNum;

		[MethodImpl(MethodImplOptions.NoInlining)]
		public WidgetConfigParam()
		{
			// The explicit zeros equal the int default, so a new instance matches a fresh
			// SetConfigParam.
			showIp = 0;
			showDeviceKey = 0;
			showPeopleNum = 0;
		}
	}
}
