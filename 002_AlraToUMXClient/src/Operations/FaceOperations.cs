/*
 * Manages face records on a UMX unit through a locked client: listing, fetching, adding, updating
 * and deleting them. Outgoing Face objects are converted to FaceData with their feature bytes
 * base64-encoded, and incoming FaceData is converted back by decoding the feature. Listing all
 * faces walks numbered pages until the server reports no more. Errors whose text carries 404 or
 * 409 become ArgumentException for a missing or duplicate face, and all other exceptions go to the
 * connection's HandleException.
 */
using System;
using System.Collections.Generic;
using AlraTo.UMXClient.Entities;
using AlraTo.UMXClient.Packets;
using System.ServiceModel;

namespace AlraTo.UMXClient.Operations
{
    internal class FaceOperations : OperationsBase
    {
        /// <summary>
        /// Creates a new FaceOperations.
        /// </summary>
        /// <param name="emaLockingConnection">Locking connection to UMX</param>
		public FaceOperations(UMXLockingConnection emaLockingConnection)
        {
            // All calls share this connection's client and lock.
            _emaLockingConnection = emaLockingConnection;
        }

        #region Face operations

        /// <summary>
        /// Gets all Faces stored on the UMX unit.
        /// </summary>
        /// <returns>All Faces stored on the UMX unit.</returns>
        public List<Face> GetFaces()
        {
            List<Face> processedEntities = new List<Face>();
            CheckConnection();
            try
            {
                // Pages are numbered from 1, and each loop pass requests exactly one page.
                int pageIndex = 1;
                bool hasMore = true;
                while (hasMore)
                {
                    CommonCollectionResponse<FaceData> processedEntitiesFromClient = _emaLockingConnection.Client.GetFaces(_emaLockingConnection.Lock, pageIndex);
                    if (processedEntitiesFromClient != null && processedEntitiesFromClient.Items != null)
                    {
                        foreach (FaceData processedEntity in processedEntitiesFromClient.Items)
                        {
                            processedEntities.Add(ConvertFaceData(processedEntity));
                        }
                        // The loop continues only while the server says more remain and the page
                        // just read was not empty. An empty page therefore ends paging even if
                        // HasMore is true. Example: page 1 returns 50 items with HasMore true, and
                        // page 2 returns 10 items with HasMore false, so the result holds 60 faces
                        // after two calls.
                        hasMore = processedEntitiesFromClient.HasMore && processedEntitiesFromClient.Items.Length > 0;
                        pageIndex++;
                    }
                    else
                    {
                        // A null response or null item array ends paging, and any faces already
                        // gathered are kept.
                        hasMore = false;
                    }
                }
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
            // If HandleException returns instead of throwing, the faces read from earlier pages
            // are still returned.
            return processedEntities;
        }


        /// <summary>
        /// Gets all Faces stored on the UMX unit.
        /// </summary>
        /// <returns>All Faces stored on the UMX unit.</returns>
        public List<Face> GetFaces(string faceUID)
        {
            List<Face> processedEntities = new List<Face>();
            CheckConnection();
            try
            {
                // Unlike the parameterless overload, this overload makes a single request with no
                // paging.
                CommonCollectionResponse<FaceData> processedEntitiesFromClient = _emaLockingConnection.Client.GetFaces(_emaLockingConnection.Lock, faceUID);
                if (processedEntitiesFromClient != null && processedEntitiesFromClient.Items != null)
                {
                    foreach (FaceData processedEntity in processedEntitiesFromClient.Items)
                    {
                        processedEntities.Add(ConvertFaceData(processedEntity));
                    }
                }
            }
            catch (EndpointNotFoundException e)
            {
                // This ArgumentException is thrown from inside a catch clause, so the catch
                // (Exception) below does not see it; it goes straight to the caller instead of
                // HandleException. A 404 is recognised only from the text of the inner exception's
                // message.
                if (e.InnerException!=null && e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("Face " + faceUID + " does not exist");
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
            return processedEntities;
        }


        /// <summary>
        /// Gets the specified Face stored on the UMX unit.
        /// </summary>
        /// <param name="faceUID">The unique user Face UID. Usually 9 digits.</param>
        /// <returns>Face that is stored on the UMX device.<c>Null</c> if Face does not exist.</returns>
        public Face GetFace(string faceUID, int subId)
        {
            // Stays null if HandleException returns without rethrowing.
            Face processedEntitiesFromClient = null;
            CheckConnection();
            try
            {
                FaceData processedEntity = _emaLockingConnection.Client.GetFace(_emaLockingConnection.Lock, faceUID, subId);
                processedEntitiesFromClient = ConvertFaceData(processedEntity);
            }
            catch(EndpointNotFoundException e)
            {
                if(e.InnerException!=null && e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("Face uuid " + faceUID +", subId "+subId+ " does not exist");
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
            return processedEntitiesFromClient;
        }

        /// <summary>
        /// Adds a new face to the UMX unit.
        /// </summary>
        /// <param name="face">Face to add to the UMX unit database. Must be a unique Face UID, otherwise <see cref="ArgumentException"/> is thrown.</param>
        public void AddFace(Face face)
        {
            CheckConnection();
            try
            {
                _emaLockingConnection.Client.AddFace(_emaLockingConnection.Lock, ConvertFace(face));
            }
            catch (ProtocolException e)
            {
                // Here the 409 is looked for in the ProtocolException's own message, not in an
                // inner exception.
                if (e.Message.Contains("409"))
                {
                    throw new ArgumentException("Face " + face.FaceUID + " already exists");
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
        /// Deletes a face from the UMX unit.
        /// </summary>
        /// <param name="faceUID">The unique face UID. Usually 9 digits.</param>
        public void DeleteFace(string faceUID, int subId)
        {
            CheckConnection();
            try
            {
                // A missing face surfaces as ArgumentException only when the inner exception's
                // message mentions 404. Other endpoint errors go to HandleException.
                _emaLockingConnection.Client.DeleteFace(_emaLockingConnection.Lock, faceUID, subId);
            }
            catch (EndpointNotFoundException e)
            {
                if (e.InnerException != null && e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("Face " + faceUID + " does not exist");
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
        /// Updates a Face known to the UMX unit
        /// </summary>
        /// <param name="face">Face to update in the UMX unit. |Face FaceUID needs to exist.</param>
        public void UpdateFace(Face face)
        {
            CheckConnection();
            try
            {
                // The face's own FaceUID and SubId choose which record is updated, and the same
                // values are also sent inside the converted body.
                _emaLockingConnection.Client.UpdateFace(_emaLockingConnection.Lock, face.FaceUID, face.SubId, ConvertFace(face));
            }
            catch (EndpointNotFoundException e)
            {
                if (e.InnerException != null && e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("Face " + face.FaceUID + " does not exist");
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
        /// Copies every metric, including FaceLEDState, and base64-encodes the feature bytes.
        /// FaceFeature stays unset when the feature or its bytes are null, so ConvertFaceData later
        /// reads back a null string.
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
            faceData.FaceLEDState = face.FaceLEDState;
            if (face.EnrolFaceFeature != null
                && face.EnrolFaceFeature.FaceFeature != null )
            {
                faceData.FaceFeature = Convert.ToBase64String(face.EnrolFaceFeature.FaceFeature);
            }

            return faceData;
        }

        /// <summary>
        /// Reverses ConvertFace, turning server data into the caller's Face type.
        /// </summary>
        private Face ConvertFaceData(FaceData faceData)
        {
            Face face = new Face();
            face.FaceUID = faceData.UserUUID;
            face.SubId = faceData.SubId;
            face.FaceEyeWidth = faceData.FaceEyeWidth;
            face.FaceFeatureSize = faceData.FaceFeatureSize;
            // The frontal score, roll and score are narrowed with explicit casts to float.
            face.FaceFrontalScore = (float)faceData.FaceFrontalScore;
            face.FaceLeftEyeX = faceData.FaceLeftEyeX;
            face.FaceRightEyeX = faceData.FaceRightEyeX;
            face.FaceRoll = (float)faceData.FaceRoll;
            face.FaceScore = (float)faceData.FaceScore;
            face.FaceLEDState = faceData.FaceLEDState;
            // EnrolFaceFeature is always set to an object, even when the server sent no feature.
            face.EnrolFaceFeature = CreateEnrolFaceFeature(faceData.FaceFeature);
            return face;
        }

        private EnrolFaceFeature CreateEnrolFaceFeature(string faceFeatureAsBase64)
        {
            byte[] faceFeature = null;
            // A null or empty string yields an EnrolFaceFeature that wraps a null array. Otherwise
            // the string is decoded, so a 4-character base64 string gives 3 bytes.
            if (faceFeatureAsBase64 != null && faceFeatureAsBase64.Length > 0)
            {
                faceFeature = Convert.FromBase64String(faceFeatureAsBase64);
            }
            return new EnrolFaceFeature(faceFeature);
        }

        #endregion

    }
}
