/*
 * Wraps camera control and device commands for a locked UMX connection. Each public method checks
 * the connection first, calls the client with the connection's shared lock, and passes any
 * exception to the connection's HandleException. Enrolled iris templates and faces are converted
 * into packet objects, with their byte arrays base64-encoded, before they are sent. Preview
 * responses are decoded from base64 back into System.Drawing images. The two public mode flags on
 * the instance go out with every Start call, and fixed status strings in the responses decide
 * which outcomes count as errors.
 */
using System;
using AlraTo.UMXClient.Entities;
using AlraTo.UMXClient.Packets;
using System.IO;

namespace AlraTo.UMXClient.Operations
{
    internal class CameraOperations : OperationsBase
    {
        /// <summary>
        /// Sent as the YUVSub2Mode argument of every Start call, together with FaceYUVSub2Mode
        /// below. Both are read when Start runs, so changing them affects only later starts, not a
        /// camera that is already running.
        /// </summary>
        public bool YUVSub2Mode = true;      // default true
        public bool FaceYUVSub2Mode = true;  // default true
        /// <summary>
        /// Creates a new CameraOperations.
        /// </summary>
        /// <param name="emaLockingConnection">Locking connection to UMX</param>
		public CameraOperations(UMXLockingConnection emaLockingConnection)
        {
            // Every method reads Client and Lock from this one connection, so all operations made
            // through this instance share the same lock and the same exception handling.
            _emaLockingConnection = emaLockingConnection;
        }

        /// <summary>
        /// Starts the single capture camera operation.
        /// </summary>
        /// <param name="faceMode">True to enable face mode.</param>
        /// <param name="glassesMode">True to enable glasses mode.</param>
        /// <param name="bothEyeMode">True to enable both eye detection.</param>
        /// <param name="eitherEyeMode">True to enable either eye detection.</param>
        /// <param name="streamingMode">True to enable streaming mode.</param>
        /// <param name="recogMode">True to enable recognition mode.</param>
        public void Start(bool faceMode, bool glassesMode, bool bothEyeMode, bool eitherEyeMode, bool streamingMode, bool recogMode)
        {
            CheckConnection();
            try
            {
                // The caller's six flags go through unchanged, and the two instance flags are
                // appended last.
                CameraControlResponse result = _emaLockingConnection.Client.StartCamera(_emaLockingConnection.Lock, faceMode, glassesMode, bothEyeMode, eitherEyeMode, streamingMode, recogMode, YUVSub2Mode, FaceYUVSub2Mode);
                // Only the 'Already started' and 'DB is full' failure statuses raise an error. A
                // failed response with any other status returns normally. These exceptions are
                // thrown inside the try, so they reach HandleException below just like transport
                // errors, rather than leaving the method directly.
                if(!result.Success && result.Status == "Already started")
                {
                    throw new InvalidOperationException("Error starting camera. Already started.");
                }
                if (!result.Success && result.Status == "DB is full")
                {
                    throw new InvalidOperationException("Error starting camera. DB is full.");
                }
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// subjectDataを準備する(IPC410端末画面からの検索用)
        /// </summary>
        /// <param name="irisTemplate">予め登録しているテンプレート情報(左右)</param>
        /// <returns>テンプレート情報をいれたsubjectData</returns>
        private SubjectData ConvertToSubjectData(EnrolTemplate irisTemplate, string uuid, string name)
        {
            // Builds a subject record that carries only an identity and iris templates.
            // RecordVersion is 0, FirstName, WiegandCustom and MatchUntil are empty, and
            // AccessAllowed is true.
            SubjectData subjectData = new SubjectData();
            subjectData.UserUUID = uuid;
            subjectData.RecordVersion = 0;
            subjectData.FirstName = "";
            // The single name argument is stored as LastName.
            subjectData.LastName = name;
            subjectData.WiegandFacility = -1; // なんでも良い(mustなので -1は、いわゆるダミーです。)
            subjectData.WiegandSite = -1; // なんでも良い(mustなので -1は、いわゆるダミーです。)
            subjectData.WiegandCode = -1; // なんでも良い(mustなので -1は、いわゆるダミーです。)
            subjectData.WiegandCustom = "";
            if (irisTemplate != null)
            {
                // Each eye is encoded only when its bytes are present, so a template with one eye
                // leaves the other eye's field at its default. For example, a 3-byte left template
                // becomes a 4-character base64 string. A null irisTemplate skips both eyes.
                if (irisTemplate.LeftEyeTemplate != null)
                {
                    subjectData.LeftEyeTemplate = Convert.ToBase64String(irisTemplate.LeftEyeTemplate);
                }
                if (irisTemplate.RightEyeTemplate != null)
                {
                    subjectData.RightEyeTemplate = Convert.ToBase64String(irisTemplate.RightEyeTemplate);
                }
            }
            subjectData.MatchUntil = "";
            subjectData.AccessAllowed = true;
            return subjectData;
        }
        /// <summary>
        /// 指定のiris templateのテンプレートチェック開始(IPC410端末画面検索用)
        /// </summary>
        public void MatchTemplate(EnrolTemplate irisTemplate, string uuid, string name, string seqUid)
        {
            CheckConnection();
            try
            {
                // The subject data is rebuilt from the template, uuid and name on every call, and
                // seqUid is passed through unchanged.
                var result = _emaLockingConnection.Client.MatchTemplate(_emaLockingConnection.Lock, seqUid, ConvertToSubjectData(irisTemplate, uuid, name));
                // Each listed failure status becomes an InvalidOperationException, which the catch
                // below hands to HandleException. A failure whose status is not in this list
                // returns without any error.
                if(!result.Success && result.Status=="Not launcher mode")
                {
                    throw new InvalidOperationException("Error match template. Not launcher mode.");
                }
                if (!result.Success && result.Status == "blah blah")
                {
                    throw new InvalidOperationException("Error match template. blah blah.");
                }
                if (!result.Success && result.Status == "blah blah 2")
                {
                    throw new InvalidOperationException("Error match template. blah blah 2.");
                }
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }            
        }


        public void StartFace(Face bigOffFace, bool returnMotorToInitialPosition = true /* API path unused */)
        {
            CheckConnection();
            try
            {
                // The face is converted with this class's own ConvertFace before it is sent.
                var result = _emaLockingConnection.Client.StartFaceCamera(_emaLockingConnection.Lock, ConvertFace(bigOffFace));
                // Unlike Start, anything other than a successful response with the exact status
                // 'Started' counts as a failure. That includes a successful response that carries
                // a different status.
                if(result.Success && result.Status=="Started")
                {
                   //OK
                }
                else
                {
                    throw new InvalidOperationException("Error starting camera.");
                }

            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Powers off the device.
        /// </summary>
        public void PowerOff()
        {
            CheckConnection();
            try
            {
                // No response is inspected here. Only exceptions raised by the client call reach
                // HandleException, and the same holds for Reboot, SetDeviceTime and
                // DeleteAllSelectedFacePreviewData.
                _emaLockingConnection.Client.PowerOff(_emaLockingConnection.Lock);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Reboots the device.
        /// </summary>
        public void Reboot()
        {
            CheckConnection();
            try
            {
                _emaLockingConnection.Client.Reboot(_emaLockingConnection.Lock);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Sets the system time on the reader.
        /// </summary>
        /// <param name="date">System time in UTC. Format "yyyy-MM-dd HH:mm:ss.fff".</param>
        public void SetDeviceTime(string date)
        {
            CheckConnection();
            try
            {
                // The date string is passed on exactly as given. It is not parsed or
                // format-checked in this method.
                _emaLockingConnection.Client.SetDeviceTime(_emaLockingConnection.Lock, date);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }



        /// <summary>
        /// Copies the face metrics one to one and base64-encodes the enrolled feature bytes. When
        /// EnrolFaceFeature or its byte array is null, FaceFeature is left unset.
        /// </summary>
        private FaceData ConvertFace(Face face)
        {
            FaceData faceData = new FaceData();
            faceData.UserUUID = face.FaceUID;
            faceData.SubId = face.SubId;
            faceData.FaceEyeWidth = face.FaceEyeWidth;
            faceData.FaceFeatureSize = face.FaceFeatureSize;
            faceData.FaceFrontalScore = face.FaceFrontalScore;
            faceData.FaceLeftEyeX = face.FaceLeftEyeX;
            faceData.FaceRightEyeX = face.FaceRightEyeX;
            faceData.FaceRoll = face.FaceRoll;
            faceData.FaceScore = face.FaceScore;
            if (face.EnrolFaceFeature != null
                && face.EnrolFaceFeature.FaceFeature != null )
            {
                faceData.FaceFeature = Convert.ToBase64String(face.EnrolFaceFeature.FaceFeature);
            }
            return faceData;
        }


        /// <summary>
        /// Stops the single capture camera operation.
        /// </summary>
        public void Stop()
        {
            CheckConnection();
            try
            {
                var result = _emaLockingConnection.Client.StopCamera(_emaLockingConnection.Lock);
                // Success requires both the Success flag and the exact status 'Stopped camera'.
                // Any other combination is raised as an error and handed to HandleException.
                if(result.Success && result.Status=="Stopped camera")
                {
                    //OK
                }
                else
                {
                    throw new InvalidOperationException("Error stopping camera.");
                }

            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        public bool CaptureWideView()
        {
            CheckConnection();
            try
            {
                var result = _emaLockingConnection.Client.CaptureWideViewImage(_emaLockingConnection.Lock);
                // A refused capture is reported through the return value rather than as an
                // exception.
                return result.Success;

            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
            // Reached only when HandleException returns instead of throwing, so the caller sees
            // false.
            return false;
        }

        public bool Started
        {
            get
            {
                CheckConnection();
                try
                {

                    // Each read of Started makes a round trip to the device, because no state is
                    // cached on the instance.
                    CameraControlResponse result = _emaLockingConnection.Client.GetCameraControlStatus(_emaLockingConnection.Lock);
                    // Any failed response, or any status other than 'Started', reads as not
                    // started.
                    return result.Success && result.Status == "Started";
                }
                catch (Exception e)
                {
                    _emaLockingConnection.HandleException(e);
                }
                return false;
            }
        }

        /// <summary>
        /// Gets the camera preview capture.
        /// </summary>
        /// <returns>Preview of image. Null if the camera is not started.</returns>
        public FaceIrisCapture GetPreviewData()
        {
            // Stays null when the client returns no response, or when an exception is handled
            // without being rethrown.
            FaceIrisCapture imageCapture = null;
            CheckConnection();
            try
            {
                PreviewResponse previewResponse = _emaLockingConnection.Client.GetPreviewData(_emaLockingConnection.Lock);
                if (previewResponse != null)
                {
                    imageCapture = new FaceIrisCapture();
                    // Each image is decoded only when its base64 string is non-empty. A missing
                    // eye or face image leaves that property at its default, while the geometry
                    // fields below are still copied.
                    if (previewResponse.LeftEye.Length > 0)
                    {
                        MemoryStream leftEyeStream = new MemoryStream(Convert.FromBase64String(previewResponse.LeftEye));
                        // The stream is left open after FromStream returns, because GDI+ can
                        // need the stream for later access to the image.
                        imageCapture.LeftEye = System.Drawing.Image.FromStream(leftEyeStream);
                    }
                    if (previewResponse.RightEye.Length > 0)
                    {
                        MemoryStream rightEyeStream = new MemoryStream(Convert.FromBase64String(previewResponse.RightEye));
                        imageCapture.RightEye = System.Drawing.Image.FromStream(rightEyeStream);
                    }
                    if (previewResponse.FaceImage.Length > 0)
                    {
                        MemoryStream faceImageStream = new MemoryStream(Convert.FromBase64String(previewResponse.FaceImage));
                        imageCapture.FaceImage = System.Drawing.Image.FromStream(faceImageStream);
                    }
                    // The distance, boundary, centre, radius, message and switch fields are copied
                    // straight from the response without conversion.
                    imageCapture.AvgDistance = previewResponse.AvgDistance;
                    imageCapture.LeftBoundary = previewResponse.LeftBoundary;
                    imageCapture.RightBoundary = previewResponse.RightBoundary;
                    imageCapture.LeftIrisCenterX = previewResponse.LeftIrisCenterX;
                    imageCapture.RightIrisCenterX = previewResponse.RightIrisCenterX;
                    imageCapture.LeftIrisCenterY = previewResponse.LeftIrisCenterY;
                    imageCapture.RightIrisCenterY = previewResponse.RightIrisCenterY;
                    imageCapture.LeftEyeCenterX = previewResponse.LeftEyeCenterX;
                    imageCapture.RightEyeCenterX = previewResponse.RightEyeCenterX;
                    imageCapture.LeftEyeCenterY = previewResponse.LeftEyeCenterY;
                    imageCapture.RightEyeCenterY = previewResponse.RightEyeCenterY;
                    imageCapture.LeftIrisRadius = previewResponse.LeftIrisRadius;
                    imageCapture.RightIrisRadius = previewResponse.RightIrisRadius;
                    imageCapture.LeftDistance = previewResponse.LeftDistance;
                    imageCapture.RightDistance = previewResponse.RightDistance;
                    imageCapture.Message = previewResponse.Message;
                    imageCapture.SwitchFlag = previewResponse.SwitchFlag;
                }

            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
            return imageCapture;
        }

        /// <summary>
        /// Deletes all camera selected face preview data.
        /// </summary>
        public void DeleteAllSelectedFacePreviewData()
        {
            CheckConnection();
            try
            {
                _emaLockingConnection.Client.DeleteAllSelectedFacePreviewData(_emaLockingConnection.Lock);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Gets the camera selected face preview.
        /// </summary>
        /// <returns>Preview of selected face image. Null if the camera is not started of there is no preview available.</returns>
        public SelectedFaceCapture GetSelectedFacePreviewData()
        {
            // Stays null when there is no response, or when an exception is handled without being
            // rethrown.
            SelectedFaceCapture imageCapture = null;
            CheckConnection();
            try
            {
                SelectedFacePreviewResponse selectedFacePreviewResponse = _emaLockingConnection.Client.GetSelectedFacePreviewData(_emaLockingConnection.Lock);
                if (selectedFacePreviewResponse != null)
                {
                    imageCapture = new SelectedFaceCapture();
                    if (selectedFacePreviewResponse.FaceOff.Length > 0)
                    {
                        // The face-off string is decoded twice: once into the raw byte array kept
                        // on the capture, and once into the stream behind the image. As a result
                        // the array and the image never share a buffer.
                        imageCapture.FaceOff24bitBmpByteArray = Convert.FromBase64String(selectedFacePreviewResponse.FaceOff);
                        MemoryStream faceOffStream = new MemoryStream(Convert.FromBase64String(selectedFacePreviewResponse.FaceOff));
                        imageCapture.FaceOff = System.Drawing.Image.FromStream(faceOffStream);
                    }
                    // Only an image is produced for the face-on picture; no raw byte array is kept
                    // for it.
                    if (selectedFacePreviewResponse.FaceOn.Length > 0)
                    {
                        MemoryStream faceOnStream = new MemoryStream(Convert.FromBase64String(selectedFacePreviewResponse.FaceOn));
                        imageCapture.FaceOn = System.Drawing.Image.FromStream(faceOnStream);
                    }
                }

            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
            return imageCapture;
        }
    }
}
