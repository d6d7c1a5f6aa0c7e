/*
 * Declares the device's HTTP/JSON interface as a WCF service contract. Each operation's WebGet or
 * WebInvoke attribute sets its HTTP method and URI template under the /1.0 prefix, and the
 * method's parameters fill the template's path segments and query values by name. A parameter not
 * named in the template is sent as the JSON request body, and every operation that returns a value
 * declares a JSON response. Each operation except GetVersion, TryLock and StealLock takes a
 * lockUID, placed in the lock_uid query value, in the path (Unlock) or in the body (HeartBeat).
 * UMXLockState lists five lock states beside the contract.
 */
using System;
using System.ServiceModel;
using System.ServiceModel.Channels;
using System.ServiceModel.Description;
using System.ServiceModel.Web;
using AlraTo.UMXClient.Packets;
using System.Net.NetworkInformation;
using System.Net.Sockets;
using AlraTo.UMXClient.Events;

namespace AlraTo.UMXClient {
    /// <summary>
    /// WCF identifies operations by name, so each overloaded method below carries its own
    /// OperationContract Name; two operations with one name would stop the contract from loading.
    /// With no access modifier the interface is internal to its assembly.
    /// </summary>
    [ServiceContract]
    interface IUMXClient {
        /// <summary>
        /// The only GET that needs no lockUID; the fixed path is the whole request.
        /// </summary>
        [WebGet(UriTemplate="/1.0/version", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        VersionResponse GetVersion();

        /// <summary>
        /// TryLock and StealLock share the URI /1.0/lock and differ only by HTTP method, POST
        /// against PUT, so the method alone tells the two requests apart.
        /// </summary>
        [WebInvoke(Method="POST", UriTemplate="/1.0/lock", RequestFormat=WebMessageFormat.Json, ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        LockResponse TryLock();

        [WebInvoke(Method="PUT", UriTemplate="/1.0/lock", RequestFormat=WebMessageFormat.Json, ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        LockResponse StealLock();

        /// <summary>
        /// Here lockUID is a path segment after /lock/, not the lock_uid query value the other
        /// operations use.
        /// </summary>
        [WebInvoke(Method="DELETE", UriTemplate="/1.0/lock/{lockUID}", RequestFormat=WebMessageFormat.Json, ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        void Unlock(string lockUID);

        /// <summary>
        /// lockUID appears nowhere in the template, so WCF sends it as the JSON request body, a
        /// single JSON string. Under the default bare body style an operation may have at most one
        /// such parameter outside its template, which every operation here keeps to.
        /// </summary>
        [WebInvoke(Method="POST", UriTemplate="/1.0/heartbeat", RequestFormat=WebMessageFormat.Json, ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        void HeartBeat(string lockUID);

        /// <summary>
        /// curDoorStatus and door-status are separate paths with separate response types, so one
        /// cannot stand in for the other.
        /// </summary>
        [WebGet(UriTemplate="/1.0/config/curDoorStatus?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        CurDoorStatusResponse CurDoorStatus(string lockUID);

        [WebGet(UriTemplate="/1.0/config/door-status?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        DoorStatusResponse GetDoorStatus(string lockUID);

        /// <summary>
        /// The bool and int arguments are turned into query text by WCF's query string conversion;
        /// there is no body and no response format because the operation returns nothing.
        /// </summary>
        [WebInvoke(Method="PUT", UriTemplate="/1.0/config/relay?lock_uid={lockUID}&forced={forced}&duration={duration}", RequestFormat=WebMessageFormat.Json)]
        [OperationContract]
        void Relay(string lockUID, bool forced, int duration);

        /// <summary>
        /// title and type each fill one path segment. GetConfig and SetConfig address the same URI
        /// by GET and PUT, with SetConfig's ConfigData as the JSON body.
        /// </summary>
        [WebGet(UriTemplate="/1.0/config/{title}/{type}?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        ConfigData GetConfig(string lockUID, string title, string type);

        [WebInvoke(Method="PUT", UriTemplate="/1.0/config/{title}/{type}?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json)]
        [OperationContract]
        void SetConfig(string lockUID, string title, string type, ConfigData configData);

        /// <summary>
        /// GET, PUT and POST on /1.0/camera map to GetCameraData, UpdateCameraData and SetMode. Of
        /// the two that send a CameraConfiguration body, only SetMode reads back a response.
        /// </summary>
        [WebGet(UriTemplate = "/1.0/camera?lock_uid={lockUID}", ResponseFormat = WebMessageFormat.Json)]
        [OperationContract]
        CameraConfiguration GetCameraData(string lockUID);

        [WebInvoke(Method = "PUT", UriTemplate = "/1.0/camera?lock_uid={lockUID}", RequestFormat = WebMessageFormat.Json)]
        [OperationContract]
        void UpdateCameraData(string lockUID, CameraConfiguration cameraConfiguration);

        [WebInvoke(Method = "POST", UriTemplate = "/1.0/camera?lock_uid={lockUID}", RequestFormat = WebMessageFormat.Json, ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        CameraControlResponse SetMode(string lockUID, CameraConfiguration cameraConfiguration);

        /// <summary>
        /// Reads the neoface path and returns a UMXControlResponse rather than a camera type.
        /// </summary>
        [WebGet(UriTemplate = "/1.0/neoface?lock_uid={lockUID}", ResponseFormat = WebMessageFormat.Json)]
        [OperationContract]
        UMXControlResponse GetCameraTestData(string lockUID);

        /// <summary>
        /// Starting and stopping card reading are two POSTs to separate paths, neither with a body.
        /// </summary>
        [WebInvoke(Method="POST", UriTemplate="/1.0/control/card/start?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        void StartReadCard(string lockUID);

        [WebInvoke(Method="POST", UriTemplate="/1.0/control/card/stop?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        void StopReadCard(string lockUID);

        /// <summary>
        /// clearall takes no id, while ClearAPBStatus places its id as a path segment ahead of the
        /// query.
        /// </summary>
        [WebInvoke(Method="POST", UriTemplate="/1.0/control/apb/clearall?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        void ClearAPBStatusAll(string lockUID);

        [WebInvoke(Method="POST", UriTemplate="/1.0/control/apb/clear/{id}?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        void ClearAPBStatus(string lockUID, string id);

        /// <summary>
        /// WebInvoke with Method GET acts like WebGet, so this is a plain GET with no body.
        /// </summary>
        [WebInvoke(Method="GET", UriTemplate="/1.0/control/card/data?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        CardData GetCardData(string lockUID);

        /// <summary>
        /// ControlData is the only parameter outside the template, so it becomes the JSON body.
        /// </summary>
        [WebInvoke(Method="POST", UriTemplate="/1.0/control?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json, ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        void RequestSetControl(string lockUID, ControlData data);

        /// <summary>
        /// This overload and the next both POST to /1.0/camera/control/start; this one sends only
        /// lock_uid.
        /// </summary>
        [WebInvoke(Method = "POST", UriTemplate = "/1.0/camera/control/start?lock_uid={lockUID}", ResponseFormat = WebMessageFormat.Json)]
        [OperationContract]
        CameraControlResponse StartCamera(string lockUID);

        /// <summary>
        /// Adds eight boolean query flags to the same start path, each mapped to the query name in
        /// the template (faceMode to face_mode, yuvSub2 to yuvsub2). The contract name
        /// StartCameraWithModes keeps it apart from the plain StartCamera.
        /// </summary>
        [WebInvoke(Method = "POST", UriTemplate = "/1.0/camera/control/start?lock_uid={lockUID}&face_mode={faceMode}&glasses_mode={glassesMode}&both_eye_mode={bothEyeMode}&either_eye_mode={eitherEyeMode}&streaming_mode={streamingMode}&recog_mode={recogMode}&yuvsub2={yuvSub2}&face_yuvsub2={faceYuvSub2}", ResponseFormat = WebMessageFormat.Json)]
        [OperationContract( Name = "StartCameraWithModes" )]
        CameraControlResponse StartCamera(string lockUID, bool faceMode, bool glassesMode, bool bothEyeMode, bool eitherEyeMode, bool streamingMode, bool recogMode, bool yuvSub2, bool faceYuvSub2);

        /// <summary>
        /// seqUID fills the segment after matchtemplate and the SubjectData is the JSON body.
        /// </summary>
        [WebInvoke(Method = "POST", UriTemplate = "/1.0/camera/control/start/matchtemplate/{seqUID}?lock_uid={lockUID}", RequestFormat = WebMessageFormat.Json, ResponseFormat = WebMessageFormat.Json)]
        [OperationContract( Name = "MatchTemplate" )]
        CameraControlResponse MatchTemplate(string lockUID, string seqUID, SubjectData subjectData);

        /// <summary>
        /// A separate start_face path, carrying the FaceData as the JSON body.
        /// </summary>
        [WebInvoke(Method="POST", UriTemplate="/1.0/camera/control/start_face?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json, ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        CameraControlResponse StartFaceCamera(string lockUID, FaceData bigOffFaceData);

        /// <summary>
        /// PowerOff and Reboot declare a JSON request format yet have no body parameter, so their
        /// POSTs carry only the lock_uid query.
        /// </summary>
        [WebInvoke(Method="POST", UriTemplate="/1.0/camera/control/poweroff?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json, ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        void PowerOff(string lockUID);

        [WebInvoke(Method="POST", UriTemplate="/1.0/camera/control/reboot?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json, ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        void Reboot(string lockUID);

        /// <summary>
        /// date is bound into a single path segment, so its text has to fit within one segment of
        /// the URI.
        /// </summary>
        [WebInvoke(Method="POST", UriTemplate="/1.0/camera/control/setDeviceTime/{date}?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json, ResponseFormat = WebMessageFormat.Json)]
        [OperationContract]
        void SetDeviceTime(string lockUID, string date);

        /// <summary>
        /// StopCamera and CaptureWideViewImage are body-less POSTs that return the same
        /// CameraControlResponse as the start calls.
        /// </summary>
        [WebInvoke(Method = "POST", UriTemplate = "/1.0/camera/control/stop?lock_uid={lockUID}", ResponseFormat = WebMessageFormat.Json)]
        [OperationContract]
        CameraControlResponse StopCamera(string lockUID);

        [WebInvoke(Method="POST", UriTemplate="/1.0/camera/control/wide?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        CameraControlResponse CaptureWideViewImage(string lockUID);

        /// <summary>
        /// The GET on /1.0/camera/control itself, beside the POST sub-paths above.
        /// </summary>
        [WebInvoke(Method="GET", UriTemplate="/1.0/camera/control?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        CameraControlResponse GetCameraControlStatus(string lockUID);

        /// <summary>
        /// ver1 is a path of its own but returns the same collection type as GetBiometricData.
        /// </summary>
        [WebGet(UriTemplate="/1.0/biometric-data/ver1?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        CommonCollectionResponse<BiometricData> GetBiometricDataVer1(string lockUID);

        [WebGet(UriTemplate="/1.0/biometric-data?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        CommonCollectionResponse<BiometricData> GetBiometricData(string lockUID);

        /// <summary>
        /// Delete operations declare no response format since they return nothing; the id is a path
        /// segment.
        /// </summary>
        [WebInvoke(Method="DELETE", UriTemplate="/1.0/biometric-data/{id}?lock_uid={lockUID}")]
        [OperationContract]
        void DeleteBiometricData(string lockUID, string id);

        [WebGet(UriTemplate="/1.0/preview?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        PreviewResponse GetPreviewData(string lockUID);

        /// <summary>
        /// The selected-face preview is read by GET and cleared as a whole by DELETE on the same
        /// URI; no per-item delete is declared.
        /// </summary>
        [WebGet(UriTemplate="/1.0/preview/selected-face?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        SelectedFacePreviewResponse GetSelectedFacePreviewData(string lockUID);

        [WebInvoke(Method="DELETE", UriTemplate="/1.0/preview/selected-face?lock_uid={lockUID}")]
        [OperationContract]
        void DeleteAllSelectedFacePreviewData(string lockUID);

        /// <summary>
        /// The 8-bit and 24-bit saves differ only in path; both PUT an ImageToSaveData body.
        /// </summary>
        [WebInvoke(Method="PUT", UriTemplate="/1.0/biometric-data/save-8bmp?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json)]
        [OperationContract]
        void SaveBMP8ImageToDevice(string lockUID, ImageToSaveData imageToSaveData);

        [WebInvoke(Method="PUT", UriTemplate="/1.0/biometric-data/save-24bmp?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json)]
        [OperationContract]
        void SaveBMP24ImageToDevice(string lockUID, ImageToSaveData imageToSaveData);

        /// <summary>
        /// filename is a query value for both save and load. The FileData is the request body on
        /// save and the JSON result on load.
        /// </summary>
        [WebInvoke(Method="PUT", UriTemplate="/1.0/biometric-data/save-file?lock_uid={lockUID}&filename={filename}", RequestFormat=WebMessageFormat.Json)]
        [OperationContract]
        void SaveFileToDevice(string lockUID, string filename, FileData file);

        [WebInvoke(Method="GET", UriTemplate="/1.0/biometric-data/load-file?lock_uid={lockUID}&filename={filename}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        FileData LoadFileFromDevice(string lockUID, string filename);

        [WebGet(UriTemplate="/1.0/match-data?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        CommonCollectionResponse<MatchData> GetMatchData(string lockUID);

        /// <summary>
        /// Match data is read as a collection and deleted one entry at a time by the id in the
        /// path.
        /// </summary>
        [WebInvoke(Method="DELETE", UriTemplate="/1.0/match-data/{id}?lock_uid={lockUID}")]
        [OperationContract]
        void DeleteMatchData(string lockUID, string id);

        [WebInvoke(Method = "POST", UriTemplate = "/1.0/user-info?lock_uid={lockUID}", RequestFormat = WebMessageFormat.Json)]
        [OperationContract]
        void AddUserInfo(string lockUID, UserInfoData userInfoData);

        /// <summary>
        /// Two GetAllUserInfo overloads: page alone, or page with page_size under the contract name
        /// GetAllUserInfoWithPageSize.
        /// </summary>
        [WebGet(UriTemplate = "/1.0/user-info?lock_uid={lockUID}&page={page}", ResponseFormat = WebMessageFormat.Json)]
        [OperationContract]
        CommonCollectionResponse<UserInfoData> GetAllUserInfo(string lockUID, int page);

        [WebGet( UriTemplate = "/1.0/user-info?lock_uid={lockUID}&page={page}&page_size={pageSize}", ResponseFormat = WebMessageFormat.Json )]
        [OperationContract( Name = "GetAllUserInfoWithPageSize" )]
        CommonCollectionResponse<UserInfoData> GetAllUserInfo( string lockUID, int page, int pageSize );

        /// <summary>
        /// Lookups by UUID and by card sit under the distinct literal segments uuid and card, so
        /// the two URIs never collide.
        /// </summary>
        [WebGet(UriTemplate = "/1.0/user-info/uuid/{uuid}?lock_uid={lockUID}", ResponseFormat = WebMessageFormat.Json)]
        [OperationContract( Name = "GetUserInfoWithUUID" )]
        UserInfoData GetUserInfoByUUID(string lockUID, string uuid);

        [WebGet(UriTemplate = "/1.0/user-info/card/{card}?lock_uid={lockUID}", ResponseFormat = WebMessageFormat.Json)]
        [OperationContract( Name = "GetUserInfoWithCard" )]
        UserInfoData GetUserInfoByCard(string lockUID, string card);

        /// <summary>
        /// Delete and update by UUID share the GetUserInfoByUUID path and differ by DELETE and PUT;
        /// update sends the UserInfoData as the body.
        /// </summary>
        [WebInvoke(Method = "DELETE", UriTemplate = "/1.0/user-info/uuid/{uuid}?lock_uid={lockUID}")]
        [OperationContract]
        void DeleteUserInfoByUUID(string lockUID, string uuid);

        [WebInvoke(Method = "PUT", UriTemplate = "/1.0/user-info/uuid/{uuid}?lock_uid={lockUID}", RequestFormat = WebMessageFormat.Json)]
        [OperationContract]
        void UpdateUserInfoByUUID(string lockUID, string uuid, UserInfoData userInfo);

        [WebInvoke(Method = "POST", UriTemplate = "/1.0/faces?lock_uid={lockUID}", RequestFormat = WebMessageFormat.Json)]
        [OperationContract]
        void AddFace(string lockUID, FaceData faceData);

        /// <summary>
        /// Three GetFaces overloads: page, page with page_size, and an id in the path. Their
        /// contract names keep them distinct.
        /// </summary>
        [WebGet(UriTemplate = "/1.0/faces?lock_uid={lockUID}&page={page}", ResponseFormat = WebMessageFormat.Json)]
        [OperationContract]
        CommonCollectionResponse<FaceData> GetFaces(string lockUID, int page);

        [WebGet( UriTemplate = "/1.0/faces?lock_uid={lockUID}&page={page}&page_size={pageSize}", ResponseFormat = WebMessageFormat.Json )]
        [OperationContract( Name = "GetFacesWithPageSize" )]
        CommonCollectionResponse<FaceData> GetFaces( string lockUID, int page, int pageSize );

        /// <summary>
        /// Even for a single id the return type is a collection.
        /// </summary>
        [WebGet(UriTemplate = "/1.0/faces/{id}?lock_uid={lockUID}", ResponseFormat = WebMessageFormat.Json)]
        [OperationContract( Name = "GetFacesWithUUID" )]
        CommonCollectionResponse<FaceData> GetFaces(string lockUID, string id);

        /// <summary>
        /// GetFace reads /faces/subId/{id}, while DeleteFace and UpdateFace use /faces/{id}. All
        /// three pass subId as a query value next to the path id.
        /// </summary>
        [WebGet(UriTemplate = "/1.0/faces/subId/{id}?lock_uid={lockUID}&subId={subId}", ResponseFormat = WebMessageFormat.Json)]
        [OperationContract]
        FaceData GetFace(string lockUID, string id, int subId);

        [WebInvoke(Method = "DELETE", UriTemplate = "/1.0/faces/{id}?lock_uid={lockUID}&subId={subId}")]
        [OperationContract]
        void DeleteFace(string lockUID, string id, int subId);

        [WebInvoke(Method = "PUT", UriTemplate = "/1.0/faces/{id}?lock_uid={lockUID}&subId={subId}", RequestFormat = WebMessageFormat.Json)]
        [OperationContract]
        void UpdateFace(string lockUID, string id, int subId, FaceData faceData);

        /// <summary>
        /// There are no body parameters, so the declared JSON request format sends nothing; only
        /// the response is parsed.
        /// </summary>
        [WebGet(UriTemplate="/1.0/subjects/record-version?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json, ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        SubjectRecordVersionData GetSubjectRecordVersion(string lockUID);

        /// <summary>
        /// Unlike GetSubjects, this list has a single form that always takes both page and
        /// pageSize.
        /// </summary>
        [WebGet(UriTemplate="/1.0/subjects/user/list?lock_uid={lockUID}&page={page}&page_size={pageSize}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        CommonCollectionResponse<UserSimpleData> GetUserList(string lockUID, int page, int pageSize);

        /// <summary>
        /// Sent as PUT with the SubjectData as the body; the reply comes back as a DupUUIDResponse.
        /// </summary>
        [WebInvoke(Method="PUT", UriTemplate="/1.0/subjects/is-exist/template?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json, ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        DupUUIDResponse IsExistTemplate(string lockUID, SubjectData subjectData);

        /// <summary>
        /// Subjects and logs each have their own vacuum POST: subjects/vacuum here and logs/vacuum
        /// further down.
        /// </summary>
        [WebInvoke(Method="POST", UriTemplate="/1.0/subjects/vacuum?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json)]
        [OperationContract]
        void VacuumService(string lockUID);

        [WebInvoke(Method = "POST", UriTemplate = "/1.0/subjects?lock_uid={lockUID}", RequestFormat = WebMessageFormat.Json)]
        [OperationContract]
        void AddSubject(string lockUID, SubjectData subjectData);

        /// <summary>
        /// GetSubjects has a page-only form and a GetSubjectsWithPageSize form, like the user-info
        /// and face lists.
        /// </summary>
        [WebGet(UriTemplate = "/1.0/subjects?lock_uid={lockUID}&page={page}", ResponseFormat = WebMessageFormat.Json)]
        [OperationContract]
        CommonCollectionResponse<SubjectData> GetSubjects(string lockUID, int page);

        [WebGet(UriTemplate = "/1.0/subjects?lock_uid={lockUID}&page={page}&page_size={pageSize}", ResponseFormat = WebMessageFormat.Json)]
        [OperationContract( Name = "GetSubjectsWithPageSize" )]
        CommonCollectionResponse<SubjectData> GetSubjects(string lockUID, int page, int pageSize);

        /// <summary>
        /// GET, DELETE and PUT on /1.0/subjects/{id} read, remove and replace one subject; the
        /// replacement SubjectData is the PUT body.
        /// </summary>
        [WebGet(UriTemplate = "/1.0/subjects/{id}?lock_uid={lockUID}", ResponseFormat = WebMessageFormat.Json)]
        [OperationContract]
        SubjectData GetSubject(string lockUID, string id);

        [WebInvoke(Method = "DELETE", UriTemplate = "/1.0/subjects/{id}?lock_uid={lockUID}")]
        [OperationContract]
        void DeleteSubject(string lockUID, string id);

        [WebInvoke(Method = "PUT", UriTemplate = "/1.0/subjects/{id}?lock_uid={lockUID}", RequestFormat = WebMessageFormat.Json)]
        [OperationContract]
        void UpdateSubject(string lockUID, string id, SubjectData subjectData);

        [WebInvoke(Method="POST", UriTemplate="/1.0/logs/vacuum?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json)]
        [OperationContract]
        void VacuumServiceLog(string lockUID);

        [WebGet(UriTemplate="/1.0/logs?lock_uid={lockUID}&page={page}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        CommonCollectionResponse<LogEntry> GetLogs(string lockUID, int page);

        /// <summary>
        /// fromId and toId are sent under the query names min and max.
        /// </summary>
        [WebGet(UriTemplate="/1.0/logs/from/to?lock_uid={lockUID}&page={page}&min={fromId}&max={toId}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        CommonCollectionResponse<LogEntry> GetLogsFromTo(string lockUID, int page, int fromId, int toId);

        /// <summary>
        /// page=1 and order=desc are literals in the template, so the caller chooses only the size:
        /// pageSize 20 requests page=1&amp;page_size=20&amp;order=desc.
        /// </summary>
        [WebGet(UriTemplate="/1.0/logs?lock_uid={lockUID}&page=1&page_size={pageSize}&order=desc", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        CommonCollectionResponse<LogEntry> GetLatestLogs(string lockUID, int pageSize);

        /// <summary>
        /// Removes by the same min and max range that GetLogsFromTo reads, but on /logs and without
        /// a page.
        /// </summary>
        [WebInvoke(Method="DELETE", UriTemplate="/1.0/logs?lock_uid={lockUID}&min={fromId}&max={toId}")]
        [OperationContract]
        void DeleteLog(string lockUID, int fromId, int toId);

        [WebGet(UriTemplate="/1.0/logs/{id}?lock_uid={lockUID}", ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        LogEntry GetLog(string lockUID, string id);

        /// <summary>
        /// /logs/{id} has the same shape as the literal /logs/db below, so DeleteLogById with the
        /// id "db" builds the same request URI as DeleteServiceLogDB.
        /// </summary>
        [WebInvoke(Method="DELETE", UriTemplate="/1.0/logs/{id}?lock_uid={lockUID}")]
        [OperationContract]
        void DeleteLogById(string lockUID, string id);

        [WebInvoke(Method="DELETE", UriTemplate="/1.0/logs/db?lock_uid={lockUID}")]
        [OperationContract]
        void DeleteServiceLogDB(string lockUID);

        /// <summary>
        /// Firmware update runs under /1.0/update in three POST paths: start, continuos/{size} with
        /// the data string as body, and done/{size}/{totalSize}, which returns a FileData. size and
        /// totalSize travel as string path segments.
        /// </summary>
        [WebInvoke(Method="POST", UriTemplate="/1.0/update/start?lock_uid={lockUID}")]
        [OperationContract]
        void StartUpdateFW(string lockUID);

        [WebInvoke(Method="POST", UriTemplate="/1.0/update/continuos/{size}?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json)]
        [OperationContract]
        void SendDataForUpdateFW(string lockUID, string size, string data);

        [WebInvoke(Method="POST", UriTemplate="/1.0/update/done/{size}/{totalSize}?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json, ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        FileData SendLastDataForUpdateFW(string lockUID, string size, string totalSize, string data);

        /// <summary>
        /// The force variants reuse the same three paths and parameters with PUT in place of POST;
        /// the HTTP method is all that separates them from the calls above.
        /// </summary>
        [WebInvoke(Method="PUT", UriTemplate="/1.0/update/start?lock_uid={lockUID}")]
        [OperationContract]
        void StartForceUpdateFW(string lockUID);

        [WebInvoke(Method="PUT", UriTemplate="/1.0/update/continuos/{size}?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json)]
        [OperationContract]
        void SendDataForForceUpdateFW(string lockUID, string size, string data);

        [WebInvoke(Method="PUT", UriTemplate="/1.0/update/done/{size}/{totalSize}?lock_uid={lockUID}", RequestFormat=WebMessageFormat.Json, ResponseFormat=WebMessageFormat.Json)]
        [OperationContract]
        FileData SendLastDataForForceUpdateFW(string lockUID, string size, string totalSize, string data);
    }

    /// <summary>
    /// Values follow declaration order, from Broken as 0 to LockHeldByAnother as 4, so reordering
    /// them changes the integer behind each name.
    /// </summary>
    enum UMXLockState {
        Broken,
        Unlocked,

        Locking,
        Locked,
        LockHeldByAnother
    }
}
