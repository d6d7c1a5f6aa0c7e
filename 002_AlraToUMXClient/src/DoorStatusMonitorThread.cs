/*
 * Polls the door state on a background thread until cancelled. Each pass calls
 * ConfigOperations.GetDoorStatus. A non-null reply has its sensor, relay, tamper and RTE values
 * copied into a CurDoorStatusEventArgs, and CurDoorStatus is raised on the worker thread. The loop
 * then sleeps for the interval. Cancellation is checked once per pass, so stopping can lag by one
 * interval plus the time the call takes.
 */
using AlraTo.UMXClient.Events;
using AlraTo.UMXClient.Operations;
using System.ComponentModel;

namespace AlraTo.UMXClient
{
    /// <summary>
    /// Class represents DoorStatusMonitorThread.
    /// </summary>
    internal class DoorStatusMonitorThread : BackgroundWorker
    {
        #region Singletons

        private ConfigOperations _configOperations;
        private string _serialNumber;
        /// <summary>
        /// This is passed to Thread.Sleep. 0 only yields the time slice, -1 blocks forever, and
        /// other negative values throw.
        /// </summary>
        private int _timeInterval;

        #endregion

        #region Events

        internal delegate void CurDoorStatusEventHandler(CurDoorStatusEventArgs curDoorStatusEventArgs);

        internal event CurDoorStatusEventHandler CurDoorStatus;

        #endregion

        #region Constructors

        /// <summary>
        /// Create an instance of <see cref="DoorStatusMonitorThread"/>.
        /// </summary>
        /// <param name="configOperations">ConfigOperations.</param>
        /// <param name="serialNumber">serial number.</param>
        /// <param name="timeInterval">polling interval in milliseconds.</param>
        internal DoorStatusMonitorThread(ConfigOperations configOperations, string serialNumber, int timeInterval)
        {
            _configOperations = configOperations;
            _serialNumber = serialNumber;
            _timeInterval = timeInterval;
            this.DoWork += new DoWorkEventHandler(_backgroundWorker_DoWork);
        }

        #endregion
        #region Event Handlers
        
        private void _backgroundWorker_DoWork(object sender, DoWorkEventArgs e)
        {
            var worker = sender as BackgroundWorker;

            while (!worker.CancellationPending)
            {
                Packets.DoorStatusResponse doorStatusResponse = _configOperations.GetDoorStatus();
                // A null reply raises no event, but the loop still sleeps and then polls again.
                if (doorStatusResponse != null)
                {
                    CurDoorStatusEventArgs curDoorStatusEventArgs = new CurDoorStatusEventArgs();
                    curDoorStatusEventArgs.DoorSensor = doorStatusResponse.doorSensor;
                    curDoorStatusEventArgs.Relay = doorStatusResponse.relay;
                    curDoorStatusEventArgs.Tamper = doorStatusResponse.tamper;
                    curDoorStatusEventArgs.RTE = doorStatusResponse.rte;
                    // Handlers run on the worker thread and must be attached before the worker
                    // starts, because the event is invoked directly.
                    CurDoorStatus(curDoorStatusEventArgs);
                }
                System.Threading.Thread.Sleep(_timeInterval);
            }

            // This is reached only through cancellation, so the completion handler sees Cancelled
            // set.
            e.Result = false;
            e.Cancel = true;
        }
        #endregion
    }
}
