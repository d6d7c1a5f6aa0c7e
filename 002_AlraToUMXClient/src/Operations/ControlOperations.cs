/*
 * Sends one-shot control requests to the device: start and stop card reading, clear APB status for
 * everyone or for one uuid, fetch the last card read, and push a ControlData request. Each method
 * runs the base-class CheckConnection and makes a single client call with the lock id. Any
 * exception is handed to HandleException with no status-code translation, so every failure
 * surfaces as whatever that handler throws.
 */
using System;
using AlraTo.UMXClient.Entities;
using AlraTo.UMXClient.Packets;
using System.ServiceModel;
using System.ServiceModel.Description;
using System.ServiceModel.Channels;
using System.ServiceModel.Web;


namespace AlraTo.UMXClient.Operations
{
    class ControlOperations : OperationsBase
    {
        public ControlOperations(UMXLockingConnection emaLockingConnection)
        {
            this._emaLockingConnection = emaLockingConnection;
        }

        public void StartReadCard()
        {
            CheckConnection();
            try
            {
                this._emaLockingConnection.Client.StartReadCard(this._emaLockingConnection.Lock);
            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }
        }
        public void StopReadCard()
        {
            CheckConnection();
            try
            {
                this._emaLockingConnection.Client.StopReadCard(this._emaLockingConnection.Lock);
            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }
        }
        public void ClearAPBStatusAll()
        {
            CheckConnection();
            try
            {
                this._emaLockingConnection.Client.ClearAPBStatusAll(this._emaLockingConnection.Lock);
            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }
        }
        /// <summary>
        /// ClearAPBStatusAll sends only the lock id; this method also sends the uuid as given,
        /// without checking it.
        /// </summary>
        public void ClearAPBStatus(string uuid)
        {
            CheckConnection();
            try
            {
                this._emaLockingConnection.Client.ClearAPBStatus(this._emaLockingConnection.Lock, uuid);
            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Returns only the card string from the CardData reply.
        /// </summary>
        public string GetCard()
        {
            CheckConnection();
            try
            {
                return this._emaLockingConnection.Client.GetCardData(this._emaLockingConnection.Lock).card;
            }

            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }

            return "";
        }

        /// <summary>
        /// Sends the caller's ControlData whole through RequestSetControl; DataMember emits default
        /// values, so unset fields also go on the wire.
        /// </summary>
        public void RequestManualRequest(ControlData data) {
            CheckConnection();
            try {
                this._emaLockingConnection.Client.RequestSetControl(this._emaLockingConnection.Lock, data);
            } catch (Exception e) {
                this._emaLockingConnection.HandleException(e);
            }
        }
    }
}
