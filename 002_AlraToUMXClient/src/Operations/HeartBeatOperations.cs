/*
 * Sends one heartbeat request through the locked client connection, after CheckConnection. Any
 * exception goes to HandleException, so failures reach the calling heartbeat loop only in whatever
 * way HandleException reports them.
 */
using AlraTo.UMXClient.Packets;
using System;

namespace AlraTo.UMXClient.Operations
{
    /// <summary>
    /// Class represents HeartBeatOperations.
    /// </summary>
    internal class HeartBeatOperations : OperationsBase
    {
        #region Constructors

        public HeartBeatOperations(UMXLockingConnection emaLockingConnection)
        {
            this._emaLockingConnection = emaLockingConnection;
        }

        #endregion Constructors

        #region HeartBeat
        public void HeartBeat()
        {
            CheckConnection();
            try
            {
                _emaLockingConnection.Client.HeartBeat(_emaLockingConnection.Lock);
            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }
        }
        #endregion
    }
}
