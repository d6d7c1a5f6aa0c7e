/*
 * Reads, deletes and clears match records on the UMX unit through the locked client, sending every
 * exception to the connection's HandleException.
 */
using System;

using AlraTo.UMXClient.Entities;
using AlraTo.UMXClient.Packets;
using System.ServiceModel;

namespace AlraTo.UMXClient.Operations
{
    internal class MatchOperations : OperationsBase
    {
        public MatchOperations(UMXLockingConnection emaLockingConnection)
        {
            _emaLockingConnection = emaLockingConnection;
        }

        public CommonCollectionResponse<MatchData> GetMatchData()
        {
            CommonCollectionResponse<MatchData> matchData = null;
            CheckConnection();
            try
            {
                matchData = _emaLockingConnection.Client.GetMatchData(_emaLockingConnection.Lock);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
            // Null when an exception is handled without being rethrown.
            return matchData;
        }

        public void DeleteMatchData(string encounterId)
        {
            CheckConnection();
            try
            {
                _emaLockingConnection.Client.DeleteMatchData(_emaLockingConnection.Lock, encounterId);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        public void ClearMatchData()
        {
            CommonCollectionResponse<MatchData> matchData = null;
            CheckConnection();
            try
            {
                // The list is fetched once, and each record is then deleted by its EncounterId.
                matchData = _emaLockingConnection.Client.GetMatchData(_emaLockingConnection.Lock);
                if (matchData != null
                    && matchData.Items != null
                    && matchData.Items.Length > 0)
                {
                    foreach (var matchDatum in matchData.Items)
                    {
                        // Each deletion runs its own connection check and exception handling. If
                        // HandleException returns for one record, the loop goes on with the next
                        // record.
                        DeleteMatchData(matchDatum.EncounterId);
                    }
                }
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }
    }
}
