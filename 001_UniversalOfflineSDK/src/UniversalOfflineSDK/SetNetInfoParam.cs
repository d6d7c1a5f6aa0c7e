/*
 * Holds an int DHCP flag and four address strings for network settings.
 */
using System;
using System.Runtime.CompilerServices;

namespace UniversalOfflineSDK
{
	[Serializable]
	public class SetNetInfoParam
	{
		public int isDHCPMod;

		public string ip;

		public string gateway;

		public string DNS;

		public string subnetMask;

		[MethodImpl(MethodImplOptions.NoInlining)]
		public SetNetInfoParam()
		{
			// Defaults are 1 and empty strings, never null; in SetWifiParam the same flag is a
			// bool.
			isDHCPMod = 1;
			ip = string.Empty;
			gateway = string.Empty;
			DNS = string.Empty;
			subnetMask = string.Empty;
		}
	}
}
