/*
 * Exception for rejected operation requests; inside this namespace it hides
 * System.InvalidOperationException.
 */
using System;

namespace AlraTo.UMXClient
{
    public class InvalidOperationException: Exception
    {
        public InvalidOperationException(string description)
            :base("Invalid operation request: " + description)
        {
        }
    }
}
