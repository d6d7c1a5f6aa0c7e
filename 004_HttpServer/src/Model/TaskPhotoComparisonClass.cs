/*
 * Carries two images, img1 and img2, as strings on top of TaskInfoClass. Nothing checks their
 * content or that both are set.
 */
using System.Runtime.CompilerServices;

namespace HttpServer.Model
{
    public class TaskPhotoComparisonClass : TaskInfoClass
    {
        [CompilerGenerated]
        private string _img1;

        /// <summary>
        /// img2 is independent of img1, and either may stay null.
        /// </summary>
        [CompilerGenerated]
        private string _img2;

        public string img1
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _img1;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _img1 = value;
            }
        }

        public string img2
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return _img2;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set
            {
                _img2 = value;
            }
        }
    }
}
