/*
 * Exception whose message reports the serial number string that was rejected as invalid.
 */
using System;

namespace AlraTo.UMXClient
{
    public class InvalidSerialNumberException: Exception
    {
        public InvalidSerialNumberException(string serialNumber)
            :base("Invalid serial number " + serialNumber)
        {
        }
    }
}
