/*
 * Wraps device requests for door status, the relay, typed configuration values and firmware
 * upload. Each request goes through the shared UMXLockingConnection's client, with its lock id as
 * the first argument. Every public method runs the base-class CheckConnection and then makes one
 * client call. Failures go to HandleException on the connection, which throws on every shown path:
 * timeouts and endpoint or communication errors become DeviceNotFoundException and the connection
 * is marked Broken. Selected HTTP statuses found in exception messages become ArgumentException
 * instead, so a caller can tell a missing config title or a disabled relay from a lost device.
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
    /// <summary>
    /// Holds no state of its own beyond the connection given to the constructor, so one instance
    /// can serve any number of calls.
    /// </summary>
    class ConfigOperations : OperationsBase
    {
        public ConfigOperations(UMXLockingConnection emaLockingConnection)
        {
            // Stored in the inherited field that every method here reads for both its client and
            // its lock id.
            this._emaLockingConnection = emaLockingConnection;
        }

        /// <summary>
        /// Returns only the cur_door_status integer from the reply; what each value means is
        /// decided by the device, not here.
        /// </summary>
        public int CurDoorStatus()
        {
            CheckConnection();
            try 
            {
                CurDoorStatusResponse response = this._emaLockingConnection.Client.CurDoorStatus(this._emaLockingConnection.Lock);
                return response.curDoorStatus;
            }

            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
                return -1;
            }
        }

        /// <summary>
        /// Unlike CurDoorStatus, hands back the whole reply, so the caller sees door_sensor, relay,
        /// rte and tamper from a single request.
        /// </summary>
        public DoorStatusResponse GetDoorStatus()
        {
            CheckConnection();
            try
            {
                DoorStatusResponse response = this._emaLockingConnection.Client.GetDoorStatus(this._emaLockingConnection.Lock);
                return response;
            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
                return null;
            }
        }

        /// <summary>
        /// Passes forced and duration through unchanged; duration is neither checked nor converted
        /// here.
        /// </summary>
        public void Relay(bool forced, int duration)
        {
            CheckConnection();
            try
            {
                this._emaLockingConnection.Client.Relay(this._emaLockingConnection.Lock, forced, duration);
            }
            catch (System.ServiceModel.ProtocolException e)
            {
                if (e.Message.Contains("417"))
                {
                    throw new ArgumentException("Relay is disabled.");
                }
                else
                {
                    this._emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Requests the title with the type tag "string" and reads valString. The four GetConfig
        /// methods differ only in that tag and in the ConfigData field they read, so adding a type
        /// needs both a new tag and a matching field.
        /// </summary>
        public string GetConfigString(string title)
        {
            string value = "";
            CheckConnection();
            try
            {
                ConfigData data = this._emaLockingConnection.Client.GetConfig(this._emaLockingConnection.Lock, title, "string");
                value = data.valString;
            }
            catch (System.ServiceModel.EndpointNotFoundException e)
            {
                if (e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("Config string value with title \"" + title + "\" does not exist");
                }
                else
                {
                    this._emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }
            return value;
        }

        /// <summary>
        /// Same request as GetConfigString, with the tag "int" and reading valInt.
        /// </summary>
        public int GetConfigInt(string title)
        {
            int value = -1;
            CheckConnection();
            try
            {
                ConfigData data = this._emaLockingConnection.Client.GetConfig(this._emaLockingConnection.Lock, title, "int");
                value = data.valInt;
            }
            catch (System.ServiceModel.EndpointNotFoundException e)
            {
                if (e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("Config int value with title \"" + title + "\" does not exist");
                }
                else
                {
                    this._emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }
            return value;
        }

        /// <summary>
        /// Same request with the tag "float", reading valFloat.
        /// </summary>
        public float GetConfigFloat(string title)
        {
            float value = -1;
            CheckConnection();
            try
            {
                ConfigData data = this._emaLockingConnection.Client.GetConfig(this._emaLockingConnection.Lock, title, "float");
                value = data.valFloat;
            }
            catch (System.ServiceModel.EndpointNotFoundException e)
            {
                if (e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("Config float value with title \"" + title + "\" does not exist");
                }
                else
                {
                    this._emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }
            return value;
        }

        /// <summary>
        /// Same request with the tag "bool", reading valBool.
        /// </summary>
        public bool GetConfigBool(string title)
        {
            bool value = false;
            CheckConnection();
            try
            {
                ConfigData data = this._emaLockingConnection.Client.GetConfig(this._emaLockingConnection.Lock, title, "bool");
                value = data.valBool;
            }
            catch (System.ServiceModel.EndpointNotFoundException e)
            {
                if (e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("Config bool value with title \"" + title + "\" does not exist");
                }
                else
                {
                    this._emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }
            return value;
        }

        /// <summary>
        /// Builds a ConfigData with only valString filled; the other fields keep their defaults,
        /// and the "string" tag sent with it marks which field carries the value.
        /// </summary>
        public void SetConfigString(string title, string value)
        {
            CheckConnection();
            try
            {
                ConfigData data = new ConfigData();
                data.valString = value;
                 this._emaLockingConnection.Client.SetConfig(this._emaLockingConnection.Lock, title, "string", data);
            }
            catch (System.ServiceModel.EndpointNotFoundException e)
            {
                // For a write, a 404 is reported as the value not being set, and the message names
                // both the title and the value.
                if (e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("Config string value with title: \"" + title + "\", value: \"" + value + "\" is not set");
                }
                else
                {
                    this._emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Same as SetConfigString but fills valInt and sends the tag "int".
        /// </summary>
        public void SetConfigInt(string title, int value)
        {
            CheckConnection();
            try
            {
                ConfigData data = new ConfigData();
                data.valInt = value;
                this._emaLockingConnection.Client.SetConfig(this._emaLockingConnection.Lock, title, "int", data);
            }
            catch (System.ServiceModel.EndpointNotFoundException e)
            {
                if (e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("Config int value with title: \"" + title + "\", value: \"" + value + "\" is not set");
                }
                else
                {
                    this._emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Same as SetConfigString but fills valFloat and sends the tag "float"; the value in the
        /// error message is formatted by float's ToString for the current culture.
        /// </summary>
        public void SetConfigFloat(string title, float value)
        {
            CheckConnection();
            try
            {
                ConfigData data = new ConfigData();
                data.valFloat = value;
                this._emaLockingConnection.Client.SetConfig(this._emaLockingConnection.Lock, title, "float", data);
            }
            catch (System.ServiceModel.EndpointNotFoundException e)
            {
                if (e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("Config float value with title: \"" + title + "\", value: \"" + value + "\" is not set");
                }
                else
                {
                    this._emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Same as SetConfigString but fills valBool and sends the tag "bool".
        /// </summary>
        public void SetConfigBool(string title, bool value)
        {
            CheckConnection();
            try
            {
                ConfigData data = new ConfigData();
                data.valBool = value;
                this._emaLockingConnection.Client.SetConfig(this._emaLockingConnection.Lock, title, "bool", data);
            }
            catch (System.ServiceModel.EndpointNotFoundException e)
            {
                if (e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("Config bool value with title: \"" + title + "\", value: \"" + value + "\" is not set");
                }
                else
                {
                    this._emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Copies the title and all four typed slots from the wire ConfigData into the Config
        /// entity, whether or not the device filled each of them.
        /// </summary>
        private Config ConvertConfigData(ConfigData configData)
        {
            Config tmpConfigData = new Config();
            tmpConfigData.title = configData.title;
            tmpConfigData.valString = configData.valString;
            tmpConfigData.valInt = configData.valInt;
            tmpConfigData.valFloat = configData.valFloat;
            tmpConfigData.valBool = configData.valBool;
            return tmpConfigData;
        }

        /// <summary>
        /// Chooses between StartUpdateFW and StartForceUpdateFW. The chunk methods below come in
        /// the same two families, and this class keeps no record of which start was sent.
        /// </summary>
        public void UploadFW(bool forceUpdate) {
            CheckConnection();
            try {
                if (!forceUpdate) {
                    this._emaLockingConnection.Client.StartUpdateFW(this._emaLockingConnection.Lock);
                } else {
                    this._emaLockingConnection.Client.StartForceUpdateFW(this._emaLockingConnection.Lock);
                }
            }
            catch (EndpointNotFoundException e) {
                // Any 404 here is reported only as a generic upload failure, without the device's
                // own detail.
                if (e.InnerException.Message.Contains("404")) {
                    throw new ArgumentException("Fail to upload firmware.");
                } else {
                    this._emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e) {
                this._emaLockingConnection.HandleException(e);
            }
        }
        /// <summary>
        /// The client receives size before data, the reverse of this method's parameter order; both
        /// stay strings and are passed through unconverted.
        /// </summary>
        public void SendDataForUpdateFW(string data, string size) {
            CheckConnection();
            try {
                this._emaLockingConnection.Client.SendDataForUpdateFW(this._emaLockingConnection.Lock, size, data);
            }
            catch (EndpointNotFoundException e) {
                if (e.InnerException.Message.Contains("404")) {
                    throw new ArgumentException("Fail to send data for update fw.");
                } else {
                    this._emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e) {
                this._emaLockingConnection.HandleException(e);
            }
        }
        /// <summary>
        /// Like SendDataForUpdateFW, but also sends totalSize between size and data, and returns
        /// the device's FileData reply.
        /// </summary>
        public FileData SendLastDataForUpdateFW(string data, string size, string totalSize) {
            CheckConnection();
            try {
                 return this._emaLockingConnection.Client.SendLastDataForUpdateFW(this._emaLockingConnection.Lock, size, totalSize, data);
            }
            catch (EndpointNotFoundException e) {
                if (e.InnerException.Message.Contains("404")) {
                    throw new ArgumentException("Fail to send last data for update fw.");
                } else {
                    this._emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e) {
                this._emaLockingConnection.HandleException(e);
            }
            return null;
        }
        /// <summary>
        /// Force-update counterpart of SendDataForUpdateFW, with the same size-before-data argument
        /// order.
        /// </summary>
        public void SendDataForForceUpdateFW(string data, string size) {
            CheckConnection();
            try {
                this._emaLockingConnection.Client.SendDataForForceUpdateFW(this._emaLockingConnection.Lock, size, data);
            }
            catch (EndpointNotFoundException e) {
                if (e.InnerException.Message.Contains("404")) {
                    throw new ArgumentException("Fail to send data for force update fw.");
                } else {
                    this._emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e) {
                this._emaLockingConnection.HandleException(e);
            }
        }
        /// <summary>
        /// Force-update counterpart of SendLastDataForUpdateFW; it also returns the device's
        /// FileData.
        /// </summary>
        public FileData SendLastDataForForceUpdateFW(string data, string size, string totalSize) {
            CheckConnection();
            try {
                return this._emaLockingConnection.Client.SendLastDataForForceUpdateFW(this._emaLockingConnection.Lock, size, totalSize, data);
            }
            catch (EndpointNotFoundException e) {
                if (e.InnerException.Message.Contains("404")) {
                    throw new ArgumentException("Fail to send last data for force update fw.");
                } else {
                    this._emaLockingConnection.HandleException(e);
                }
            }
            catch (Exception e) {
                this._emaLockingConnection.HandleException(e);
            }
            return null;
        }
    }
}
