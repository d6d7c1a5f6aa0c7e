using System;
using System.Collections.Generic;
using AlraTo.UMXClient.Entities;
using AlraTo.UMXClient.Packets;
using System.ServiceModel;
using System.ServiceModel.Description;
using System.ServiceModel.Channels;
using System.ServiceModel.Web;


namespace AlraTo.UMXClient.Operations
{
    /// <summary>
    /// User record operations; converts between the public UserInfo entity and the UserInfoData
    /// wire packet.
    /// </summary>
    class UserInfoOperations : OperationsBase
    {
        public UserInfoOperations(UMXLockingConnection emaLockingConnection)
        {
            this._emaLockingConnection = emaLockingConnection;
        }

        /// <summary>
        /// Fetches pages starting at 1 until the terminal reports no more or returns an empty page.
        /// </summary>
        public List<UserInfo> GetAllUserInfo()
        {
            List<UserInfo> users = new List<UserInfo>();
            CheckConnection();
            try
            {
                int page = 1;
                bool hasMore = true;
                while (hasMore)
                {
                    CommonCollectionResponse<UserInfoData> info = this._emaLockingConnection.Client.GetAllUserInfo(this._emaLockingConnection.Lock, page);
                    // A null response or null Items ends the loop, so a terminal that never sets
                    // HasMore cannot spin forever with nulls.
                    if (info != null && info.Items != null)
                    {
                        foreach (UserInfoData data in info.Items)
                        {
                            users.Add(ConvertUserInfoData(data));
                        }
                        hasMore = info.HasMore && info.Items.Length > 0;
                        // Page advances only after a page with items; the loop stops when HasMore
                        // is false or the page is empty.
                        page++;
                    }
                    else
                    {
                        hasMore = false;
                    }
                }

            }
            catch (Exception e)
            {
                this._emaLockingConnection.HandleException(e);
            }

            // If a page fails after earlier ones succeeded, HandleException throws and the partial
            // list is discarded.
            return users;
        }

        /// <summary>
        /// An unknown uuid becomes ArgumentException; connection faults go to HandleException.
        /// </summary>
        public UserInfo GetUserInfoByUUID(string uuid)
        {
            UserInfo userInfo = null;
            CheckConnection();
            try
            {
                UserInfoData data = this._emaLockingConnection.Client.GetUserInfoByUUID(this._emaLockingConnection.Lock, uuid);
                userInfo = ConvertUserInfoData(data);
            }
            catch (System.ServiceModel.EndpointNotFoundException e)
            {
                if (e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("UserInfo uuid " + uuid + " does not exist");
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
            return userInfo;
        }

        /// <summary>
        /// Lookup by card number, with the same 404 handling as by uuid.
        /// </summary>
        public UserInfo GetUserInfoByCard(string card)
        {
            UserInfo userInfo = null;
            CheckConnection();
            try
            {
                UserInfoData data = this._emaLockingConnection.Client.GetUserInfoByCard(this._emaLockingConnection.Lock, card);
                userInfo = ConvertUserInfoData(data);
            }
            catch (System.ServiceModel.EndpointNotFoundException e)
            {
                if (e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("UserInfo card " + card + " does not exist");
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
            return userInfo;
        }

        /// <summary>
        /// A duplicate uuid makes the terminal answer 409, seen here as a ProtocolException
        /// message, and becomes ArgumentException.
        /// </summary>
        public void AddUserInfo(UserInfo userInfo) {
            CheckConnection();
            try {
                this._emaLockingConnection.Client.AddUserInfo(this._emaLockingConnection.Lock, ConvertUserInfo(userInfo));
            } catch (System.ServiceModel.ProtocolException e) {
                if (e.Message.Contains("409"))
                {
                    throw new ArgumentException("UserInfo uuid " + userInfo.UUID + " already exists");
                }
                else
                {
                    this._emaLockingConnection.HandleException(e);
                }
            } catch (Exception e) {
                this._emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Deleting an unknown uuid is reported, not ignored.
        /// </summary>
        public void DeleteUserInfoByUUID(string uuid)
        {
            CheckConnection();
            try {
                this._emaLockingConnection.Client.DeleteUserInfoByUUID(this._emaLockingConnection.Lock, uuid);
            } catch (System.ServiceModel.EndpointNotFoundException e) {
                if (e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("UserInfo uuid " + uuid + " does not exist");
                }
                else
                {
                    this._emaLockingConnection.HandleException(e);
                }
            } catch (Exception e) {
                base._emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// The uuid in the URL comes from the record itself, so it is also the key being updated.
        /// </summary>
        public void UpdateUserInfoByUUID(UserInfo userInfo) {
            CheckConnection();
            try{
                this._emaLockingConnection.Client.UpdateUserInfoByUUID(this._emaLockingConnection.Lock, userInfo.UUID, ConvertUserInfo(userInfo));
            } catch (System.ServiceModel.EndpointNotFoundException e) {
                if (e.InnerException.Message.Contains("404"))
                {
                    throw new ArgumentException("UserInfo uuid " + userInfo.UUID + " does not exist");
                }
                else
                {
                    this._emaLockingConnection.HandleException(e);
                }
            } catch (Exception e) {
                this._emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Field-by-field copy; a new field in either type must be added here and in
        /// ConvertUserInfoData.
        /// </summary>
        private UserInfoData ConvertUserInfo(UserInfo userInfo)
        {
            UserInfoData tmpUserInfo = new UserInfoData();
            tmpUserInfo.UserUUID = userInfo.UUID;
            tmpUserInfo.Card = userInfo.Card;
            tmpUserInfo.Pin = userInfo.Pin;
            tmpUserInfo.Admin = userInfo.Admin;
            tmpUserInfo.GroupIndex = userInfo.GroupIndex;
            tmpUserInfo.ByPassCard = userInfo.ByPassCard;
            tmpUserInfo.Indivisual = userInfo.Indivisual;
            tmpUserInfo.ThreeOutStatus = userInfo.ThreeOutStatus;
            tmpUserInfo.ThreeOutAccessAllowed = userInfo.ThreeOutAccessAllowed;
            tmpUserInfo.JobCode = userInfo.JobCode;
            tmpUserInfo.TimeScheduleCode = userInfo.TimeScheduleCode;
            tmpUserInfo.APBStatus = userInfo.APBStatus;
            tmpUserInfo.Message = userInfo.Message;
            return tmpUserInfo;
        }

        private UserInfo ConvertUserInfoData(UserInfoData userInfoData)
        {
            UserInfo tmpUserInfo = new UserInfo();
            tmpUserInfo.UUID = userInfoData.UserUUID;
            tmpUserInfo.Card = userInfoData.Card;
            tmpUserInfo.Pin = userInfoData.Pin;
            tmpUserInfo.Admin = userInfoData.Admin;
            tmpUserInfo.GroupIndex = userInfoData.GroupIndex;
            tmpUserInfo.ByPassCard = userInfoData.ByPassCard;
            tmpUserInfo.Indivisual = userInfoData.Indivisual;
            tmpUserInfo.ThreeOutStatus = userInfoData.ThreeOutStatus;
            tmpUserInfo.ThreeOutAccessAllowed = userInfoData.ThreeOutAccessAllowed;
            tmpUserInfo.JobCode = userInfoData.JobCode;
            tmpUserInfo.TimeScheduleCode = userInfoData.TimeScheduleCode;
            tmpUserInfo.APBStatus = userInfoData.APBStatus;
            tmpUserInfo.Message = userInfoData.Message;
            return tmpUserInfo;
        }
    }
}
