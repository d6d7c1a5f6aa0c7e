using System;
using AlraTo.UMXClient.Entities;

namespace AlraTo.UMXClient.Operations
{
    /// <summary>
    /// Reads the device's version string.
    /// </summary>
    internal class DeviceInfoOperations : OperationsBase
    {
        /// <summary>
        /// Creates a new DeviceInfoOperations.
        /// </summary>
        /// <param name="emaLockingConnection">Locking connection to UMX</param>
		public DeviceInfoOperations(UMXLockingConnection emaLockingConnection)
        {
            _emaLockingConnection = emaLockingConnection;
        }

        /// <summary>
        /// Gets the UMX unit's version
        /// </summary>
        /// <returns>UMX unit version.</returns>
        public string GetVersion()
        {
            String version = null;
            CheckConnection();
            try
            {
                // Does not take the connection lock, unlike the other calls. Returns null if an
                // exception is handled.
                version = _emaLockingConnection.Client.GetVersion().Version;
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
            return version;
        }
    }
}
