/*
 * Holds a person id, a face id, an image as base64 text and a flag on top of TaskInfoClass. Each
 * is a plain property over its own field, with no checks between them.
 */
using System.Runtime.CompilerServices;

namespace HttpServer.Model
{
    public class TaskFaceUpdateClass : TaskInfoClass
    {
        [CompilerGenerated]
        private string _personId;

        [CompilerGenerated]
        private string _faceId;

        /// <summary>
        /// Kept as the string it is given; nothing here decodes it or checks that it is valid
        /// base64.
        /// </summary>
        [CompilerGenerated]
        private string _imgBase64;

        /// <summary>
        /// Starts false. Unlike TaskFaceClass, this type has only the base64 image field and no
        /// url.
        /// </summary>
        [CompilerGenerated]
        private bool _isEasyWay;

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

        public string imgBase64
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _imgBase64;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _imgBase64 = value;
            }
        }

        public bool isEasyWay
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _isEasyWay;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _isEasyWay = value;
            }
        }
    }
}
