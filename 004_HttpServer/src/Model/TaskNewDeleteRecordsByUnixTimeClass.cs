/*
 * Describes a record range over TaskInfoClass: a person id, a start time and an end time kept as
 * strings, and an integer model. Every property is a bare field read or write.
 */
using System.Diagnostics;
using System.Runtime.CompilerServices;

namespace HttpServer.Model
{
    /// <summary>
    /// Its members match TaskNewDeleteRecordsClass one for one. A change to either shape is not
    /// carried to the other.
    /// </summary>
    public class TaskNewDeleteRecordsByUnixTimeClass : TaskInfoClass
    {
        [CompilerGenerated]
        private string _personId;

        /// <summary>
        /// The times are strings, so this class does no parsing and no check that start comes
        /// before end. Their format is whatever was assigned.
        /// </summary>
        [CompilerGenerated]
        private string _startTime;

        [CompilerGenerated]
        private string _endTime;

        /// <summary>
        /// Starts at 0 and accepts any int. DebuggerBrowsable Never hides only this field, not the
        /// model property, from debugger views.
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
