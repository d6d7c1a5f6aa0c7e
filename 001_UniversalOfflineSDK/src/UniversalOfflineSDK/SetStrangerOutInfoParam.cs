/*
 * Holds relay, serial-output and weigen settings, each starting at 0 or an empty string.
 */
using System;
using System.Runtime.CompilerServices;

namespace UniversalOfflineSDK
{
	[Serializable]
	public class SetStrangerOutInfoParam
	{
		public int relaySwitch;

		public int serialOutMode;

		public string serialOutContent;

		public string weigenContent;

		[MethodImpl(MethodImplOptions.NoInlining)]
		public SetStrangerOutInfoParam()
		{
			// These names also appear in SetConfigParam, which leaves its strings null instead.
			relaySwitch = 0;
			serialOutMode = 0;
			serialOutContent = string.Empty;
			weigenContent = string.Empty;
		}
	}
}
