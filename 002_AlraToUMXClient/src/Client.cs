/*
 * Wraps one locked network connection to a UMX camera device behind a single facade. Most public
 * calls build a short-lived operations object on that connection and forward to it while holding a
 * static lock that every Client instance shares. Connect or StealConnect must run first: it opens
 * the connection, takes the device lock, checks or adopts the serial number, starts the optional
 * match, door and heartbeat workers, and pushes a slave-mode timeout read from a file beside the
 * assembly. Firmware upload, card reading and capture run on background workers, and the handlers
 * here turn their completion, timeout, progress and preview callbacks into the public events.
 * Disconnect or Close stop the workers and then release and close the connection, and helper
 * methods turn raw BMP byte arrays into Bitmap objects.
 */
using System;
using System.ComponentModel;
using System.Reflection;
using System.Collections.Generic;
using System.Net.Sockets;
using System.Net.NetworkInformation;
using System.Drawing;
using System.Timers;
using AlraTo.UMXClient.Entities;
using AlraTo.UMXClient.Events;
using AlraTo.UMXClient.Operations;
using AlraTo.UMXClient.Packets;
using System.Drawing.Imaging;
using System.IO;
using System.Threading;

namespace AlraTo.UMXClient
{
    public sealed class Client
    {
        // still images
        const string _left = "left";
        const string _right = "right";
        const string _irisFace = "irisFace";

        // smart focus
        const int _farOff = 0;
        const int _farOn = 1;
        const int _nearOff = 2;
        const int _nearOn = 3;

        // thread-safety
        private static object thisLock = new object();
        /// <summary>
        /// Records the heartBeatOn flag of the last successful Connect or StealConnect. Close and
        /// Disconnect stop the heartbeat worker only when this is set, so it must be assigned
        /// before that worker is started.
        /// </summary>
        private bool _heartBeatOn = false;
        private string _ipAddress =  string.Empty;
        /// <summary>
        /// Starts as the caller's expected serial number. CheckSerialNumber overwrites it with the
        /// device's own serial when the check passes or is disabled, and the match and door
        /// monitors receive whatever value it holds when they are created.
        /// </summary>
        private string _serialNumber = string.Empty;
        /// <summary>
        /// When false, CheckSerialNumber accepts any serial number the device reports and adopts
        /// it.
        /// </summary>
        private bool _checkSNEnabled = false;

        // client serves as middleman between interface device and service
        private UploadThread _uploadThread;
        /// <summary>
        /// The upload and card workers are kept once built. The capture worker is kept until
        /// Disconnect discards it. The match, door and heartbeat workers are dropped on every stop
        /// and rebuilt on the next start.
        /// </summary>
        private CaptureThread _captureThread;
        private CardThread _cardThread;
        private MatchMonitorThread _matchMonitorThread;
        private DoorStatusMonitorThread _doorStatusMonitorThread;
        private HeartBeatThread _heartBeatThread;

        /// <summary>
        /// The one connection that every operations object and worker in this class is built on.
        /// Connect and StealConnect open it and take the device lock; Close and Disconnect unlock
        /// it if locked and close it.
        /// </summary>
        private UMXLockingConnection _emaLockingConnection;

        #region Event Handlers

        /// <summary>
        /// Each public event is raised by one of the private handlers below, which translate worker
        /// callbacks. Every raise is guarded by a null check, so an event with no subscriber is
        /// simply skipped.
        /// </summary>
        public event CaptureCompletedEventHandler CaptureCompleted;
        public event CaptureTimedOutEventHandler CaptureTimedOut;
        public event CaptureErrorEventHandler CaptureError;

        public event CardReadCompletedEventHandler CardReadCompleted;
        public event CardReadTimedOutEventHandler CardReadTimedOut;
        public event CardReadErrorEventHandler CardReadError;

        public event UploadCompletedEventHandler UploadCompleted;
        public event UploadErrorEventHandler UploadError;

        public event MatchLogEventHandler MatchLog;
        public event MatchDataEventHandler MatchData;
        public event DoorStatusEventHandler DoorStatus;

        public event PreviewImageEventHandler PreviewImage;
        public event ProgressStatusEventHandler ProgressStatus;
        public event DoneStatusEventHandler DoneStatus;

        /// <summary>
        /// Completed handlers for card and upload receive the worker's result text. Error handlers
        /// receive the exception that ended the worker, and timed-out handlers take no arguments.
        /// </summary>
        public delegate void CaptureCompletedEventHandler(CaptureCompletedEventArgs captureCompletedEventArgs);
        public delegate void CaptureErrorEventHandler(Exception error);
        public delegate void CaptureTimedOutEventHandler();

        public delegate void CardReadCompletedEventHandler(string cardReadCompletedEventArgs);
        public delegate void CardReadErrorEventHandler(Exception error);
        public delegate void CardReadTimedOutEventHandler();

        public delegate void UploadCompletedEventHandler(string uploadCompletedEventArgs);
        public delegate void UploadErrorEventHandler(Exception error);

        public delegate void MatchLogEventHandler(MatchLogEventArgs matchLogEventArgs);
        public delegate void MatchDataEventHandler(MatchDataEventArgs matchDataEventArgs);
        public delegate void DoorStatusEventHandler(DoorStatusEventArgs doorStatusEventArgs);
        public delegate void PreviewImageEventHandler(PreviewImageEventArgs previewImageEventArgs);
        public delegate void ProgressStatusEventHandler(int progressStatusEventArgs);
        public delegate void DoneStatusEventHandler(string doneStatusEventArgs);

        #endregion

        #region Enums
        /// <summary>
        /// The members after NONE take the implicit values 1 through 4 in the order written.
        /// </summary>
        public enum UMXMessage
        {
            UMXCAM_MESSAGE_NONE = 0,
            UMXCAM_MESSAGE_MOVE_DOWN,
            UMXCAM_MESSAGE_MOVE_UP,
            UMXCAM_MESSAGE_OPEN_EYES_WIDE,
            UMXCAM_MESSAGE_TAKE_OFF_GLASSES
        }
        
        /// <summary>
        /// The SaveBMP methods cast this enum to int before passing it on, so member order fixes
        /// the index sent: LeftIris is 0, IrisFace 2 and NearOnFace 6.
        /// </summary>
        public enum UMXImage
        {
            LeftIris,
            RightIris,
            IrisFace,
            FarOffFace,
            FarOnFace,
            NearOffFace,
            NearOnFace
        }

        /// <summary>
        /// The first four members have the ordinals 0 to 3, the same values as the smart-focus
        /// constants exposed by FarOff, FarOn, NearOff and NearOn.
        /// </summary>
        public enum UMXFace
        {
            FarOffFace,
            FarOnFace,
            NearOffFace,
            NearOnFace,
            UpOffFace,
            UpOnFace
        }

        /// <summary>
        /// The mode checks and GetMode compare the device's mode text with these member names
        /// through ToString. Renaming a member therefore changes the text the device has to report
        /// for it to match.
        /// </summary>
        public enum UMXMode
        {
            Recog,
            Enrol,
            Slave
        }

        /// <summary>
        /// Several members share a value. CAMERA_ENROLL_GREEN and GREEN_MAX are both 450, BLUE and
        /// BLUE_MAX are 650, BLUE_4 and BLUE_MIN are 500, and CAMERA_ENROLL_RED equals GREEN_MIN at
        /// 350. Such pairs compare equal, and ToString on one of these values may return either
        /// name.
        /// </summary>
        public enum UMXDistance
        {
            CAMERA_ENROLL_GREEN = 450,
            CAMERA_ENROLL_GREEN_MAX = 450,
            CAMERA_ENROLL_GREEN_2 = 420,
            CAMERA_ENROLL_GREEN_3 = 380,
            CAMERA_ENROLL_GREEN_MIN = 350,

            CAMERA_ENROLL_BLUE = 650,
            CAMERA_ENROLL_BLUE_MAX = 650,
            CAMERA_ENROLL_BLUE_2 = 600,
            CAMERA_ENROLL_BLUE_3 = 550,
            CAMERA_ENROLL_BLUE_4 = 500,
            CAMERA_ENROLL_BLUE_MIN = 500,
            
            CAMERA_ENROLL_RED = 350,
            CAMERA_ENROLL_NONE = 0
        }

        /// <summary>
        /// SaveFileToDevice and LoadFileFromDevice cast this enum to int. The first seven members
        /// line up with UMXImage at 0 to 6, and EnrollLogo through ShiftSchedule continue from 7 to
        /// 12.
        /// </summary>
        public enum UMXFile
        {
            LeftIris,
            RightIris,
            IrisFace,
            FarOffFace,
            FarOnFace,
            NearOffFace,
            NearOnFace,
            EnrollLogo,
            ScreenSaverLogo,
            JobCodeList,
            TimeSchedule,
            Holiday,
            ShiftSchedule
        }

        /// <summary>
        /// CurDoorStatus maps the device codes -1 to 3 onto the first five members, in order. Any
        /// other code becomes Unknown.
        /// </summary>
        public enum UMXDoor
        {
            Exception,
            GPI1_Low,
            GPI1_High,
            GPI2_Low,
            GPI2_High,
            Unknown
        }

        #endregion

        #region Variables
        /// <summary>
        /// StartCapture copies these public settings into the capture worker and its camera
        /// operations on each call. A change takes effect at the next start, not during a capture
        /// that is already running.
        /// </summary>
        public bool VerticalFlip = false;
        public bool RawData = true;
        public bool ImageData = true;

        public bool YUVSub2Mode = true;
        public bool FaceYUVSub2Mode = true;
        #endregion

        #region Constructors
        /// <summary>
        /// Stores the parameters and builds the connection object. No device traffic happens until
        /// Connect or StealConnect is called.
        /// </summary>
        public Client(string ipAddress, string serialNumber, bool checkSNEnabled)
        {
            _ipAddress = ipAddress;
            _serialNumber = serialNumber;
            _checkSNEnabled = checkSNEnabled;

            _emaLockingConnection = new UMXLockingConnection(_ipAddress);
        }
        #endregion

        #region Firmware Upload
        /// <summary>
        /// Only the empty string is rejected early, and in that case the device is not contacted.
        /// Otherwise the device is told about the upgrade and the worker then streams the file. Its
        /// progress and done messages surface as ProgressStatus and DoneStatus, and the final
        /// outcome arrives through _uploadThread_RunWorkerCompleted.
        /// </summary>
        public void UploadFW(string filename, bool forceUpdate)
        {
            // thisLock is static. This call and every other locked call therefore run one at a
            // time across all Client instances in the process, not just within this instance.
            lock (thisLock)
            {
                if (filename == "")
                {
                    return;
                }

                ConfigOperations configOperations = new ConfigOperations(_emaLockingConnection);
                // The device is told about the upgrade first, and the worker then streams the
                // file. The worker is built once and reused.
                configOperations.UploadFW(forceUpdate);
                if (_uploadThread == null)
                {
                    // The worker gets its own ConfigOperations on the same connection rather than
                    // the configOperations built above.
                    _uploadThread = new UploadThread(new ConfigOperations(_emaLockingConnection));
                    _uploadThread.WorkerSupportsCancellation = true;
                    _uploadThread.RunWorkerCompleted += new RunWorkerCompletedEventHandler(_uploadThread_RunWorkerCompleted);
                    _uploadThread.ProgressStatusEvent += new UploadThread.ProgressStatusEventHandler(_uploadThread_ProgressStatusEvent);
                    _uploadThread.DoneStatusEvent += new UploadThread.DoneStatusEventHandler(_uploadThread_DoneStatusEvent);
                    _uploadThread.TimeOutEvent += new UploadThread.TimeOutEventHandler(_uploadThread_TimeOutEvent);
                }
                // RunWorkerAsync throws InvalidOperationException if the previous upload is still
                // busy; a busy worker keeps its file and flag.
                if (!_uploadThread.IsBusy)
                {
                    _uploadThread.Filename = filename;
                    _uploadThread.Forceupgrade = forceUpdate;
                }
                _uploadThread.RunWorkerAsync();
            }
        }

        /// <summary>
        /// Upload timeouts are consumed here, and no public event is raised for them.
        /// </summary>
        private void _uploadThread_TimeOutEvent()
        {
        }

        /// <summary>
        /// Forwards the worker's progress value unchanged. Without a ProgressStatus subscriber the
        /// value is dropped.
        /// </summary>
        private void _uploadThread_ProgressStatusEvent(int progressStatusEventArgs)
        {
            if (ProgressStatus != null)
            {
                ProgressStatus(progressStatusEventArgs);
            }
        }

        /// <summary>
        /// Forwards the worker's done text unchanged to DoneStatus subscribers.
        /// </summary>
        private void _uploadThread_DoneStatusEvent(string doneStatusEventArgs)
        {
            if (DoneStatus != null)
            {
                DoneStatus(doneStatusEventArgs);
            }
        }

        #endregion

        /// <summary>
        /// An error takes precedence and goes to UploadError. A cancelled run raises nothing.
        /// Otherwise a true Result raises UploadCompleted with the message the worker stored, and a
        /// false Result raises nothing. The card and capture completion handlers follow the same
        /// routing.
        /// </summary>
        private void _uploadThread_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            if (e.Error != null)
            {
                if (UploadError != null)
                {
                    UploadError(e.Error);
                }
            }
            else if (!e.Cancelled)
            {
                if ((bool)e.Result)
                {
                    if (UploadCompleted != null)
                    {
                        UploadCompleted(_uploadThread.UploadCompletedEventArgs);
                    }
                }
            }
        }

        /// <summary>
        /// Stops the match and door monitors, and stops the heartbeat only if the last connect
        /// started it. It then releases the device lock if held and closes the connection. Unlike
        /// Disconnect, it leaves the capture worker in place and returns no result.
        /// </summary>
        public void Close()
        {
            lock (thisLock)
            {
                StopMatchMonitorThread();
                StopDoorStatusMonitorThread();
                if (_heartBeatOn)
                {
                    StopHeartBeatThread();
                }

                if (_emaLockingConnection != null)
                {
                    // Unlock is sent only while the lock is held, so closing after a refused lock
                    // goes straight to Close.
                    if (_emaLockingConnection.State == UMXLockState.Locked)
                    {
                        _emaLockingConnection.Unlock();
                    }
                    _emaLockingConnection.Close();
                }
            }
        }

        /// <summary>
        /// Runs after the device lock is taken and reads the camera configuration over the
        /// connection. With checking enabled, a mismatch unlocks and closes the connection before
        /// throwing InvalidSerialNumberException, so the caller ends up disconnected. Otherwise the
        /// device's serial replaces the stored one, so a caller-supplied serial is overwritten by
        /// the device's value even when they differ and checking is off.
        /// </summary>
        internal void CheckSerialNumber()
        {
            CameraConfigurationOperations cameraConfigurationOperations = new CameraConfigurationOperations(this._emaLockingConnection);
            CameraConfiguration cameraConfiguration = cameraConfigurationOperations.GetCameraData();
            if (_checkSNEnabled && cameraConfiguration.SerialNumber != _serialNumber)
            {
                _emaLockingConnection.Unlock();
                _emaLockingConnection.Close();
                throw new InvalidSerialNumberException(_serialNumber);
            }
            else
            {
                _serialNumber = cameraConfiguration.SerialNumber;
            }
        }

        #region Door Monitoring
        /// <summary>
        /// Creates the worker once and then starts it. The polling period is read from a
        /// door_polling_period file next to the executing assembly; if the file is missing it is
        /// created holding 300. The text is read with int.Parse, so content that is not an integer
        /// throws here. Calling this while the worker is still busy makes RunWorkerAsync throw
        /// InvalidOperationException.
        /// </summary>
        internal void StartDoorStatusMonitorThread()
        {
            if (_doorStatusMonitorThread == null)
            {
                string doorPollingPeriodFile = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location) + "\\door_polling_period";
                if (!File.Exists(doorPollingPeriodFile))
                {
                    FileStream doorPollingPeriodFileStrem = File.Create(doorPollingPeriodFile);
                    doorPollingPeriodFileStrem.Close();
                    File.WriteAllText(doorPollingPeriodFile, "300");
                }
                string doorPollingPeriod = File.ReadAllText(doorPollingPeriodFile);

                // The worker captures _serialNumber as it stands now, so CheckSerialNumber has to
                // run first for the device's own serial to be used.
                _doorStatusMonitorThread = new DoorStatusMonitorThread(new ConfigOperations(this._emaLockingConnection), _serialNumber, int.Parse(doorPollingPeriod));
                _doorStatusMonitorThread.WorkerSupportsCancellation = true;
                _doorStatusMonitorThread.CurDoorStatus += new DoorStatusMonitorThread.CurDoorStatusEventHandler(_doorStatusMonitorThread_CurDoorStatus);
            }

            _doorStatusMonitorThread.RunWorkerAsync();
        }

        /// <summary>
        /// Copies the four door fields into the public event type. Nothing is built when DoorStatus
        /// has no subscriber.
        /// </summary>
        private void _doorStatusMonitorThread_CurDoorStatus(CurDoorStatusEventArgs curDoorStatusEventArgs)
        {
            if (DoorStatus != null)
            {
                DoorStatusEventArgs doorStatusEventArgs = new DoorStatusEventArgs();
                doorStatusEventArgs.DoorSensor = curDoorStatusEventArgs.DoorSensor;
                doorStatusEventArgs.RTE = curDoorStatusEventArgs.RTE;
                doorStatusEventArgs.Relay = curDoorStatusEventArgs.Relay;
                doorStatusEventArgs.Tamper = curDoorStatusEventArgs.Tamper;
                DoorStatus(doorStatusEventArgs);
            }
        }

        /// <summary>
        /// CancelAsync only requests cancellation. The reference is dropped at once, so the old
        /// worker may still be finishing when a later start builds and runs a fresh one.
        /// </summary>
        internal void StopDoorStatusMonitorThread()
        {
            if (_doorStatusMonitorThread != null)
            {
                if (_doorStatusMonitorThread.IsBusy)
                {
                    _doorStatusMonitorThread.CancelAsync();
                }
                _doorStatusMonitorThread = null;
            }
        }
        #endregion

        /// <summary>
        /// Builds a worker on a HeartBeatOperations over the shared connection if none exists.
        /// Calling this while that worker is still busy throws from RunWorkerAsync.
        /// </summary>
        internal void StartHeartBeatThread()
        {
            if (_heartBeatThread == null)
            {
                _heartBeatThread = new HeartBeatThread(new HeartBeatOperations(this._emaLockingConnection));
                _heartBeatThread.WorkerSupportsCancellation = true;
            }

            _heartBeatThread.RunWorkerAsync();
        }

        /// <summary>
        /// Uses the same request-then-drop shutdown as the door monitor, so the worker may finish
        /// its current step after this returns.
        /// </summary>
        internal void StopHeartBeatThread()
        {
            if (_heartBeatThread != null)
            {
                if (_heartBeatThread.IsBusy)
                {
                    _heartBeatThread.CancelAsync();
                }
                _heartBeatThread = null;
            }
        }

        #region Match Monitoring
        /// <summary>
        /// The worker polls through its own LogOperations and MatchOperations on the shared
        /// connection. Each log or data record it reports is passed to the two handlers below,
        /// which rebuild it as a public event.
        /// </summary>
        internal void StartMatchMonitorThread()
        {
            if (_matchMonitorThread == null)
            {
                _matchMonitorThread = new MatchMonitorThread(new LogOperations(this._emaLockingConnection), new MatchOperations(this._emaLockingConnection), _serialNumber);
                _matchMonitorThread.WorkerSupportsCancellation = true;
                _matchMonitorThread.FoundMatchLog += new MatchMonitorThread.FoundMatchLogEventHandler(_matchMonitorThread_FoundMatchLog);
                _matchMonitorThread.FoundMatchData += new MatchMonitorThread.FoundMatchDataEventHandler(_matchMonitorThread_FoundMatchData);
            }

            _matchMonitorThread.RunWorkerAsync();
        }

        /// <summary>
        /// Writes the timestamp to the console first. Only if MatchData has subscribers does it
        /// copy every field into a MatchDataEventArgs, including identifiers, eye images and
        /// quality metrics, the iris template, and each face image with its feature data.
        /// </summary>
        private void _matchMonitorThread_FoundMatchData(FoundMatchDataEventArgs foundMatchDataEventArgs)
        {
            Console.WriteLine("Found match data " + foundMatchDataEventArgs.Timestamp);
            if (MatchData != null)
            {
                MatchDataEventArgs me = new MatchDataEventArgs();
                me.Completed = foundMatchDataEventArgs.Completed;
                me.EncounterId = foundMatchDataEventArgs.EncounterId;
                me.Timestamp = foundMatchDataEventArgs.Timestamp;
                me.SerialNumber = foundMatchDataEventArgs.SerialNumber;
                me.UUID = foundMatchDataEventArgs.UUID;
                me.LogId = foundMatchDataEventArgs.LogId;
                me.LeftEye = foundMatchDataEventArgs.LeftEye;
                me.LeftEye8bitBmpByteArray = foundMatchDataEventArgs.LeftEye8bitBmpByteArray;
                me.LeftEyeImageQualityMetrics = foundMatchDataEventArgs.LeftEyeImageQualityMetrics;
                me.RightEye = foundMatchDataEventArgs.RightEye;
                me.RightEye8bitBmpByteArray = foundMatchDataEventArgs.RightEye8bitBmpByteArray;
                me.RightEyeImageQualityMetrics = foundMatchDataEventArgs.RightEyeImageQualityMetrics;
                me.IrisTemplate = foundMatchDataEventArgs.IrisTemplate;
                me.IrisOffFace = foundMatchDataEventArgs.IrisOffFace;
                me.IrisOffFace24bitBmpByteArray = foundMatchDataEventArgs.IrisOffFace24bitBmpByteArray;
                me.FarOffFace = foundMatchDataEventArgs.FarOffFace;
                me.FarOffFace24bitBmpByteArray = foundMatchDataEventArgs.FarOffFace24bitBmpByteArray;
                me.FarOffFaceFeatureInfo = foundMatchDataEventArgs.FarOffFaceFeatureInfo;
                me.FarOffFaceFeature = foundMatchDataEventArgs.FarOffFaceFeature;
                me.FarOnFace = foundMatchDataEventArgs.FarOnFace;
                me.FarOnFace8bitBmpByteArray = foundMatchDataEventArgs.FarOnFace8bitBmpByteArray;
                me.FarOnFaceFeatureInfo = foundMatchDataEventArgs.FarOnFaceFeatureInfo;
                me.FarOnFaceFeature = foundMatchDataEventArgs.FarOnFaceFeature;
                me.NearOffFace = foundMatchDataEventArgs.NearOffFace;
                me.NearOffFace24bitBmpByteArray = foundMatchDataEventArgs.NearOffFace24bitBmpByteArray;
                me.NearOffFaceFeatureInfo = foundMatchDataEventArgs.NearOffFaceFeatureInfo;
                me.NearOffFaceFeature = foundMatchDataEventArgs.NearOffFaceFeature;
                me.NearOnFace = foundMatchDataEventArgs.NearOnFace;
                me.NearOnFace8bitBmpByteArray = foundMatchDataEventArgs.NearOnFace8bitBmpByteArray;
                me.NearOnFaceFeatureInfo = foundMatchDataEventArgs.NearOnFaceFeatureInfo;
                me.NearOnFaceFeature = foundMatchDataEventArgs.NearOnFaceFeature;

                MatchData(me);
            }
        }

        /// <summary>
        /// Writes the info and timestamp to the console, then copies the five log fields into a
        /// MatchLogEventArgs for MatchLog subscribers.
        /// </summary>
        private void _matchMonitorThread_FoundMatchLog(FoundMatchLogEventArgs foundMatchLogEventArgs)
        {
            Console.WriteLine("Found match " + foundMatchLogEventArgs.Info + " " + foundMatchLogEventArgs.Timestamp);
            if (MatchLog != null)
            {
                MatchLogEventArgs me = new MatchLogEventArgs();
                me.Type = foundMatchLogEventArgs.Type;
                me.SubjectUID = foundMatchLogEventArgs.SubjectUID;
                me.Info = foundMatchLogEventArgs.Info;
                me.Timestamp = foundMatchLogEventArgs.Timestamp;
                me.SerialNumber = foundMatchLogEventArgs.SerialNumber;
                MatchLog(me);
            }
        }
        
        /// <summary>
        /// Uses the same cancel-and-drop shutdown as the other monitors, so a following
        /// StartMatchMonitorThread always builds a new worker.
        /// </summary>
        internal void StopMatchMonitorThread()
        {
            if (_matchMonitorThread != null)
            {
                if (_matchMonitorThread.IsBusy)
                {
                    _matchMonitorThread.CancelAsync();
                }
                _matchMonitorThread = null;
            }
        }
        #endregion
        #region Connection
        /// <summary>
        /// The steps run in a fixed order: open with the given timeout, try for the device lock,
        /// and only when the lock is held check the serial number, start the requested monitors,
        /// push the slave-mode timeout and start the heartbeat. When the lock is not obtained, the
        /// method returns false and leaves the connection open. Exceptions from CheckSerialNumber,
        /// file access or the device reach the caller.
        /// </summary>
        public bool Connect(bool matchPolling = true, bool doorPolling = true, bool heartBeatOn = false, int timeout = -1)
        {
            lock (thisLock)
            {
                bool bIsConnected = false;
                _emaLockingConnection.Open(timeout);
                // Success is judged by reading State afterward rather than by a return value.
                _emaLockingConnection.TryLock();
                if (_emaLockingConnection.State == UMXLockState.Locked)
                {
                    CheckSerialNumber();                    
                    if (matchPolling)
                    {
                        StartMatchMonitorThread();
                    }
                    if (doorPolling)
                    {
                        StartDoorStatusMonitorThread();
                    }

                    // Stored before the timeout logic so that Close and Disconnect later know
                    // whether a heartbeat worker has to be stopped.
                    _heartBeatOn = heartBeatOn;
                    ConfigOperations configOperations = new ConfigOperations(this._emaLockingConnection);
                    // The slave_mode_timeout file next to the assembly is created on first use,
                    // holding 60000 when a heartbeat is requested or 0 otherwise. Any exception
                    // while writing is swallowed.
                    string slaveModeTimeoutFile = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location) + "\\slave_mode_timeout";
                    if (!File.Exists(slaveModeTimeoutFile))
                    {
                        FileStream slaveModeTimeoutFileStream = File.Create(slaveModeTimeoutFile);
                        slaveModeTimeoutFileStream.Close();
                        try
                        {
                            if (_heartBeatOn)
                            {
                                File.WriteAllText(slaveModeTimeoutFile, "60000");
                            }
                            else
                            {
                                File.WriteAllText(slaveModeTimeoutFile, "0");
                            }
                        }
                        catch (Exception)
                        {

                        }
                    }
                    string slaveModeTimeout = "";
                    // With a heartbeat the file's value is used, but zero is replaced by 60000: a
                    // file holding 0 gives 60000, and one holding 30000 gives 30000. Without a
                    // heartbeat, 0 is sent whatever the file says.
                    if (_heartBeatOn)
                    {
                        slaveModeTimeout = File.ReadAllText(slaveModeTimeoutFile);
                        if (int.Parse(slaveModeTimeout) == 0)
                        {
                            slaveModeTimeout = "60000";
                        }
                    }
                    else
                    {
                        slaveModeTimeout = "0";
                    }
                    // Pushed to the device on every successful connect, so the device setting
                    // follows the heartBeatOn choice of the latest connection.
                    configOperations.SetConfigInt("launcher.device.hidden.slavemodetimeout", int.Parse(slaveModeTimeout));

                    if (_heartBeatOn)
                    {
                        // Started last, after the timeout setting is already on the device.
                        StartHeartBeatThread();
                    }
                    bIsConnected = true;
                }
                return bIsConnected;
            }
        }

        /// <summary>
        /// Runs the same sequence as Connect but calls StealLock in place of TryLock. Success is
        /// again judged only by State being Locked afterward, and the same file and timeout
        /// handling follows.
        /// </summary>
        public bool StealConnect(bool matchPolling = true, bool doorPolling = true, bool heartBeatOn = false, int timeout = -1)
        {
            lock (thisLock)
            {
                bool bIsConnected = false;
                _emaLockingConnection.Open(timeout);
                _emaLockingConnection.StealLock();
                if (_emaLockingConnection.State == UMXLockState.Locked)
                {
                    CheckSerialNumber();
                    if (matchPolling)
                    {
                        StartMatchMonitorThread();
                    }
                    if (doorPolling)
                    {
                        StartDoorStatusMonitorThread();
                    }

                    _heartBeatOn = heartBeatOn;
                    ConfigOperations configOperations = new ConfigOperations(this._emaLockingConnection);
                    string slaveModeTimeoutFile = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location) + "\\slave_mode_timeout";
                    if (!File.Exists(slaveModeTimeoutFile))
                    {
                        FileStream slaveModeTimeoutFileStream = File.Create(slaveModeTimeoutFile);
                        slaveModeTimeoutFileStream.Close();
                        try
                        {
                            if (_heartBeatOn)
                            {
                                File.WriteAllText(slaveModeTimeoutFile, "60000");
                            }
                            else
                            {
                                File.WriteAllText(slaveModeTimeoutFile, "0");
                            }
                        }
                        catch (Exception)
                        {

                        }
                    }
                    string slaveModeTimeout = "";
                    if (_heartBeatOn)
                    {
                        slaveModeTimeout = File.ReadAllText(slaveModeTimeoutFile);
                        if (int.Parse(slaveModeTimeout) == 0)
                        {
                            slaveModeTimeout = "60000";
                        }
                    }
                    else
                    {
                        slaveModeTimeout = "0";
                    }
                    configOperations.SetConfigInt("launcher.device.hidden.slavemodetimeout", int.Parse(slaveModeTimeout));

                    if (_heartBeatOn)
                    {
                        StartHeartBeatThread();
                    }
                    bIsConnected = true;
                }
                return bIsConnected;
            }
        }

        /// <summary>
        /// Tears down in the reverse order of Connect. Monitors and heartbeat go first. Next, any
        /// capture worker is cancelled, unhooked and discarded, so a later StartCapture builds a
        /// new one. Finally the lock is released and the connection closed. Returns true whenever a
        /// connection object exists, whether or not it was locked.
        /// </summary>
        public bool Disconnect()
        {
            lock (thisLock)
            {
                bool bIsDisconnected = false;
                StopMatchMonitorThread();
                StopDoorStatusMonitorThread();
                if (_heartBeatOn)
                {
                    StopHeartBeatThread();
                }
                
                if (_captureThread != null)
                {
                    if (_captureThread.IsBusy)
                    {
                        _captureThread.CancelAsync();
                    }
                    // Removing a freshly built delegate works because delegate equality compares
                    // the target and the method, not the instance.
                    _captureThread.RunWorkerCompleted -= new RunWorkerCompletedEventHandler(_captureThread_RunWorkerCompleted);
                    _captureThread.PreviewImageEvent -= new CaptureThread.PreviewImageEventHandler(_captureThread_PreviewImageEvent);
                    _captureThread = null;
                }

                if (_emaLockingConnection != null)
                {
                    if (_emaLockingConnection.State == UMXLockState.Locked)
                    {
                        _emaLockingConnection.Unlock();
                    }
                    _emaLockingConnection.Close();
                    bIsDisconnected = true;
                }
                return bIsDisconnected;
            }
        }

        /// <summary>
        /// True only while the device lock is held; an open but unlocked connection counts as not
        /// connected.
        /// </summary>
        public bool IsConnected()
        {
            bool bIsConnected;
            lock (thisLock)
            {
                bIsConnected = _emaLockingConnection != null && _emaLockingConnection.State == UMXLockState.Locked;
            }
            return bIsConnected;
        }
        #endregion
        #region Template Matching
        /// <summary>
        /// Requires the device to report Recog mode; otherwise InvalidCaptureModeException carries
        /// the mode text that was reported. Stored match data is cleared on the device before the
        /// template, uuid, name and sequence id are sent.
        /// </summary>
        public void MatchTemplate(EnrolTemplate irisTemplate, string uuid, string name, string seqUid)
        {
            lock (thisLock)
            {
                CameraConfigurationOperations cameraConfigurationOperations = new CameraConfigurationOperations(_emaLockingConnection);
                CameraConfiguration cameraConfiguration = cameraConfigurationOperations.GetCameraData();
                if (cameraConfiguration.CameraMode != UMXMode.Recog.ToString())
                {
                    throw new InvalidCaptureModeException(cameraConfiguration.CameraMode);
                }

                MatchOperations matchOperations = new MatchOperations(this._emaLockingConnection);
                matchOperations.ClearMatchData();
                CameraOperations cameraOperations = new CameraOperations(_emaLockingConnection);
                cameraOperations.MatchTemplate(irisTemplate, uuid, name, seqUid);
            }
        }
        #endregion
        #region Card reading
        /// <summary>
        /// Reflects only whether the card worker is busy, not the device's own reading state.
        /// </summary>
        public bool IsCardReadStarted()
        {
            lock (thisLock)
            {
                if (IsCardThreadRunning())
                {
                    return true;
                }
                else
                {
                    return false;
                }
            }
        }          

        /// <summary>
        /// Requires Slave mode. The device is told to start reading first, and then the card worker
        /// runs with timeout as its argument. A second call while the worker is busy sends the
        /// start command again and then throws from RunWorkerAsync.
        /// </summary>
        public void StartReadCard(double timeout)
        {
            lock (thisLock)
            {
                CameraConfigurationOperations cameraConfigurationOperations = new CameraConfigurationOperations(_emaLockingConnection);
                CameraConfiguration cameraConfiguration = cameraConfigurationOperations.GetCameraData();
                if (cameraConfiguration.CameraMode != UMXMode.Slave.ToString())
                {
                    throw new InvalidCaptureModeException(cameraConfiguration.CameraMode);
                }
                ControlOperations controlOperations = new ControlOperations(this._emaLockingConnection);
                controlOperations.StartReadCard();
                if (_cardThread == null)
                {
                    _cardThread = new CardThread(new ControlOperations(this._emaLockingConnection));
                    _cardThread.WorkerSupportsCancellation = true;
                    _cardThread.RunWorkerCompleted += new RunWorkerCompletedEventHandler(_cardThread_RunWorkerCompleted);
                    _cardThread.TimeOutEvent += new CardThread.TimeOutEventHandler(_cardThread_TimeOutEvent);
                }
                _cardThread.RunWorkerAsync(timeout);
            }
        }

        /// <summary>
        /// Cancels the worker and waits a fixed second while still holding thisLock, then checks
        /// the mode and sends the stop command. If the device is not in Slave mode, it throws after
        /// the worker has been cancelled and no stop command is sent.
        /// </summary>
        public void StopReadCard()
        {
            lock (thisLock)
            {
                if (_cardThread != null && _cardThread.IsBusy)
                {
                    _cardThread.CancelAsync();
                }
                System.Threading.Thread.Sleep(1000);
                CameraConfigurationOperations cameraConfigurationOperations = new CameraConfigurationOperations(_emaLockingConnection);
                CameraConfiguration cameraConfiguration = cameraConfigurationOperations.GetCameraData();
                if (cameraConfiguration.CameraMode != UMXMode.Slave.ToString())
                {
                    throw new InvalidCaptureModeException(cameraConfiguration.CameraMode);
                }
                ControlOperations controlOperations = new ControlOperations(this._emaLockingConnection);
                controlOperations.StopReadCard();
            }            
        }

        private bool IsCardThreadRunning()
        {
            if (_cardThread == null)
            {
                return false;
            }
            else if (!_cardThread.IsBusy)
            {
                return false;
            }
            else
            {
                return true;
            }
        }

        /// <summary>
        /// Acts only when CardReadTimedOut has a subscriber. It stops the read through
        /// StopReadCard, including that method's one-second wait and mode check, and then raises
        /// the event. An exception from StopReadCard means the event is not raised.
        /// </summary>
        private void _cardThread_TimeOutEvent()
        {
            if (CardReadTimedOut != null)
            {
                ControlOperations controlOperations = new ControlOperations(this._emaLockingConnection);
                StopReadCard();
                CardReadTimedOut.Invoke();
            }            
        }

        /// <summary>
        /// Takes the result text from the card worker itself, through CardReadCompletedEventArgs,
        /// once it reports a true Result.
        /// </summary>
        private void _cardThread_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            if (e.Error != null)
            {
                if (CardReadError != null)
                {
                    CardReadError(e.Error);
                }
            }
            else if (!e.Cancelled)
            {
                if ((bool)e.Result)
                {
                    if (CardReadCompleted != null)
                    {
                        CardReadCompleted(_cardThread.CardReadCompletedEventArgs);
                    }
                }
            }
        }
        #endregion
        #region Capture
        /// <summary>
        /// Reflects only whether the capture worker is busy. SetMode uses the same check to refuse
        /// mode changes.
        /// </summary>
        public bool IsCaptureStarted()
        {
            lock (thisLock)
            {
                if (IsCaptureThreadRunning())
                {
                    return true;
                }
                else
                {
                    return false;
                }
            }
        }

        /// <summary>
        /// Requires Slave mode and clears biometric data on the device before starting. Camera
        /// sub-sampling and the raw, flip and image flags are copied from the public fields on each
        /// call. The camera is started with the mode flags before the worker runs, and the worker
        /// receives timeout as its argument.
        /// </summary>
        public void StartCapture(double timeout, bool faceMode = false, bool glassesMode = false, bool bothEyeMode = false, bool eitherEyeMode = false, bool faceFullResolution = false, bool recogMode = false)
        {
            lock (thisLock)
            {
                CameraConfigurationOperations cameraConfigurationOperations = new CameraConfigurationOperations(_emaLockingConnection);
                CameraConfiguration cameraConfiguration = cameraConfigurationOperations.GetCameraData();
                if (cameraConfiguration.CameraMode != UMXMode.Slave.ToString())
                {
                    throw new InvalidCaptureModeException(cameraConfiguration.CameraMode);
                }
                BiometricOperations biometricOperations = new BiometricOperations(this._emaLockingConnection);
                biometricOperations.ClearBiometricData();
                if (_captureThread == null)
                {
                    _captureThread = new CaptureThread(new BiometricOperations(this._emaLockingConnection), new DeviceInfoOperations(this._emaLockingConnection));
                    // The camera operations object is attached directly to the worker and reused
                    // across captures until Disconnect discards the worker.
                    _captureThread._cameraOperations = new CameraOperations(this._emaLockingConnection);
                    _captureThread.WorkerSupportsCancellation = true;
                    _captureThread.RunWorkerCompleted += new RunWorkerCompletedEventHandler(_captureThread_RunWorkerCompleted);
                    _captureThread.PreviewImageEvent += new CaptureThread.PreviewImageEventHandler(_captureThread_PreviewImageEvent);
                    _captureThread.TimeOutEvent += new CaptureThread.TimeOutEventHandler(_captureThread_TimeOutEvent);
                }
                _captureThread._cameraOperations.YUVSub2Mode = YUVSub2Mode;
                _captureThread._cameraOperations.FaceYUVSub2Mode = FaceYUVSub2Mode;
                _captureThread._cameraOperations.Start(faceMode, glassesMode, bothEyeMode, eitherEyeMode, faceFullResolution, recogMode);
                _captureThread._rawData = RawData;
                _captureThread._verticalFlip = VerticalFlip;
                _captureThread._imageData = ImageData;
                _captureThread.RunWorkerAsync(timeout);
            }
        }

        /// <summary>
        /// Acts only when CaptureTimedOut has a subscriber. If CaptureWideView returns true, the
        /// capture keeps running and only the event is raised. Otherwise StopCapture runs first,
        /// with its one-second wait and Slave-mode check, and then the event is raised.
        /// </summary>
        private void _captureThread_TimeOutEvent()
        {
            if (CaptureTimedOut != null)
            {
                CameraOperations cameraOperations = new CameraOperations(this._emaLockingConnection);
                if (cameraOperations.CaptureWideView())
                {
                    CaptureTimedOut.Invoke();
                }
                else
                {
                    StopCapture();
                    CaptureTimedOut.Invoke();
                }
            }
        }

        /// <summary>
        /// Forwards preview frames from the worker unchanged to PreviewImage subscribers.
        /// </summary>
        private void _captureThread_PreviewImageEvent(PreviewImageEventArgs previewImageEventArgs)
        {
            if (PreviewImage != null)
            {
                PreviewImage(previewImageEventArgs);
            }
        }

        /// <summary>
        /// Takes CaptureCompletedEventArgs from the capture worker once it reports a true Result;
        /// errors go to CaptureError and cancellations are silent.
        /// </summary>
        private void _captureThread_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            if (e.Error != null)
            {
                if (CaptureError != null)
                {
                    CaptureError(e.Error);
                }
            }
            else if (!e.Cancelled)
            {
                if ((bool)e.Result)
                {
                    if (CaptureCompleted != null)
                    {
                        CaptureCompleted(_captureThread.CaptureCompletedEventArgs);
                    }
                }
            }
        }
        #endregion
        #region Commands
        /// <summary>
        /// Power, reboot and time commands are sent directly, with no mode check and no change to
        /// the workers or the connection.
        /// </summary>
        public void PowerOff()
        {
            lock (thisLock)
            {
                CameraOperations cameraOperations = new CameraOperations(this._emaLockingConnection);
                cameraOperations.PowerOff();
            }
        }

        public void Reboot()
        {
            lock (thisLock)
            {
                CameraOperations cameraOperations = new CameraOperations(this._emaLockingConnection);
                cameraOperations.Reboot();
            }
        }

        /// <summary>
        /// The date string is passed through as given; no parsing or format check happens here.
        /// </summary>
        public void SetDeviceTime(String date)
        {
            lock (thisLock)
            {
                CameraOperations cameraOperations = new CameraOperations(this._emaLockingConnection);
                cameraOperations.SetDeviceTime(date);
            }
        }

        /// <summary>
        /// Cancels the worker, waits one second, confirms Slave mode, then tells the camera to
        /// stop. The wait and the device round trips all happen while thisLock is held, so every
        /// other locked call on any Client is held up for at least that second.
        /// </summary>
        public void StopCapture()
        {
            lock (thisLock)
            {
                if (_captureThread != null && _captureThread.IsBusy)
                {
                    _captureThread.CancelAsync();
                }
                System.Threading.Thread.Sleep(1000);
                CameraConfigurationOperations cameraConfigurationOperations = new CameraConfigurationOperations(_emaLockingConnection);
                CameraConfiguration cameraConfiguration = cameraConfigurationOperations.GetCameraData();
                if (cameraConfiguration.CameraMode != UMXMode.Slave.ToString())
                {
                    throw new InvalidCaptureModeException(cameraConfiguration.CameraMode);
                }
                CameraOperations cameraOperation = new CameraOperations(this._emaLockingConnection);
                cameraOperation.Stop();
            }
        }
        #endregion

        public String GetVersion()
        {
            lock (thisLock)
            {
                DeviceInfoOperations dataInfoOperations = new DeviceInfoOperations(this._emaLockingConnection);
                return dataInfoOperations.GetVersion();
            }
        }

        public int GetRecordVersion()
        {
            lock (thisLock)
            {
                SubjectOperations subjectOperations = new SubjectOperations(this._emaLockingConnection);
                return subjectOperations.GetRecordVersion();
            }
        }
        #region UserInfo Management
        /// <summary>
        /// The UserInfo methods run without taking thisLock, unlike the face, subject and log calls
        /// around them.
        /// </summary>
        public void AddUserInfo(UserInfo userinfo)
        {
            UserInfoOperations UserInfoOperations = new UserInfoOperations(this._emaLockingConnection);
            UserInfoOperations.AddUserInfo(userinfo);
        }

        public List<UserInfo> GetAllUserInfo()
        {
            UserInfoOperations UserInfoOperations = new UserInfoOperations(this._emaLockingConnection);
            return UserInfoOperations.GetAllUserInfo();
        }

        public UserInfo GetUserInfoByUUID(string uuid)
        {
            UserInfoOperations UserInfoOperations = new UserInfoOperations(this._emaLockingConnection);
            return UserInfoOperations.GetUserInfoByUUID(uuid);
        }

        public UserInfo GetUserInfoByCard(string card)
        {
            UserInfoOperations UserInfoOperations = new UserInfoOperations(this._emaLockingConnection);
            return UserInfoOperations.GetUserInfoByCard(card);
        }

        public void UpdateUserInfoByUUID(UserInfo userInfo)
        {
            UserInfoOperations UserInfoOperations = new UserInfoOperations(this._emaLockingConnection);
            UserInfoOperations.UpdateUserInfoByUUID(userInfo);
        }

        public void DeleteUserInfoByUUID(string uuid)
        {
            UserInfoOperations UserInfoOperations = new UserInfoOperations(this._emaLockingConnection);
            UserInfoOperations.DeleteUserInfoByUUID(uuid);
        }
        #endregion
        #region Face Management
        public void AddFace(Face face)
        {
            lock (thisLock)
            {
                FaceOperations faceOperations = new FaceOperations(this._emaLockingConnection);
                faceOperations.AddFace(face);
            }
        }

        public List<Face> GetFaces()
        {
            lock (thisLock)
            {
                FaceOperations faceOperations = new FaceOperations(this._emaLockingConnection);
                return faceOperations.GetFaces();
            }
        }

        public List<Face> GetFaces(string faceUID)
        {
            lock (thisLock)
            {
                FaceOperations faceOperations = new FaceOperations(this._emaLockingConnection);
                return faceOperations.GetFaces(faceUID);
            }
        }

        public Face GetFace(string faceUID, int subId)
        {
            lock (thisLock)
            {
                FaceOperations faceOperations = new FaceOperations(this._emaLockingConnection);
                return faceOperations.GetFace(faceUID, subId);
            }
        }

        public void DeleteFace(string faceUID, int subId)
        {
            lock (thisLock)
            {
                FaceOperations faceOperations = new FaceOperations(this._emaLockingConnection);
                faceOperations.DeleteFace(faceUID, subId);
            }
        }

        public void UpdateFace(Face face)
        {
            lock (thisLock)
            {
                FaceOperations faceOperations = new FaceOperations(this._emaLockingConnection);
                faceOperations.UpdateFace(face);
            }
        }
        #endregion
        #region User Management
        public List<User> GetUserList()
        {
            lock (thisLock)
            {
                SubjectOperations subjectOperations = new SubjectOperations(this._emaLockingConnection);
                return subjectOperations.GetUserList();
            }
        }

        /// <summary>
        /// Passes a fixed marker string to DeleteSubject in place of a subject id.
        /// </summary>
        public void DeleteAllUsers()
        {
            lock (thisLock)
            {
                SubjectOperations subjectOperations = new SubjectOperations(this._emaLockingConnection);
                subjectOperations.DeleteSubject("-delete all-");
            }
        }

        public void VacuumSerivce()
        {
            lock (thisLock)
            {
                SubjectOperations subjectOperations = new SubjectOperations(this._emaLockingConnection);
                subjectOperations.VacuumService();
            }
        }

        /// <summary>
        /// Returns the string that SubjectOperations produces for the subject, unchanged.
        /// </summary>
        public string IsExistTemplate(Subject subject)
        {
            lock (thisLock)
            {
                SubjectOperations subjectOperations = new SubjectOperations(this._emaLockingConnection);
                return subjectOperations.IsExistTemplate(subject);
            }
        }

        public void AddSubject(Subject subject)
        {
            lock (thisLock)
            {
                SubjectOperations subjectOperations = new SubjectOperations(this._emaLockingConnection);
                subjectOperations.AddSubject(subject);
            }
        }

        public List<Subject> GetSubjects()
        {
            lock (thisLock)
            {
                SubjectOperations subjectOperations = new SubjectOperations(this._emaLockingConnection);
                return subjectOperations.GetSubjects();
            }
        }

        public Subject GetSubject(string subjectUID)
        {
            lock (thisLock)
            {
                SubjectOperations subjectOperations = new SubjectOperations(this._emaLockingConnection);
                return subjectOperations.GetSubject(subjectUID);
            }
        }

        public void DeleteSubject(string subjectUID)
        {
            lock (thisLock)
            {
                SubjectOperations subjectOperations = new SubjectOperations(this._emaLockingConnection);
                subjectOperations.DeleteSubject(subjectUID);
            }
        }
        
        public void UpdateSubject(Subject subject)
        {
            lock (thisLock)
            {
                SubjectOperations subjectOperations = new SubjectOperations(this._emaLockingConnection);
                subjectOperations.UpdateSubject(subject);
            }
        }
        #endregion
        #region Handling Images and Files
        /// <summary>
        /// The UMXImage member is cast to its ordinal, LeftIris 0 through NearOnFace 6, and sent
        /// with the pixel buffer and size. No check of size or buffer length happens here.
        /// </summary>
        public void SaveBMP8ImageToDevice(UMXImage index, Byte[] image, int width, int height)
        {
            lock (thisLock)
            {
                BiometricOperations biometricOperations = new BiometricOperations(this._emaLockingConnection);
                biometricOperations.SaveBMP8ImageToDevice((int)index, image, width, height);
            }
        }

        public void SaveBMP24ImageToDevice(UMXImage index, Byte[] image, int width, int height)
        {
            lock (thisLock)
            {
                BiometricOperations biometricOperations = new BiometricOperations(this._emaLockingConnection);
                biometricOperations.SaveBMP24ImageToDevice((int)index, image, width, height);
            }
        }

        /// <summary>
        /// A null file returns without contacting the device. Otherwise the UMXFile member is sent
        /// as its ordinal together with the bytes and uuid.
        /// </summary>
        public void SaveFileToDevice(UMXFile index, Byte[] file, string uuid = "")
        {
            lock (thisLock)
            {
                if (file == null)
                {
                    return;
                }
                BiometricOperations biometricOperations = new BiometricOperations(this._emaLockingConnection);
                biometricOperations.SaveFileToDevice((int)index, file, uuid);
            }
        }

        public Byte[] LoadFileFromDevice(UMXFile index, string uuid = "")
        {
            lock (thisLock)
            {
                BiometricOperations biometricOperations = new BiometricOperations(this._emaLockingConnection);
                return biometricOperations.LoadFileFromDevice((int)index, uuid);
            }
        }
        #endregion
        #region Log Operations
        public void VacuumSerivceLog()
        {
            lock (thisLock)
            {
                LogOperations logOperations = new LogOperations(this._emaLockingConnection);
                logOperations.VacuumServiceLog();
            }
        }

        public List<Log> GetLogs()
        {
            lock (thisLock)
            {
                LogOperations logOperations = new LogOperations(this._emaLockingConnection);
                return logOperations.GetLogs();
            }
        }

        /// <summary>
        /// Reads the single latest log to learn the newest id, then fetches the range up to it. For
        /// example, with newest id 120, fromId 100 fetches 100 to 120, while fromId 130 returns
        /// null. An empty log store also returns null rather than an empty list.
        /// </summary>
        public List<Log> GetLogs(int fromId)
        {
            lock (thisLock)
            {
                LogOperations logOperations = new LogOperations(this._emaLockingConnection);
                List<Log> logs = logOperations.GetLatestLogs(1);
                if (logs.Count <= 0)
                {
                    return null;
                }
                if (logs[0].LogUID < fromId)
                {
                    return null;
                }
                return logOperations.GetLogs(fromId, logs[0].LogUID);
            }
        }

        public Log GetLog(int logUID)
        {
            lock (thisLock)
            {
                LogOperations logOperations = new LogOperations(this._emaLockingConnection);
                return logOperations.GetLog(logUID);
            }
        }

        public List<Log> GetLatestLogs(int pageSize)
        {
            lock (thisLock)
            {
                LogOperations logOperations = new LogOperations(this._emaLockingConnection);
                return logOperations.GetLatestLogs(pageSize);
            }
        }

        /// <summary>
        /// Fetches every log and uses the first and last entries as the range bounds. For logs
        /// listed from id 5 to id 42, this calls DeleteLog(5, 42). An empty list sends nothing.
        /// </summary>
        public void DeleteLogs()
        {
            lock (thisLock)
            {
                LogOperations logOperations = new LogOperations(this._emaLockingConnection);
                List<Log> allLogs = logOperations.GetLogs();
                if (allLogs.Count > 0)
                {
                    logOperations.DeleteLog(allLogs[0].LogUID, allLogs[allLogs.Count - 1].LogUID);
                }
            }
        }

        public void DeleteLogById(int logUID)
        {
            lock (thisLock)
            {
                LogOperations logOperations = new LogOperations(this._emaLockingConnection);
                logOperations.DeleteLogById(logUID);
            }
        }

        public void DeleteLogDB()
        {
            lock (thisLock)
            {
                LogOperations logOperations = new LogOperations(this._emaLockingConnection);
                logOperations.DeleteLogDB();
            }
        }
        #endregion
        #region Mode
        /// <summary>
        /// Refuses with InvalidOperationException while the capture worker is busy; only that
        /// worker is checked. Otherwise it reads the current configuration, replaces just the mode
        /// name and writes the whole configuration back. It returns true whenever it does not
        /// throw.
        /// </summary>
        public bool SetMode(UMXMode emaMode)
        {
            lock (thisLock)
            {
                bool bSuccess = false;
                if (!IsCaptureThreadRunning())
                {
                    CameraConfigurationOperations cameraConfigurationOperations = new CameraConfigurationOperations(_emaLockingConnection);
                    CameraConfiguration cameraConfiguration = cameraConfigurationOperations.GetCameraData();
                    cameraConfiguration.CameraMode = emaMode.ToString();
                    cameraConfigurationOperations.SetMode(cameraConfiguration);
                    bSuccess = true;
                }
                else
                {
                    throw new InvalidOperationException("Cannot change mode whilst capturing.  Stop camera first.");
                }
                return bSuccess;
            }
        }

        /// <summary>
        /// Mode text that matches neither Recog nor Enrol falls through to Slave, so unrecognised
        /// text reads as Slave.
        /// </summary>
        public UMXMode GetMode()
        {
            lock (thisLock)
            {
                CameraConfigurationOperations cameraConfigurationOperations = new CameraConfigurationOperations(_emaLockingConnection);
                CameraConfiguration cameraConfiguration = cameraConfigurationOperations.GetCameraData();
                if (cameraConfiguration.CameraMode == UMXMode.Recog.ToString())
                {
                    return UMXMode.Recog;
                }
                else if (cameraConfiguration.CameraMode == UMXMode.Enrol.ToString())
                {
                    return UMXMode.Enrol;
                }
                else
                {
                    return UMXMode.Slave;
                }
            }
        }

        /// <summary>
        /// Takes no lock itself; SetMode and IsCaptureStarted call it while already holding
        /// thisLock.
        /// </summary>
        private bool IsCaptureThreadRunning()
        {
            if (_captureThread == null)
            {
                return false;
            }
            else if (!_captureThread.IsBusy)
            {
                return false;
            }
            else
            {
                return true;
            }
        }
        #endregion
        #region Door Control
        /// <summary>
        /// For example, device code 2 returns GPI2_Low, -1 returns Exception, and 7 returns
        /// Unknown.
        /// </summary>
        public UMXDoor CurDoorStatus()
        {
            lock (thisLock)
            {
                ConfigOperations configOperation = new ConfigOperations(this._emaLockingConnection);
                int curDoorStatus = configOperation.CurDoorStatus();
                switch (curDoorStatus)
                {
                    case -1: return UMXDoor.Exception;
                    case 0: return UMXDoor.GPI1_Low;
                    case 1: return UMXDoor.GPI1_High;
                    case 2: return UMXDoor.GPI2_Low;
                    case 3: return UMXDoor.GPI2_High;
                    default: return UMXDoor.Unknown;
                }
            }
        }

        /// <summary>
        /// Both arguments pass unchanged to ConfigOperations.Relay under the shared lock.
        /// </summary>
        public void Relay(bool forced, int duration)
        {
            lock (thisLock)
            {
                ConfigOperations configOperation = new ConfigOperations(this._emaLockingConnection);
                configOperation.Relay(forced, duration);
            }
        }
        #endregion
        #region Configurations

        /// <summary>
        /// Each config accessor builds a fresh ConfigOperations and forwards the title key. Connect
        /// uses the same SetConfigInt path for the slave-mode timeout.
        /// </summary>
        public string GetConfigString(string title)
        {
            lock (thisLock)
            {
                ConfigOperations configOperations = new ConfigOperations(this._emaLockingConnection);
                return configOperations.GetConfigString(title);
            }
        }

        public int GetConfigInt(string title)
        {
            lock (thisLock)
            {
                ConfigOperations configOperations = new ConfigOperations(this._emaLockingConnection);
                return configOperations.GetConfigInt(title);
            }
        }

        public float GetConfigFloat(string title)
        {
            lock (thisLock)
            {
                ConfigOperations configOperations = new ConfigOperations(this._emaLockingConnection);
                return configOperations.GetConfigFloat(title);
            }
        }

        public bool GetConfigBool(string title)
        {
            lock (thisLock)
            {
                ConfigOperations configOperations = new ConfigOperations(this._emaLockingConnection);
                return configOperations.GetConfigBool(title);
            }
        }

        public void SetConfigString(string title, string value)
        {
            lock (thisLock)
            {
                ConfigOperations configOperations = new ConfigOperations(this._emaLockingConnection);
                configOperations.SetConfigString(title, value);
            }
        }

        public void SetConfigInt(string title, int value)
        {
            lock (thisLock)
            {
                ConfigOperations configOperations = new ConfigOperations(this._emaLockingConnection);
                configOperations.SetConfigInt(title, value);
            }
        }

        public void SetConfigFloat(string title, float value)
        {
            lock (thisLock)
            {
                ConfigOperations configOperations = new ConfigOperations(this._emaLockingConnection);
                configOperations.SetConfigFloat(title, value);
            }
        }

        public void SetConfigBool(string title, bool value)
        {
            lock (thisLock)
            {
                ConfigOperations configOperations = new ConfigOperations(this._emaLockingConnection);
                configOperations.SetConfigBool(title, value);
            }
        }
        #endregion
        #region AntiPassBack
        /// <summary>
        /// Both anti-passback calls go straight to ControlOperations. ClearAPBStatus targets one
        /// uuid, while this one targets every entry.
        /// </summary>
        public void ClearAPBStatusAll()
        {
            lock (thisLock)
            {
                ControlOperations controlOperations = new ControlOperations(this._emaLockingConnection);
                controlOperations.ClearAPBStatusAll();
            }
        }

        public void ClearAPBStatus(string uuid)
        {
            lock (thisLock)
            {
                ControlOperations controlOperations = new ControlOperations(this._emaLockingConnection);
                controlOperations.ClearAPBStatus(uuid);
            }
        }
        #endregion
        /// <summary>
        /// Wraps the flag in a new ControlData with RecogStart set and every other field left at
        /// its default, then sends it as a manual request.
        /// </summary>
        public void RequestManualRecStart(bool recStart)
        {
            lock (thisLock)
            {
                ControlOperations controlOperations = new ControlOperations(this._emaLockingConnection);
                ControlData controlData = new ControlData();
                controlData.RecogStart = recStart;
                controlOperations.RequestManualRequest(controlData);
            }
        }

        // Still images
        public static string Left
        {
            // Read-only access to the still-image key constants declared at the top of the class.
            get { return _left; }
        }
        public static string Right
        {
            get { return _right; }
        }
        public static String IrisFace
        {
            get { return _irisFace; }
        }

        // Smart focus
        public static int FarOff
        {
            // These values, 0 to 3, match the ordinals of the first four UMXFace members.
            get { return _farOff; }
        }
        public static int FarOn
        {
            get { return _farOn; }
        }
        public static int NearOff
        {
            get { return _nearOff; }
        }
        public static int NearOn
        {
            get { return _nearOn; }
        }

        #region Bmp Methods
        /// <summary>
        /// Copies the pixel area of a raw 8-bit BMP file image into a new indexed Bitmap and gives
        /// it a grayscale palette. Width and Height must describe the pixel data in the array; the
        /// header is not read.
        /// </summary>
        public Bitmap CreateBitmapFrom8bppBmpImage(int Width, int Height, Byte[] baryArr8bppBmp)
        {
            // Holds the shared static lock even though no device call is made, so conversions wait
            // behind device traffic.
            lock (thisLock)
            {
                try
                {
                    Bitmap bmp = new Bitmap(Width, Height, PixelFormat.Format8bppIndexed);
                    BitmapData bmpData = bmp.LockBits(
                        new Rectangle(0, 0, Width, Height),
                        ImageLockMode.WriteOnly, PixelFormat.Format8bppIndexed);
                    // Needs the project to allow unsafe code. Pointer writes go straight into the
                    // bitmap memory locked above.
                    unsafe
                    {
                        byte* ptr = (byte*)bmpData.Scan0.ToPointer();
                        int offset = 0;
                        // BMP stores rows bottom-up, so walking r from Height-1 down to 0 puts the
                        // file's last row first and gives a top-down image. With Width 4 and
                        // Height 2, the first output row copies bytes 1082 to 1085 and the second
                        // copies 1078 to 1081.
                        for (int r = Height - 1; r >= 0; r--)
                        {
                            // The source index skips 1078 bytes: the 14-byte file header, the
                            // 40-byte info header and the 256 four-byte palette entries of a
                            // standard 8-bit BMP.
                            offset = Width * r;
                            for (int c = 0; c < Width; c++)
                            {
                                *ptr++ = baryArr8bppBmp[1078 + offset + c];
                            }
                        }
                    }
                    bmp.UnlockBits(bmpData);
                    // Sets the palette so that each pixel byte i is shown as gray (i, i, i).
                    SetGrayscalePalette(bmp);
                    return bmp;
                }
                catch
                {
                    // Any failure, including an array too short for the requested size, returns
                    // null instead of throwing.
                    return null;
                }
            }
        }

        /// <summary>
        /// Uses the same bottom-up row copy as the 8-bit version, with three bytes per pixel and a
        /// 54-byte offset for the file and info headers, since there is no palette. With Width 2
        /// and Height 2, the first output row copies bytes 60 to 65 and the second 54 to 59. Bytes
        /// are copied in file order with no channel swap.
        /// </summary>
        public Bitmap CreateBitmapFrom24bppBmpImage(int Width, int Height, Byte[] baryArr24bppBmp)
        {
            lock (thisLock)
            {
                try
                {
                    Bitmap bmp = new Bitmap(Width, Height, PixelFormat.Format24bppRgb);
                    BitmapData bmpData = bmp.LockBits(new Rectangle(0, 0, Width, Height),
                    ImageLockMode.WriteOnly, PixelFormat.Format24bppRgb);

                    unsafe
                    {
                        byte* ptr = (byte*)bmpData.Scan0.ToPointer();
                        int offset = 0;
                        for (int r = Height - 1; r >= 0; r--)
                        {
                            offset = Width * 3 * r;
                            for (int c = 0; c < Width*3; c++)
                            {
                                *ptr++ = baryArr24bppBmp[54 + offset + c];
                            }
                        }
                    }

                    bmp.UnlockBits(bmpData);
                    return bmp;
                }
                catch
                {
                    return null;
                }
            }
        }

        /// <summary>
        /// Image.Palette returns a copy, so the edited palette must be assigned back for the change
        /// to take effect. The loop fills 256 entries, one for each possible 8-bit index.
        /// </summary>
        private static void SetGrayscalePalette(Bitmap Image)
        {
            ColorPalette myBmpPal = Image.Palette;
            for (int i = 0; i < 256; i++)
            {
                myBmpPal.Entries[i] = Color.FromArgb(i, i, i);
            }
            Image.Palette = myBmpPal;
        }
        #endregion
    }
}
