/*
 * Holds an ssId, a password, a DHCP switch and static address strings in one serializable object.
 */
using System;
using System.Runtime.CompilerServices;

namespace UniversalOfflineSDK
{
	[Serializable]
	public class SetWifiParam
	{
		public string ssId;

		public string pwd;

		public bool isDHCPMod;

		public string ip;

		public string gateway;

		public string dns;

		public string subnetMask;

		[MethodImpl(MethodImplOptions.NoInlining)]
		public SetWifiParam()
		{
			// Every string starts empty, not null, and isDHCPMod starts false, unlike the int 1 in
			// SetNetInfoParam.
			ssId = string.Empty;
			pwd = string.Empty;
			isDHCPMod = false;
			ip = string.Empty;
			gateway = string.Empty;
			dns = string.Empty;
			subnetMask = string.Empty;
		}
	}
}
