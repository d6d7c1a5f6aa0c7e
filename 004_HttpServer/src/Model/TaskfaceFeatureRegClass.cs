/*
 * Bundles a person id, a face id, a feature string, a feature key and a version string on top of
 * TaskInfoClass. All five are strings behind plain properties. Nothing parses them or checks that
 * they agree with each other.
 */
using System.Runtime.CompilerServices;

namespace HttpServer.Model
{
    public class TaskfaceFeatureRegClass : TaskInfoClass
    {
        [CompilerGenerated]
        private string _personId;

        [CompilerGenerated]
        private string _faceId;

        /// <summary>
        /// The feature is kept as text; nothing here converts it or checks its length.
        /// </summary>
        [CompilerGenerated]
        private string _feature;

        /// <summary>
        /// featureKey is stored separately from feature, and nothing links the two; setting one
        /// leaves the other unchanged.
        /// </summary>
        [CompilerGenerated]
        private string _featureKey;

        [CompilerGenerated]
        private string _sdkVersion;

        public string personId
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _personId;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _personId = value;
            }
        }

        public string faceId
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _faceId;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _faceId = value;
            }
        }

        public string feature
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _feature;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _feature = value;
            }
        }

        public string featureKey
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _featureKey;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _featureKey = value;
            }
        }

        /// <summary>
        /// The public name is SDKVersion, in upper case, while its field is _sdkVersion, unlike the
        /// lowercase names of the other properties. Anything matching names by exact case sees
        /// SDKVersion.
        /// </summary>
        public string SDKVersion
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _sdkVersion;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _sdkVersion = value;
            }
        }
    }
}
