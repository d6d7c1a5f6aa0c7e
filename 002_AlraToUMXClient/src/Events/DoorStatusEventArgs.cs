namespace AlraTo.UMXClient.Events
{
    /// <summary>
    /// Represents Door Status.
    /// </summary>
    public class DoorStatusEventArgs
    {
        /// <summary>
        /// Property represents door senser.
        /// </summary>
        public int DoorSensor
        {
            // The properties are declared in a different order from CurDoorStatusEventArgs, so
            // copy them by name.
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
        /// Property represents relay.
        /// </summary>
        public int Relay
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
