/*
 * Describes a record range over TaskInfoClass: a person id, start and end times as strings, and an
 * integer model. Each property only stores and returns its value.
 */
using System.Diagnostics;
using System.Runtime.CompilerServices;

namespace HttpServer.Model
{
    /// <summary>
    /// Has the same four members as TaskNewDeleteRecordsByUnixTimeClass, so edits to one shape must
    /// be repeated by hand in the other.
    /// </summary>
    public class TaskNewDeleteRecordsClass : TaskInfoClass
    {
        [CompilerGenerated]
        private string _personId;

        /// <summary>
        /// Start and end are free strings with no parsing, format check or ordering check; an end
        /// before the start is stored as given.
        /// </summary>
        [CompilerGenerated]
        private string _startTime;

        [CompilerGenerated]
        private string _endTime;

        /// <summary>
        /// Defaults to 0 and takes any int. The DebuggerBrowsable attribute hides the field, not
        /// the property, in debugger views.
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
