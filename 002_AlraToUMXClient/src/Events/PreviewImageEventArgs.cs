/*
 * Wraps a single settable FaceIrisCapture so it can be handed on as one object.
 */
using AlraTo.UMXClient.Entities;

namespace AlraTo.UMXClient.Events
{
	public class PreviewImageEventArgs
	{
        public FaceIrisCapture FaceIrisCapture
        {
            get;
            set;
        }
	}
}
