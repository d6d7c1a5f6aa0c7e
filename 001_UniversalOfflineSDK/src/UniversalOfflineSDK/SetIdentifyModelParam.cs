/*
 * Holds eighteen int settings as auto-properties, and the constructor gives every one a default,
 * so a new instance is usable without setting anything. Many names match fields in SetConfigParam,
 * but there they are bare fields that start at 0.
 */
using System;
using System.Runtime.CompilerServices;

namespace UniversalOfflineSDK
{
	/// <summary>
	/// Serializable, so the state of all eighteen properties travels with the object through
	/// serializers that honor the attribute.
	/// </summary>
	[Serializable]
	public class SetIdentifyModelParam
	{
		/// <summary>
		/// Each accessor is marked NoInlining, which only keeps the JIT from inlining it. Values
		/// are stored and returned unchanged with no checks, so any int, including a negative one,
		/// is accepted.
		/// </summary>
		public int recModeFaceEnable
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int repeatRegEnable
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		/// <summary>
		/// regInterval defaults to 2000, far above the other defaults, which run from 1 to 60. No
		/// unit is attached to it in this class.
		/// </summary>
		public int regInterval
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int recModeCardEnable
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int recModeCardIntf
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int recModeCardHardware
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int recModeCardFaceEnable
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int recDoubleValue
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int recModeCardFaceIntf
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int recModeCardFaceHardware
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int recModeIdcardFaceEnable
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int recCardFaceValue
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int recModeIdcardFaceIntf
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int recModeIdcardFaceHardware
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int recModeDOBEnable
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int recModePasswordEnable
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int recModeQREnable
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public int recDisplayImageMode
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		/// <summary>
		/// The values assigned here are what a caller gets for any property left unset. For
		/// example, a new object reports recModeCardIntf as 2 and recModeIdcardFaceIntf as 3, so
		/// changing a line here changes every caller that relies on defaults.
		/// </summary>
		[MethodImpl(MethodImplOptions.NoInlining)]
		public SetIdentifyModelParam()
		{
			recModeFaceEnable = 2;
			repeatRegEnable = 1;
			regInterval = 2000;
			recModeCardEnable = 2;
			recModeCardIntf = 2;
			recModeCardHardware = 1;
			recModeCardFaceEnable = 1;
			// recDoubleValue starts at 60 and recCardFaceValue at 30. Both are plain ints with no
			// range check.
			recDoubleValue = 60;
			recModeCardFaceIntf = 2;
			recModeCardFaceHardware = 1;
			recModeIdcardFaceEnable = 1;
			recCardFaceValue = 30;
			recModeIdcardFaceIntf = 3;
			recModeIdcardFaceHardware = 2;
			recModeDOBEnable = 1;
			recModePasswordEnable = 2;
			recModeQREnable = 1;
			recDisplayImageMode = 1;
		}
	}
}
