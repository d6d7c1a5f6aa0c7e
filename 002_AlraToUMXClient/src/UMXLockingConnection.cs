/*
 * Tracks one device connection through its lock lifecycle. Open builds the channel factory,
 * TryLock or StealLock obtains a lock id and sets the state to Locked, and Unlock gives the lock
 * back. The operation classes read Client and Lock for each request and pass failures to
 * HandleException, which maps transport errors to DeviceNotFoundException and marks the state
 * Broken. This class's CheckConnection throws unless the state is Locked, so a lock must be taken
 * after Open and before any operation.
 */
using System;
using System.Linq;
using System.ServiceModel.Web;
using System.ServiceModel.Channels;
using System.ServiceModel;
using System.ServiceModel.Description;
using System.Reflection;
using System.IO;
using AlraTo.UMXClient.Packets;


namespace AlraTo.UMXClient {
    class UMXLockingConnection {
        private UMXChannelFactory _emaChannelFactory;

        /// <summary>
        /// Lock id returned by the device; operation requests send it first, and Unlock sends it
        /// back before clearing it.
        /// </summary>
        private string _lock;

        /// <summary>
        /// Set only by Create's result and cleared by Close, so Open builds the factory at most
        /// once until Close runs.
        /// </summary>
        private bool _opened;

        private UMXLockState _emaConnectionState = UMXLockState.Unlocked;

        /// 초기화
        public UMXLockingConnection(string ipAddress) {
            _emaChannelFactory = new UMXChannelFactory(ipAddress);
        }

        /// 연결
        public void Open(int timeout) {

            // A timeout of -1 means use the number stored in a "timeout" file next to the
            // assembly. The file is created holding 5000 (milliseconds) on first use, and its text
            // must parse as an int or int.Parse throws.
            if (timeout == -1) {
                string timeoutFile = System.IO.Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location) + @"\timeout";
                if(!File.Exists(timeoutFile)){
                    FileStream fs = File.Create(timeoutFile);
                    fs.Close();
                    File.WriteAllText(timeoutFile, "5000");
                }
                timeout = int.Parse(File.ReadAllText(timeoutFile));
            }

            if (!_opened) {
                _opened = _emaChannelFactory.Create(timeout);
            }
        }

        /// 닫기
        public void Close() {
            if (this._emaChannelFactory != null) {
                _emaChannelFactory.Close();
                _opened = false;
            }
        }

        /// 연결 여부
        public bool Opened {
            get {
                return _opened;
            }
        }

        /// 연결 정보 확인
        public void CheckConnection() {
            if (this.State != UMXLockState.Locked) {
                throw new DeviceNotFoundException("http://" + this._emaChannelFactory.IPAddress);
            }
        }

        /// 락 시도 
        public void TryLock() {
            // The state stays Locking during the request. If the call fails with anything but a
            // 409, HandleException throws, and the state remains Locking unless that handler set
            // Broken.
            this._emaConnectionState = UMXLockState.Locking;

            IUMXClient client = this._emaChannelFactory.GetClient();
            try {
                LockResponse lockResponse = client.TryLock();
                this._lock = lockResponse.LockUID;
                this._emaConnectionState = UMXLockState.Locked;
            } catch (System.ServiceModel.ProtocolException e) {
                // A 409 means another holder has the lock. It is reported through State rather
                // than an exception, so callers must read State after TryLock.
                if (e.Message.Contains("409")) {
                    this._emaConnectionState = UMXLockState.LockHeldByAnother;
                } else {
                    this.HandleException(e);
                }
            } catch (Exception e) {
                this.HandleException(e);
            }
        }

        /// 락 뺏기
        public void StealLock() {
            this._emaConnectionState = UMXLockState.Locking;

            // Same as TryLock but with no 409 branch, so every failure goes through
            // HandleException.
            IUMXClient client = this._emaChannelFactory.GetClient();
            try {
                LockResponse lockResponse = client.StealLock();
                this._lock = lockResponse.LockUID;
                this._emaConnectionState = UMXLockState.Locked;
            } catch (Exception e) {
                this.HandleException(e);
            }
        }

        /// 락 해제
        public void Unlock() {
            IUMXClient client = this._emaChannelFactory.GetClient();
            try {
                // The lock and state are cleared only after the device accepts the unlock; on
                // failure both keep their old values unless HandleException sets Broken.
                client.Unlock(this._lock);
                this._lock = null;
                this._emaConnectionState = UMXLockState.Unlocked;
            } catch (Exception e) {
                this.HandleException(e);
            }
        }

        /// 연결 상태 확인
        public UMXLockState State {
            get {
                return this._emaConnectionState;
            }
        }

        /// 연결 정보 가져오기
        public string Lock {
            get {
                return this._lock;
            }
        }

        public IUMXClient Client {
            get {
                if (this._emaChannelFactory != null) {
                    // Each read of Client creates a new channel, so every operation call gets its
                    // own.
                    return this._emaChannelFactory.GetClient();
                }

                return null;
            }
        }

        /// 에러 핸들러
        public void HandleException(Exception exception) {
            // Types are compared exactly, so other subclasses such as ProtocolException fall to
            // the last branch and are rethrown without changing the state. Every branch throws, so
            // a caller never continues past this call.
            if (exception.GetType() == typeof(TimeoutException)) {

                this._emaConnectionState = UMXLockState.Broken;
                throw new DeviceNotFoundException("http://" + this._emaChannelFactory.IPAddress);

            } else if (exception.GetType() == typeof(System.ServiceModel.EndpointNotFoundException)) {

                this._emaConnectionState = UMXLockState.Broken;
                throw new DeviceNotFoundException("http://" + this._emaChannelFactory.IPAddress);

            } else if (exception.GetType() == typeof(System.ServiceModel.CommunicationException)) {

                this._emaConnectionState = UMXLockState.Broken;
                throw new DeviceNotFoundException("http://" + this._emaChannelFactory.IPAddress);

            } else if (exception.GetType() == typeof(Exception)) {

                this._emaConnectionState = UMXLockState.Broken;
                throw exception;

            } else {
                //Nothing to do.
                throw exception;
            }
        }
    }
}
