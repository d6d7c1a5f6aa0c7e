/*
 * Exception whose message reports the capture mode string that was rejected.
 */
using System;

namespace AlraTo.UMXClient
{
    public class InvalidCaptureModeException: Exception
    {
        public InvalidCaptureModeException(string captureMode)
            :base("Invalid capture mode " + captureMode)
        {
        }
    }
}
