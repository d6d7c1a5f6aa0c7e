/*
 * Holds the inputs of one face task on top of what TaskInfoClass carries: a person id, a face id,
 * an image given as a url string or as base64 text, and a flag. It does no checking, because every
 * property only reads or writes its own field. A caller therefore decides which fields matter for
 * a given task.
 */
using System.Runtime.CompilerServices;

namespace HttpServer.Model
{
    public class TaskFaceClass : TaskInfoClass
    {
        [CompilerGenerated]
        private string _personId;

        [CompilerGenerated]
        private string _faceId;

        [CompilerGenerated]
        private string _url;

        [CompilerGenerated]
        private string _base64;

        /// <summary>
        /// Defaults to false, so a task whose flag is never set takes the false path wherever it is
        /// read.
        /// </summary>
        [CompilerGenerated]
        private bool _isEasyWay;

        public string personId
        {
            // NoInlining keeps each accessor a real method call that the JIT never folds into its
            // caller. The same attribute sits on every accessor in these model classes.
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

        /// <summary>
        /// Nothing ties url to base64: both may be set or both left null, and this class does not
        /// pick one.
        /// </summary>
        public string url
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _url;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _url = value;
            }
        }

        public string base64
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _base64;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _base64 = value;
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
