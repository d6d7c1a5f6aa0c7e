/*
 * Extends TaskInfoClass with a single person id string, stored and returned unchanged. It stays
 * null until a caller sets it.
 */
using System.Runtime.CompilerServices;

namespace HttpServer.Model
{
    public class TaskFaceTakeImgClass : TaskInfoClass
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
