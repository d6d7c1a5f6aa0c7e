/*
 * Carries a person id plus two integers, length and index, on top of TaskInfoClass. Each is a
 * plain get/set property with no validation.
 */
using System.Diagnostics;
using System.Runtime.CompilerServices;

namespace HttpServer.Model
{
    public class TaskFaceDeleteByUpdateClass : TaskInfoClass
    {
        [CompilerGenerated]
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _personId;

        /// <summary>
        /// DebuggerBrowsable Never hides this field in debugger variable views, while the length
        /// property still shows the same value.
        /// </summary>
        [CompilerGenerated]
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private int _length;

        [CompilerGenerated]
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private int _index;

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

        public int length
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _length;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _length = value;
            }
        }

        /// <summary>
        /// Both length and index start at 0 and accept any int, negatives included, so any bounds
        /// check has to happen wherever they are read.
        /// </summary>
        public int index
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _index;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _index = value;
            }
        }
    }
}
