/*
 * Polls a device in the background and turns what it finds into two kinds of events. When the
 * worker starts, DoWork records the newest log UID as a baseline, clears match data, and reads a
 * polling period in milliseconds from a file beside the assembly. Each pass then fetches match
 * data, decodes the first record's base64 images and templates into FoundMatchDataEventArgs,
 * raises FoundMatchData and clears the data again. It then fetches recent logs and raises
 * FoundMatchLog for new Recognition entries. CreateIrisTemplate and CreateFaceFeature decode the
 * optional base64 strings for the match step.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Threading;
using AlraTo.UMXClient.Entities;
using AlraTo.UMXClient.Events;
using AlraTo.UMXClient.Operations;
using AlraTo.UMXClient.Packets;

namespace AlraTo.UMXClient
{
    /// <summary>
    /// DoWork runs on a pool thread once RunWorkerAsync is called, so both events fire on that
    /// thread, not the caller's, and UI handlers must marshal back. CancelAsync works only if the
    /// creator sets WorkerSupportsCancellation, which the constructor does not set.
    /// </summary>
    internal class MatchMonitorThread : BackgroundWorker
    {
        internal delegate void FoundMatchLogEventHandler(FoundMatchLogEventArgs foundMatchLogEventArgs);
        /// <summary>
        /// Invoked directly with no null check, so a handler must be attached before the worker
        /// starts.
        /// </summary>
        internal event FoundMatchLogEventHandler FoundMatchLog;

        internal delegate void FoundMatchDataEventHandler(FoundMatchDataEventArgs foundMatchDataEventArgs);
        /// <summary>
        /// Same rule as FoundMatchLog: attach a handler before starting, since the event is invoked
        /// directly.
        /// </summary>
        internal event FoundMatchDataEventHandler FoundMatchData;

        LogOperations _logOperations;
        MatchOperations _matchOperations;
        /// <summary>
        /// Copied into every log event; match events take their serial number from the device
        /// record instead.
        /// </summary>
        string _serialNumber;

        /// <summary>
        /// Only stores the collaborators and hooks DoWork; nothing talks to the device until
        /// RunWorkerAsync.
        /// </summary>
        internal MatchMonitorThread(LogOperations logOperations, MatchOperations matchOperations, string serialNumber)
        {
            _logOperations = logOperations;
            _matchOperations = matchOperations;
            _serialNumber = serialNumber;
            this.DoWork += new DoWorkEventHandler(_backgroundWorker_DoWork);
        }

        private void _backgroundWorker_DoWork(object sender, DoWorkEventArgs e)
        {
            BackgroundWorker worker = sender as BackgroundWorker;

            // Baseline UID: only log entries above it are reported, so history present at start is
            // never raised. With an empty device log it stays 0.
            int lastLogId = 0;
            var logItems = _logOperations.GetLatestLogs(1);
            if (logItems.Count > 0)
                lastLogId = logItems[0].LogUID;

            // Clears match data before the loop, as is done again after each reported match.
            _matchOperations.ClearMatchData();

            // Built with a backslash separator, so the path has Windows form. A missing file is
            // created holding 1000, one second between passes.
            string configPath = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location) + "\\match_polling_period";
            if (!System.IO.File.Exists(configPath))
            {
                // The handle from File.Create is closed first, since WriteAllText cannot open the
                // file while it is held.
                FileStream fs = System.IO.File.Create(configPath);
                fs.Close();
                System.IO.File.WriteAllText(configPath, "1000");
            }

            // Read once, outside the loop, so edits to the file apply only on the next start. It
            // is parsed at each Sleep, so non-integer content throws FormatException after the
            // first pass.
            string pollingPeriodAsString = System.IO.File.ReadAllText(configPath);
            // Cancellation is checked only here. CancelAsync therefore takes effect after the
            // current device calls and sleep finish, up to one polling period later.
            while (!worker.CancellationPending)
            {
                // Check for match data
                CommonCollectionResponse<MatchData> json_collection = _matchOperations.GetMatchData();
                // A null collection, null Items or an empty array all mean no match this pass.
                if (json_collection != null && json_collection.Items != null && json_collection.Items.Length > 0)
                {
                    // Only the first record becomes an event in a pass.
                    MatchData json_data = json_collection.Items[0];
                    FoundMatchDataEventArgs foundMatchDataEventArgs = new FoundMatchDataEventArgs();

                    foundMatchDataEventArgs.Completed = true;
                    foundMatchDataEventArgs.EncounterId = json_data.EncounterId;
                    // DateTime.Parse uses the current culture. A malformed timestamp throws, which
                    // ends DoWork and reaches RunWorkerCompleted as its Error.
                    foundMatchDataEventArgs.Timestamp = DateTime.Parse(json_data.Timestamp);
                    foundMatchDataEventArgs.SerialNumber = json_data.SerialNumber;
                    foundMatchDataEventArgs.UUID = json_data.UUID;
                    foundMatchDataEventArgs.LogId = json_data.LogId;
                    // Each image block is skipped when its string is null or empty, and its image,
                    // byte array and metrics then stay null. The base64 text is decoded twice:
                    // once for the stored byte array and once for the stream behind the Image.
                    if (json_data.LeftEye != null && json_data.LeftEye.Length > 0)
                    {
                        foundMatchDataEventArgs.LeftEye8bitBmpByteArray = System.Convert.FromBase64String(json_data.LeftEye);
                        // On this framework, GDI+ may need the source stream to stay open for an
                        // Image's lifetime. Disposing the stream can make later use of the
                        // image fail, so the stream is left open here.
                        System.IO.MemoryStream memoryStream = new System.IO.MemoryStream(System.Convert.FromBase64String(json_data.LeftEye));
                        foundMatchDataEventArgs.LeftEye = System.Drawing.Image.FromStream(memoryStream);

                        // Quality metrics are filled only when the eye image is present.
                        foundMatchDataEventArgs.LeftEyeImageQualityMetrics = new ImageQualityMetrics(json_data.LeftEyeUsableIrisArea,
                                            json_data.LeftEyeQualityScore,
                                            json_data.LeftEyeQualityOk);
                    }
                    if (json_data.RightEye != null && json_data.RightEye.Length > 0)
                    {
                        foundMatchDataEventArgs.RightEye8bitBmpByteArray = System.Convert.FromBase64String(json_data.RightEye);
                        System.IO.MemoryStream memoryStream = new System.IO.MemoryStream(System.Convert.FromBase64String(json_data.RightEye));
                        foundMatchDataEventArgs.RightEye = System.Drawing.Image.FromStream(memoryStream);

                        foundMatchDataEventArgs.RightEyeImageQualityMetrics = new ImageQualityMetrics(json_data.RightEyeUsableIrisArea,
                                                    json_data.RightEyeQualityScore,
                                                    json_data.RightEyeQualityOk);
                    }

                    // Call the utility method to create these and set the result
                    foundMatchDataEventArgs.IrisTemplate = this.CreateIrisTemplate(json_data.LeftEyeIrisTemplate, json_data.RightEyeIrisTemplate);

                    // For this capture the byte array property is set to null, not decoded. Only
                    // the Image is filled, and no feature info or feature is built.
                    if (json_data.IrisOffFace != null && json_data.IrisOffFace.Length > 0)
                    {
                        foundMatchDataEventArgs.IrisOffFace24bitBmpByteArray = null;

                        System.IO.MemoryStream memoryStream = new System.IO.MemoryStream(System.Convert.FromBase64String(json_data.IrisOffFace));
                        foundMatchDataEventArgs.IrisOffFace = System.Drawing.Image.FromStream(memoryStream);
                    }

                    // Now do the same for the four faces off and on

                    if (json_data.FarOffFace != null && json_data.FarOffFace.Length > 0)
                    {
                        foundMatchDataEventArgs.FarOffFace24bitBmpByteArray = System.Convert.FromBase64String(json_data.FarOffFace);
                        System.IO.MemoryStream memoryStream = new System.IO.MemoryStream(System.Convert.FromBase64String(json_data.FarOffFace));
                        foundMatchDataEventArgs.FarOffFace = System.Drawing.Image.FromStream(memoryStream);

                        // The eight per-capture numbers are passed in this order, and each of the
                        // four face blocks repeats it with its own prefix.
                        foundMatchDataEventArgs.FarOffFaceFeatureInfo = new FaceFeatureInfo(
                                                    json_data.FarOffFaceEyeWidth,
                                                    json_data.FarOffFaceFeatureSize,
                                                    json_data.FarOffFaceFrontalFaceScore,
                                                    json_data.FarOffFaceLeftEyeX,
                                                    json_data.FarOffFaceRightEyeX,
                                                    json_data.FarOffFaceRoll,
                                                    json_data.FarOffFaceScore,
                                                    json_data.FarOffFaceLEDState);
                        // CreateFaceFeature returns a FaceFeature even for an empty string,
                        // wrapping a null array.
                        foundMatchDataEventArgs.FarOffFaceFeature = this.CreateFaceFeature(json_data.FarOffFaceFeature);
                    }

                    if (json_data.FarOnFace != null && json_data.FarOnFace.Length > 0)
                    {
                        foundMatchDataEventArgs.FarOnFace8bitBmpByteArray = System.Convert.FromBase64String(json_data.FarOnFace);
                        System.IO.MemoryStream memoryStream = new System.IO.MemoryStream(System.Convert.FromBase64String(json_data.FarOnFace));
                        foundMatchDataEventArgs.FarOnFace = System.Drawing.Image.FromStream(memoryStream);
                        foundMatchDataEventArgs.FarOnFaceFeatureInfo = new FaceFeatureInfo(
                                                    json_data.FarOnFaceEyeWidth,
                                                    json_data.FarOnFaceFeatureSize,
                                                    json_data.FarOnFaceFrontalFaceScore,
                                                    json_data.FarOnFaceLeftEyeX,
                                                    json_data.FarOnFaceRightEyeX,
                                                    json_data.FarOnFaceRoll,
                                                    json_data.FarOnFaceScore,
                                                    json_data.FarOnFaceLEDState);
                        foundMatchDataEventArgs.FarOnFaceFeature = this.CreateFaceFeature(json_data.FarOnFaceFeature);
                    }
                    if (json_data.NearOffFace != null && json_data.NearOffFace.Length > 0)
                    {
                        foundMatchDataEventArgs.NearOffFace24bitBmpByteArray = System.Convert.FromBase64String(json_data.NearOffFace);
                        System.IO.MemoryStream memoryStream = new System.IO.MemoryStream(System.Convert.FromBase64String(json_data.NearOffFace));
                        foundMatchDataEventArgs.NearOffFace = System.Drawing.Image.FromStream(memoryStream);
                        foundMatchDataEventArgs.NearOffFaceFeatureInfo = new FaceFeatureInfo(
                                                    json_data.NearOffFaceEyeWidth,
                                                    json_data.NearOffFaceFeatureSize,
                                                    json_data.NearOffFaceFrontalFaceScore,
                                                    json_data.NearOffFaceLeftEyeX,
                                                    json_data.NearOffFaceRightEyeX,
                                                    json_data.NearOffFaceRoll,
                                                    json_data.NearOffFaceScore,
                                                    json_data.NearOffFaceLEDState);
                        foundMatchDataEventArgs.NearOffFaceFeature = this.CreateFaceFeature(json_data.NearOffFaceFeature);
                    }
                    if (json_data.NearOnFace != null && json_data.NearOnFace.Length > 0)
                    {
                        foundMatchDataEventArgs.NearOnFace8bitBmpByteArray = System.Convert.FromBase64String(json_data.NearOnFace);
                        System.IO.MemoryStream memoryStream = new System.IO.MemoryStream(System.Convert.FromBase64String(json_data.NearOnFace));
                        foundMatchDataEventArgs.NearOnFace = System.Drawing.Image.FromStream(memoryStream);
                        foundMatchDataEventArgs.NearOnFaceFeatureInfo = new FaceFeatureInfo(
                                                    json_data.NearOnFaceEyeWidth,
                                                    json_data.NearOnFaceFeatureSize,
                                                    json_data.NearOnFaceFrontalFaceScore,
                                                    json_data.NearOnFaceLeftEyeX,
                                                    json_data.NearOnFaceRightEyeX,
                                                    json_data.NearOnFaceRoll,
                                                    json_data.NearOnFaceScore,
                                                    json_data.NearOnFaceLEDState);
                        foundMatchDataEventArgs.NearOnFaceFeature = this.CreateFaceFeature(json_data.NearOnFaceFeature);
                    }
                    // Raised synchronously on the worker thread, so ClearMatchData runs only after
                    // all handlers return. If a handler throws, the data is not cleared and DoWork
                    // ends.
                    FoundMatchData(foundMatchDataEventArgs);

                    _matchOperations.ClearMatchData();
                }

                // Check for logs
                logItems = _logOperations.GetLatestLogs(10);
                // Index 0 is treated as the newest entry. If it is not above the baseline, nothing
                // new arrived. At most ten entries are seen per pass.
                if (logItems != null && logItems.Count > 0 && logItems[0].LogUID > lastLogId)
                {
                    // Reversed to oldest first, so events are raised in UID order and lastLogId
                    // finishes at the highest. Example: baseline 40, fetched 45 down to 36; after
                    // reversing, 36 to 40 are skipped, 41 to 45 are processed, and the baseline
                    // becomes 45.
                    logItems.Reverse();
                    foreach (Log logItem in logItems)
                    {
                        if (logItem.LogUID <= lastLogId)
                            continue;

                        FoundMatchLogEventArgs foundMatchLogEventArgs = new FoundMatchLogEventArgs();

                        foundMatchLogEventArgs.SerialNumber = _serialNumber;
                        foundMatchLogEventArgs.Timestamp = logItem.Timestamp;

                        // Only Recognition entries can raise an event; the listed other types and
                        // any unlisted type pass through with nothing raised.
                        switch (logItem.EventType)
                        {
                            case "General":
                            case "InitInfo":
                            case "AccessControl":
                            case "Network":
                            case "UserData": break;
                            case "Recognition":
                                {
                                    // Split on '/', and only the first token decides the outcome,
                                    // so "Allowed/..." gives Allowed. A first token other than the
                                    // three handled raises nothing.
                                    string[] splitString = logItem.AdditionalData.Split('/');
                                    switch (splitString[0])
                                    {
                                        case "Allowed":
                                            foundMatchLogEventArgs.Type = MatchType.Allowed;
                                            foundMatchLogEventArgs.SubjectUID = logItem.SubjectUID;
                                            foundMatchLogEventArgs.Info = logItem.Info;
                                            FoundMatchLog(foundMatchLogEventArgs);
                                            break;
                                        case "Denied":
                                            foundMatchLogEventArgs.Type = MatchType.Denied;
                                            foundMatchLogEventArgs.SubjectUID = logItem.SubjectUID;
                                            foundMatchLogEventArgs.Info = logItem.Info;
                                            FoundMatchLog(foundMatchLogEventArgs);
                                            break;
                                        case "Unknown":
                                            foundMatchLogEventArgs.Type = MatchType.Unknown;
                                            // Unknown matches carry no subject, so SubjectUID is
                                            // forced to null whatever the log holds.
                                            foundMatchLogEventArgs.SubjectUID = null;
                                            foundMatchLogEventArgs.Info = logItem.Info;
                                            FoundMatchLog(foundMatchLogEventArgs);
                                            break;
                                    }
                                }
                                break;
                        }

                        // The baseline advances for every new entry, including ones that raised no
                        // event, so none is revisited.
                        lastLogId = logItem.LogUID;
                    }
                }
                // Sleeps the configured number of milliseconds; int.Parse accepts only a plain
                // integer.
                Thread.Sleep(int.Parse(pollingPeriodAsString));
            }

            // Reached only through cancellation. With Cancel set, RunWorkerCompleted reports
            // Cancelled, and reading its Result there throws, so this false value cannot be read.
            e.Result = false;
            e.Cancel = true;
        }

        /// <summary>
        /// Decodes each eye's base64 template on its own. A null or empty string gives a null array
        /// for that eye, so an IrisTemplate is always returned, possibly with both sides null.
        /// Invalid base64 throws FormatException.
        /// </summary>
        internal IrisTemplate CreateIrisTemplate(string leftEyeTemplateAsBase64, string rightEyeTemplateAsBase64)
        {
            // Check for left eye value
            byte[] leftEyeTemplate = null;
            if (leftEyeTemplateAsBase64 != null && leftEyeTemplateAsBase64.Length > 0)
            {
                leftEyeTemplate = System.Convert.FromBase64String(leftEyeTemplateAsBase64);
            }
            byte[] rightEyeTemplate = null;
            if (rightEyeTemplateAsBase64 != null && rightEyeTemplateAsBase64.Length > 0)
            {
                rightEyeTemplate = System.Convert.FromBase64String(rightEyeTemplateAsBase64);
            }
            return new IrisTemplate(leftEyeTemplate, rightEyeTemplate);
        }

        /// <summary>
        /// Same rule for one face feature: null or empty input yields a FaceFeature around a null
        /// array, and invalid base64 throws.
        /// </summary>
        internal FaceFeature CreateFaceFeature(string faceFeatureAsBase64)
        {
            byte[] faceFeature = null;
            if (faceFeatureAsBase64 != null && faceFeatureAsBase64.Length > 0)
            {
                faceFeature = System.Convert.FromBase64String(faceFeatureAsBase64);
            }
            return new FaceFeature(faceFeature);
        }
    }
}
