namespace AlraTo.UMXClient.Operations
{
    /// <summary>
    /// Abstract class represents OperationsBase.
    /// </summary>
    internal abstract class OperationsBase
    {
        #region Fields

        /// <summary>
        /// Every operations class sets this in its constructor and sends Lock with each service
        /// call.
        /// </summary>
        protected UMXLockingConnection _emaLockingConnection;

        #endregion Fields

        #region EMALockingServiceClient

        /// <summary>
        /// Method for CheckConnection.
        /// </summary>
        protected void CheckConnection()
        {
            this._emaLockingConnection.CheckConnection();
        }

        #endregion EMALockingServiceClient
    }
}
