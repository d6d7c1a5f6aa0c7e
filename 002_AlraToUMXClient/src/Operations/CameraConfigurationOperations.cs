/*
 * Reads and writes the device camera configuration through the locked client connection. Each
 * call's exceptions go to HandleException. The getters return null if the call fails and
 * HandleException returns.
 */
using AlraTo.UMXClient.Packets;
using System;

namespace AlraTo.UMXClient.Operations
{
    internal class CameraConfigurationOperations : OperationsBase
    {
        #region Constructors
        /// <summary>
        /// Constructor for CameraConfigurationOperations.
        /// </summary>
        public CameraConfigurationOperations(UMXLockingConnection emaLockingConnection)
        {
            _emaLockingConnection = emaLockingConnection;
        }
        #endregion Constructors

        #region ConfigOperation

        /// <summary>
        /// Returns a camera data.
        /// </summary>
        /// <returns>a camera data.</returns>
        public CameraConfiguration GetCameraData()
        {
            CameraConfiguration cameraConfiguration = null;
            CheckConnection();
            try
            {
                cameraConfiguration = _emaLockingConnection.Client.GetCameraData(_emaLockingConnection.Lock);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
            return cameraConfiguration;
        }

        public UMXControlResponse GetCameraTestData()
        {
            UMXControlResponse cameraConfiguration = null;
            try
            {
                cameraConfiguration = _emaLockingConnection.Client.GetCameraTestData(_emaLockingConnection.Lock);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
            return cameraConfiguration;
        }

        /// <summary>
        /// Update configuration data of camera.
        /// </summary>
        /// <param name="cameraConfiguration">configuration data of camera.</param>
        public void UpdateCameraData(CameraConfiguration cameraConfiguration)
        {
            CheckConnection();
            try
            {
                _emaLockingConnection.Client.UpdateCameraData(_emaLockingConnection.Lock, cameraConfiguration);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Set mode of camera.
        /// </summary>
        /// <param name="cameraConfiguration">configuration data of camera.</param>
        public void SetMode(CameraConfiguration cameraConfiguration)
        {
            CheckConnection();
            try
            {
                // A null result throws NullReferenceException at the check below. Like the
                // explicit throw, that exception is caught here and passed to HandleException.
                CameraControlResponse result = _emaLockingConnection.Client.SetMode(_emaLockingConnection.Lock, cameraConfiguration);
                // CheckSuccess
                if (result.Success == false || result.Status != "Success set mode")
                {
                    // This is thrown when Success is false or when Status is not exactly "Success
                    // set mode", compared ordinally and with case. The catch just below forwards
                    // it to HandleException instead of the caller.
                    throw new InvalidOperationException("Can not set mode.");
                }
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }
        #endregion ConfigOperation
    }
}
