using System;
using System.Collections.Generic;
using AlraTo.UMXClient.Entities;
using AlraTo.UMXClient.Packets;
using System.ServiceModel;
using System.IO;

namespace AlraTo.UMXClient.Operations
{
    /// <summary>
    /// Reads and deletes event log entries, and vacuums or clears the service log.
    /// </summary>
    internal class LogOperations : OperationsBase
    {
        /// <summary>
        /// Creates a new LogOperations.
        /// </summary>
        /// <param name="emaLockingConnection">Locking connection to UMX</param>
		public LogOperations(UMXLockingConnection emaLockingConnection)
        {
            _emaLockingConnection = emaLockingConnection;
        }


        /// <summary>
        /// Vaccums the service log.
        /// </summary>
        public void VacuumServiceLog()
        {
            CheckConnection();
            try
            {
                _emaLockingConnection.Client.VacuumServiceLog(_emaLockingConnection.Lock);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Gets all logged entries stored on the UMX unit.
        /// </summary>
        /// <returns>All log entries stored on the UMX unit.</returns>
        public List<Log> GetLogs()
        {
            List<Log> logs = new List<Log>();
            CheckConnection();
            try
            {
                bool hasMore = true;
                // Pages start at 1, and paging stops on HasMore false or on a page with no items.
                // Entries gathered before an error are still returned.
                int pageIndex = 1;
                while (hasMore)
                {
                    CommonCollectionResponse<LogEntry> logEntries = _emaLockingConnection.Client.GetLogs(_emaLockingConnection.Lock, pageIndex);
                    if (logEntries != null && logEntries.Items != null)
                    {
                        foreach (LogEntry logEntry in logEntries.Items)
                        {
                            logs.Add(ConvertLogEntry(logEntry));
                        }
                        hasMore = logEntries.HasMore && logEntries.Items.Length > 0;
                        pageIndex++;
                    }
                    else
                    {
                        hasMore = false;
                    }
                }
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
            return logs;
        }

        /// <summary>
        /// Gets all logged entries stored on the UMX unit.
        /// </summary>
        /// <returns>All log entries stored on the UMX unit.</returns>
        public List<Log> GetLogs(int fromId, int toId)
        {
            List<Log> logs = new List<Log>();
            CheckConnection();
            try
            {
                bool hasMore = true;
                int pageIndex = 1;
                while (hasMore)
                {
                    // fromId and toId are sent unchanged on every page. Only the page index
                    // advances.
                    CommonCollectionResponse<LogEntry> logEntries = _emaLockingConnection.Client.GetLogsFromTo(_emaLockingConnection.Lock, pageIndex, fromId, toId);
                    if (logEntries != null && logEntries.Items != null)
                    {
                        foreach (LogEntry logEntry in logEntries.Items)
                        {
                            logs.Add(ConvertLogEntry(logEntry));
                        }
                        hasMore = logEntries.HasMore && logEntries.Items.Length > 0;
                        pageIndex++;
                    }
                    else
                    {
                        hasMore = false;
                    }
                }
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
            return logs;
        }


        /// <summary>
        /// Gets the specified log stored on the UMX unit.
        /// </summary>
        /// <param name="logUID">The unique log UID. Usually 6 digits.</param>
        /// <returns>Log that is stored on the UMX device.<c>Null</c> if log does not exist.</returns>
        public Log GetLog(int logUID)
        {
            Log logEntry = null;
            CheckConnection();
            try
            {
                LogEntry logEntryFromClient = _emaLockingConnection.Client.GetLog(_emaLockingConnection.Lock, logUID.ToString());
                // A returned entry with a different ID is treated as not found. A null entry
                // throws NullReferenceException here, which goes to HandleException.
                if(logUID != logEntryFromClient.ID)
                {
                    // This ArgumentException is caught by the generic catch below and passed to
                    // HandleException, unlike the 404 path.
                    throw new ArgumentException("Log entry with id " + logUID + " does not exist");
                }
                logEntry = ConvertLogEntry(logEntryFromClient);
            }
            catch (EndpointNotFoundException e)
            {
                if (e.InnerException != null && e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("Log entry with id " + logUID + " does not exist");
                }
                else
                {
                    _emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
            return logEntry;
        }

        /// <summary>
        /// Gets all the latest logged entries on the UMX unit for the given page size.
        /// </summary>
        /// <param name="pageSize">Max number of log entries to get</param>
        /// <returns>All latest log entries stored on the UMX unit for the page size.</returns>
        public List<Log> GetLatestLogs(int pageSize)
        {
            List<Log> logs = new List<Log>();
            CheckConnection();
            try
            {
                CommonCollectionResponse<LogEntry> logEntries = _emaLockingConnection.Client.GetLatestLogs(_emaLockingConnection.Lock, pageSize);
                if (logEntries != null && logEntries.Items != null)
                {
                    foreach (LogEntry logEntry in logEntries.Items)
                    {
                        logs.Add(ConvertLogEntry(logEntry));
                    }
                }
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
            return logs;
        }

        /// <summary>
        /// Deletes a log from the UMX device.
        /// </summary>
        /// <param name="fromId">From log UID. Usually 6 digits.</param>
        /// <param name="toId">To log UID. Usually 6 digits. Must be greater than the from id.</param>
        public void DeleteLog(int fromId, int toId)
        {
            CheckConnection();
            try
            {
                _emaLockingConnection.Client.DeleteLog(_emaLockingConnection.Lock, fromId, toId);
            }
            catch (EndpointNotFoundException e)
            {
                if (e.InnerException != null && e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("Log entries within range " + fromId + " to "+toId+" do not exist");
                }
                else
                {
                    _emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Deletes a log from the UMX device.
        /// </summary>
        /// <param name="id">The log to delete</param>
        public void DeleteLogById(int id)
        {
            CheckConnection();
            try
            {
                _emaLockingConnection.Client.DeleteLogById(_emaLockingConnection.Lock, id.ToString());
            }
            catch (EndpointNotFoundException e)
            {
                if (e.InnerException != null && e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("Log entry " + id + " does not exist");
                }
                else
                {
                    _emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Deletes all logs from the log database
        /// </summary>
        public void DeleteLogDB()
        {
            CheckConnection();
            try
            {
                _emaLockingConnection.Client.DeleteServiceLogDB(_emaLockingConnection.Lock);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }


        private Log ConvertLogEntry(LogEntry logEntry)
        {
            Log log = new Log();
            log.LogUID = logEntry.ID;
            log.EventType = logEntry.EventType;
            // The timestamp is parsed only for IDs greater than zero, so entries with an ID of
            // zero or less keep the default DateTime.
            if (log.LogUID > 0)
            {
                // RoundtripKind keeps the offset or the Z kind, so "2020-01-02T03:04:05Z" parses
                // as a UTC value. An unparsable string throws and fails the whole fetch.
                log.Timestamp = DateTime.Parse(logEntry.Timestamp, null, System.Globalization.DateTimeStyles.RoundtripKind);
            }
            log.SubjectUID = logEntry.SubjectUID;
            log.Info = logEntry.Info;
            log.AdditionalData = logEntry.AdditionalData;

            if (logEntry.MatchedFaceImage != null
                && logEntry.MatchedFaceImage.Length > 0)
            {
                // A bad image is swallowed, leaving MatchedFaceImage null, so one bad image does
                // not fail the fetch.
                try
                {
                    // The stream must stay open for the lifetime of the image.
                    MemoryStream matchedImageStream = new MemoryStream(Convert.FromBase64String(logEntry.MatchedFaceImage));
                    log.MatchedFaceImage = System.Drawing.Image.FromStream(matchedImageStream);
                }
                catch (Exception)
                {
                }
            }
            return log;
        }
    }
}
