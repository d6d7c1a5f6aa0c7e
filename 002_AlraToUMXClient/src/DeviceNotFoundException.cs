/*
 * Exception whose message names the address where no device was found.
 */
using System;

namespace AlraTo.UMXClient
{
    public class DeviceNotFoundException: Exception
    {
        public DeviceNotFoundException(string address)
            :base("Unable to find device at " + address)
        {
        }
    }
}
