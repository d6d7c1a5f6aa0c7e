/*
 * Adds only a person id string to TaskInfoClass. The property starts null and stores any value,
 * null or empty included.
 */
using System.Runtime.CompilerServices;

namespace HttpServer.Model
{
    public class TaskfaceDeletePersonClass : TaskInfoClass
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
