/*
 * Adds one settable face id string to TaskInfoClass. It starts null, and the setter stores any
 * value, null or empty included.
 */
using System.Runtime.CompilerServices;

namespace HttpServer.Model
{
    public class TaskFaceDeleteClass : TaskInfoClass
    {
        [CompilerGenerated]
        private string _faceId;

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
    }
}
