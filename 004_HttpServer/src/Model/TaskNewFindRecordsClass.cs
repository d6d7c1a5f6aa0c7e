/*
 * Describes a record query over TaskInfoClass: a person id, start and end times as strings, an
 * order string, and three integers named length, index and model. Every property is a bare field
 * read or write. The object takes whatever values it is given and leaves all checks to the code
 * that reads it.
 */
using System.Diagnostics;
using System.Runtime.CompilerServices;

namespace HttpServer.Model
{
    /// <summary>
    /// It has the four members of the delete-record classes plus order, length and index.
    /// </summary>
    public class TaskNewFindRecordsClass : TaskInfoClass
    {
        [CompilerGenerated]
        private string _personId;

        /// <summary>
        /// Start and end stay unparsed strings. Nothing checks their format or that start precedes
        /// end, and both are null until set.
        /// </summary>
        [CompilerGenerated]
        private string _startTime;

        [CompilerGenerated]
        private string _endTime;

        /// <summary>
        /// order is free text with no fixed set of allowed values here, and null is its default.
        /// </summary>
        [CompilerGenerated]
        private string _order;

        /// <summary>
        /// length and index both start at 0 and take any int, negatives included. No relation
        /// between them is enforced; for example, an index of 5 with a length of 0 is stored as is.
        /// </summary>
        [CompilerGenerated]
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private int _length;

        [CompilerGenerated]
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private int _index;

        /// <summary>
        /// model starts at 0 like the other integers, so an unset model cannot be told apart from
        /// an explicit 0.
        /// </summary>
        [CompilerGenerated]
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private int _model;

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

        public string startTime
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _startTime;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _startTime = value;
            }
        }

        public string endTime
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _endTime;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _endTime = value;
            }
        }

        public string order
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _order;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _order = value;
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

        public int model
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _model;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _model = value;
            }
        }
    }
}
