/*
 * Uploads a file in fixed-size Base64 chunks on a BackgroundWorker thread, calling the normal or
 * the forced update methods of ConfigOperations depending on Forceupgrade. The caller sets
 * Filename and Forceupgrade and then starts the worker. DoWork reads the file in order, sends each
 * full chunk with the data call, and sends the remainder with the last-data call, which also
 * passes the total size and returns a status string. Progress is raised through
 * ProgressStatusEvent, the outcome is left in UploadCompletedEventArgs, and a missing file or a
 * cancellation ends with Result false and Cancel set.
 */
using System;
using System.Linq;
using System.Text;
using System.ComponentModel;
using System.Diagnostics;
using System.IO;
using System.Threading;
using AlraTo.UMXClient.Operations;
using AlraTo.UMXClient.Packets;

namespace AlraTo.UMXClient
{
    class UploadThread : BackgroundWorker
    {
        #region ########  Events  ########
        internal delegate void ProgressStatusEventHandler(int progressStatusEventArgs);
        internal event ProgressStatusEventHandler ProgressStatusEvent;
        internal delegate void DoneStatusEventHandler(string doneStatusEventArgs);
        internal event DoneStatusEventHandler DoneStatusEvent;
        internal delegate void TimeOutEventHandler();
        internal event TimeOutEventHandler TimeOutEvent;
        /// <summary>
        /// Every chunk call in DoWork goes through this single instance.
        /// </summary>
        AlraTo.UMXClient.Operations.ConfigOperations _configOperations;
        private bool _forceupgrade = false;
        /// <summary>
        /// Set only at the end of an upload, to Success or Fail; it stays empty when the file is
        /// missing or the upload is cancelled.
        /// </summary>
        private string _uploadCompletedEventArgs = "";
        internal string UploadCompletedEventArgs
        {
            get { return _uploadCompletedEventArgs; }
        }
        #endregion

        private string _filename = ""; // to be will asigned from parent class
        public bool Forceupgrade 
        { 
            get { return _forceupgrade; } 
            set { _forceupgrade = value; }
        }
        public string Filename
        {
            get { return _filename; }
            set { _filename = value; }
        }
     
        internal UploadThread(AlraTo.UMXClient.Operations.ConfigOperations configOperations)
        {
            _configOperations = configOperations;
            // DoWork runs on a thread-pool thread after RunWorkerAsync, so ProgressStatusEvent
            // handlers run there too.
            this.DoWork += new DoWorkEventHandler(_backgroundWorker_DoWork);
        }

        private static int REST_BUF_SIZE = 2 * 1048576;   // minimum: 256kbytes
        private static int REST_BUF_HALF_SIZE = REST_BUF_SIZE/2;
        /// <summary>
        /// Worked: 1048576 / 4 * 3 = 786432 raw bytes per chunk, and their Base64 text is exactly
        /// 1048576 characters with no padding, since 786432 is a multiple of 3.
        /// </summary>
        private static int REST_UPLOAD_BUFFER_SIZE = (REST_BUF_HALF_SIZE / 4) * 3;   // we require 3/4 buf size to Bse64 encode. no header requirements

        void _backgroundWorker_DoWork(object sender, DoWorkEventArgs e)
        {
            BackgroundWorker bw = sender as BackgroundWorker;
            TimeSpan timeout = TimeSpan.FromSeconds(180);   // completing an upload shouldn't take more than 3 minutes            
            Stopwatch timer = Stopwatch.StartNew();

            if (File.Exists(_filename))
            {
                FileInfo fileInfo = new FileInfo(_filename);
                int totalBytesToUpload = (int)fileInfo.Length;
                // The total length as text, passed only with the final chunk.
                var fileSize = fileInfo.Length.ToString();

                using (var bytesToUpload = System.IO.File.OpenRead(_filename))
                {
                    UTF8Encoding encoder = new UTF8Encoding(true);
                    int position = 0;
                    // Stays true while full chunks remain; once the remainder is smaller than a
                    // chunk it turns false and that pass is the last.
                    bool inBufferRequired = true;
                    int readSize = REST_UPLOAD_BUFFER_SIZE;
                    string fileReady = "";
                    while (!bw.CancellationPending)
                    {
                        byte[] chunk;
                        // For a 2000000-byte file, positions 0 and 786432 send full chunks; at
                        // 1572864 only 427136 bytes remain, so that pass becomes the final one.
                        if (totalBytesToUpload - position >= REST_UPLOAD_BUFFER_SIZE)
                        {
                            readSize = REST_UPLOAD_BUFFER_SIZE;
                            chunk = new byte[REST_UPLOAD_BUFFER_SIZE];
                        }
                        else
                        {
                            inBufferRequired = false;
                            // When the length is an exact multiple of the chunk size this is 0,
                            // and an empty final chunk is still sent.
                            readSize = totalBytesToUpload - position;
                            chunk = new byte[readSize];
                        }

                        // read file data into buffer and keep position
                        int bytesRead = bytesToUpload.Read(chunk, 0, readSize);
                        if (bytesRead > 0 || !inBufferRequired)
                        {
                            if (inBufferRequired == true)
                            {
                                if (!_forceupgrade)
                                {
                                    _configOperations.SendDataForUpdateFW(Convert.ToBase64String(chunk), readSize.ToString());
                                }
                                else
                                {
                                    _configOperations.SendDataForForceUpdateFW(Convert.ToBase64String(chunk), readSize.ToString());
                                }
                            }
                            else
                            {
                                if (!_forceupgrade)
                                {
                                    // Only the final call returns FileData; its file field holds
                                    // the status compared below.
                                    FileData fd = _configOperations.SendLastDataForUpdateFW(Convert.ToBase64String(chunk), readSize.ToString(), fileSize);
                                    fileReady = fd.file;
                                }
                                else
                                {
                                    FileData fd = _configOperations.SendLastDataForForceUpdateFW(Convert.ToBase64String(chunk), readSize.ToString(), fileSize);
                                    fileReady = fd.file;
                                }
                            }

                            // Adds a full chunk even on the last pass; position only feeds
                            // progress, because Read advances the stream by itself.
                            position += REST_UPLOAD_BUFFER_SIZE;

                            // For 2000000 bytes the divisor is 20000, so the full chunks report 39
                            // and then 78.
                            int progressPercent = position/(totalBytesToUpload/100);
                            ProgressStatusEvent(progressPercent);
                            if (!inBufferRequired)
                            {
                                // Exact, case-sensitive match; any other text, including null,
                                // counts as Fail.
                                if (fileReady == "Upload success")
                                {
                                    ProgressStatusEvent(100);
                                    _uploadCompletedEventArgs = "Success";
                                    e.Result = true;
                                }
                                else
                                {
                                    // Result is true for both outcomes, so callers tell success
                                    // from failure by UploadCompletedEventArgs.
                                    e.Result = true;
                                    _uploadCompletedEventArgs = "Fail";
                                }
                                return;
                            }
                            // we got some delay to decrease load from server
                            System.Threading.Thread.Sleep(10);
                        }                       
                    }
                }
            }

            // Cancellation is checked only between chunks, so a chunk call already running
            // finishes first.
            e.Result = false;
            e.Cancel = true; // file is not present or the upload was cancelled
        }
		
     }
}
