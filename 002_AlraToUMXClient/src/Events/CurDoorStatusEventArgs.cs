namespace AlraTo.UMXClient.Events
{
    /// <summary>
    /// Represents Current Door Status.
    /// </summary>
    internal class CurDoorStatusEventArgs
    {
        /// <summary>
        /// Property represents door senser.
        /// </summary>
        public int DoorSensor
        {
            // These values are copied straight from the door status response by the monitor
            // thread.
            get;
            set;
        }

        /// <summary>
        /// Property represents relay.
        /// </summary>
        public int Relay
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents RTE.
        /// </summary>
        public int RTE
        {
            get;
            set;
        }

        /// <summary>
        /// Property represents tamper.
        /// </summary>
        public int Tamper
        {
            get;
            set;
        }
    }
}
