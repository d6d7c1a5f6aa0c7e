/*
 * Holds a flat set of device settings as public fields on one serializable object, with no logic
 * of its own. Most values are int switches or mode codes, and many settings come as a pair: a
 * …Type int and a matching …Content string. A caller fills in the fields it needs and reads them
 * back directly.
 */
using System;
using System.Runtime.CompilerServices;

namespace UniversalOfflineSDK
{
	/// <summary>
	/// [Serializable] lets serializers that honor the attribute write and read every public field,
	/// so renaming or retyping a field changes the serialized form.
	/// </summary>
	[Serializable]
	public class SetConfigParam
	{
		/// <summary>
		/// recModeFaceEnable and the other rec* fields share names with SetIdentifyModelParam
		/// properties, but this class sets no defaults: a new instance holds 0 here, where that
		/// class starts at 2.
		/// </summary>
		public int recModeFaceEnable;

		public int identifyScores;

		public int multiplayerDetection;

		public int recModeCardEnable;

		public int recModeCardIntf;

		public int recModeCardHardware;

		public int recModeCardPhoto;

		public int recModeCardFaceEnable;

		public int recDoubleValue;

		public int recModeCardFaceIntf;

		public int recModeCardFaceHardware;

		public int recModeIdcardFaceEnable;

		public int recCardFaceValue;

		public int recModeIdcardFaceIntf;

		public int recModeIdcardFaceHardware;

		public int ttsModType;

		public string ttsModContent;

		public int displayModType;

		public string displayModContent;

		public int recSucDisplayText2Type;

		public string recSucDisplayText2Content;

		public int comModType;

		public string comModContent;

		public int recSucWiegandType;

		public string recSucWiegandContent;

		public int isOpenRelay;

		/// <summary>
		/// Unlike the camelCase fields around it, WiegandContent starts with a capital letter, so
		/// any name-based mapping must use it exactly as written.
		/// </summary>
		public string WiegandContent;

		public int recStrangerType;

		public int recStrangerTimesThreshold;

		public int ttsModStrangerType;

		public string ttsModStrangerContent;

		public int displayModStrangerType;

		public string displayModStrangerContent;

		/// <summary>
		/// serialOutMode, serialOutContent and relaySwitch repeat fields of SetStrangerOutInfoParam
		/// with the same names and types. Here they start as 0 and null; there they start as 0 and
		/// an empty string.
		/// </summary>
		public int serialOutMode;

		public string serialOutContent;

		public int recFailWiegandType;

		public string recFailWiegandContent;

		public int relaySwitch;

		public int recNoPerTtsModeType;

		public string recNoPerTtsModeContent;

		public int recNoPerDisplayText1Type;

		public string recNoPerDisplayText1Content;

		public int recNoPerDisplayText2Type;

		public string recNoPerDisplayText2Content;

		public int recNoPerComModeType;

		public string recNoPerComModeContent;

		public int recNoPerWiegandType;

		public string recNoPerWiegandContent;

		public int recNoPerRelayType;

		public int saveIdentifyTime;

		public int recRank;

		public int identifyDistance;

		public int delayTimeForCloseDoor;

		public int whitelist;

		public string applicationName;

		public string companyName;

		public int scrDisplayText1Type;

		public string scrDisplayText1Content;

		public int scrDisplayText2Type;

		public string scrDisplayText2Content;

		/// <summary>
		/// showIp, showDeviceKey and showPeopleNum match WidgetConfigParam field for field.
		/// </summary>
		public int showIp;

		public int showDeviceKey;

		public int showPeopleNum;

		public int wgInputType;

		public int wgInputContentType;

		public int isSimilarEnable;

		public int isRecognitionOpen;

		public int recSucSaveSpotImage;

		public int recFailSaveSpotImage;

		public int recNoPerSaveSpotImage;

		/// <summary>
		/// The constructor sets nothing, so every int starts at 0 and every string at null, and
		/// code that reads a …Content string must allow for null.
		/// </summary>
		[MethodImpl(MethodImplOptions.NoInlining)]
		public SetConfigParam()
		{
		}
	}
}
