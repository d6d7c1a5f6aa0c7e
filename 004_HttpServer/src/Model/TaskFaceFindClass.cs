/*
 * Adds one settable person id string to TaskInfoClass with no validation, so an unset request
 * leaves personId null rather than empty.
 */
using System.Runtime.CompilerServices;

namespace HttpServer.Model
{
    public class TaskFaceFindClass : TaskInfoClass
    {
        [CompilerGenerated]
        private string _personId;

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
    }
}
