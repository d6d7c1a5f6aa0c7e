/*
 * Wraps a device's person and permission endpoints: each public method builds a URL-encoded body,
 * sends it through a new HttpClientHelper and returns a ResponseMsg. The private GetUrl and
 * GetURLEncoded* helpers share the instance's DeviceIP and Pass. Every body begins with the
 * encoded pass field, followed by fields specific to the request. Methods that take a parameter
 * object serialize it to JSON with JsonHelper first and stop before any request if that fails. No
 * state changes between calls, and no call order is required once the object is constructed.
 */
using System;
using System.Collections.Generic;
using System.Web;
using Newtonsoft.Json;
using JsonHelpers;
using Transport;


namespace UniversalOfflineSDK
{
    /// <summary>
    /// 人员管理类
    /// </summary>
    public class PersonService
    {
        #region 私有成员

        /// <summary>
        /// 设备IP
        /// </summary>
        private string DeviceIP = string.Empty;
        /// <summary>
        /// 请求权限码
        /// </summary>
        private string Pass = string.Empty;

        #endregion

        #region 构造函数

        /// <summary>
        /// 人员管理构造函数，实例化时传入设备IP和权限码
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="Pass">权限码</param>
        public PersonService(string DeviceIP, string Pass)
        {
            this.DeviceIP = DeviceIP;
            this.Pass = Pass;
        }

        /// <summary>
        /// 人员管理构造函数，实例化时传入设备IP，权限码为空
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        public PersonService(string DeviceIP)
        {
            // Pass keeps its initializer string.Empty here, so every body this instance builds
            // starts with an empty value, "pass=&...".
            this.DeviceIP = DeviceIP;
        }

        /// <summary>
        /// 人员管理构造函数，实例化时未传入请求参数，使用GlobalData里的请求参数
        /// </summary>
        public PersonService()
        {
            // GlobalData is read once, here; if GlobalData changes later, this instance keeps the
            // values it copied.
            this.DeviceIP = GlobalData.DeviceIP;
            this.Pass = GlobalData.Pass;
        }

        #endregion
        
        #region 获取URL

        /// <summary>
        /// 获取URL
        /// </summary>
        /// <param name="requestName">请求名称</param>
        /// <returns></returns>
        private string GetUrl(string requestName)
        {
            // The result is the http scheme, the device IP as given with no encoding, the fixed
            // port 8090, then the request name as the path. For example, "person/find" ends the
            // URL with ":8090/person/find".
            return "http://" + DeviceIP + ":8090/" + requestName;
        }

        /// <summary>
        ///  获取urlencoded格式
        /// </summary>
        /// <param name="paramJson"></param> 
        /// <returns></returns>
        private string GetURLEncoded(string paramJson)
        {
            // The whole serialized parameter object goes into a single "person" field. Both it and
            // Pass are percent-encoded, so quotes and braces in the JSON survive the form
            // encoding.
            return "pass=" + HttpUtility.UrlEncode(Pass) + "&person=" + HttpUtility.UrlEncode(paramJson);
        }

        /// <summary>
        ///  获取urlencoded格式
        /// </summary>
        /// <param name="idList"></param> 
        /// <returns></returns>
        private string GetURLEncoded(List<string> idList)
        {
            string id = string.Empty;

            // Multiple IDs are joined with commas into a single id field. For example,
            // ["1","2","3"] gives the value "1,2,3", while a single ["7"] gives "7". The list must
            // hold at least one element.
            if(idList.Count > 1)
            {
                id = idList[0];

                for (int i = 1; i < idList.Count; i++)
                {
                    id = id + "," + idList[i];
                }
            }
            else
            {
                // Only reached with exactly one element here, because PersonDelete returns early
                // on an empty list; an empty list would make idList[0] throw.
                id = idList[0];
            }

            // The joined string is encoded as one value, so its commas are percent-encoded along
            // with everything else.
            return "pass=" + HttpUtility.UrlEncode(Pass) + "&id=" + HttpUtility.UrlEncode(id);
        }

        /// <summary>
        ///  获取urlencoded格式
        /// </summary>
        /// <param name="personId"></param> 
        /// <returns></returns>
        private string GetURLEncodedByPersonID(string personId)
        {
            // Gives the same body as GetURLEncodedByPersonId; the face IC card registration and
            // permission-delete calls use this spelling.
            return "pass=" + HttpUtility.UrlEncode(Pass) + "&personId=" + HttpUtility.UrlEncode(personId);
        }

        /// <summary>
        ///  获取urlencoded格式
        /// </summary>
        /// <param name="id"></param>
        /// <returns></returns>
        private string GetURLEncodedById(string id)
        {
            // Sends a single ID under the "id" key, not "personId"; PersonFind relies on this.
            return "pass=" + HttpUtility.UrlEncode(Pass) + "&id=" + HttpUtility.UrlEncode(id);
        }

        /// <summary>
        ///  获取urlencoded格式
        /// </summary>
        /// <param name="personId"></param> 
        /// <param name="length"></param> 
        /// <param name="index"></param> 
        /// <returns></returns>
        private string GetURLEncodedWithLIPageParm(string personId, int length, int index)
        {
            // length and index are appended as plain integers without encoding. For example,
            // personId "p1", length 10 and index 0 give "...&personId=p1&length=10&index=0".
            return "pass=" + HttpUtility.UrlEncode(Pass) + "&personId=" + HttpUtility.UrlEncode(personId) + "&length=" + length + "&index=" + index;
        }

        /// <summary>
        /// 获取urlencoded格式
        /// </summary>
        /// <param name="passList"></param> 
        /// <param name="personIdList"></param> 
        /// <returns></returns>
        private string GetURLEncoded(List<string> passList,List<string> personIdList)
        {
            // string.Join returns an empty string for an empty list, so empty lists still send the
            // fields, but with no value ("passtime=&personId=").
            string passtime=string.Join(",", passList.ToArray());
            string personId= string.Join(",", personIdList.ToArray());

            // Permission-group IDs and person IDs are each sent as one comma-separated field. For
            // example, ["a","b"] and ["p1"] give passtime "a,b" and personId "p1".
            return "pass=" + HttpUtility.UrlEncode(Pass) + "&passtime=" + HttpUtility.UrlEncode(passtime) + "&personId=" + HttpUtility.UrlEncode(personId);
        }

        /// <summary>
        ///  获取urlencoded格式
        /// </summary>
        /// <param name="paramJson"></param> 
        /// <returns></returns>
        private string GetURLEncodedTemporary(string paramJson)
        {
            // The "passtime" key here carries an entire serialized object, including its personId,
            // rather than just group IDs; PersonCreatePasstime depends on that.
            return "pass=" + HttpUtility.UrlEncode(Pass) + "&passtime=" + HttpUtility.UrlEncode(paramJson);
        }

        /// <summary>
        ///  获取urlencoded格式
        /// </summary>
        /// <param name="personID"></param> 
        /// <returns></returns>
        private string GetURLEncodedByPersonId(string personID)
        {
            // Gives the same body as GetURLEncodedByPersonID; PersonDeletePassTime uses this
            // spelling.
            return "pass=" + HttpUtility.UrlEncode(Pass) + "&personId=" + HttpUtility.UrlEncode(personID);
        }

        /// <summary>
        ///  获取urlencoded格式
        /// </summary>
        /// <param name="passtime"></param> 
        /// <param name="personId"></param> 
        /// <returns></returns>
        private string GetURLEncodedWithParm(string passtime, string personId)
        {
            // The passtime argument is sent under the key "time", not "passtime", which is what
            // PersonPermissionsCreate relies on.
            return "pass=" + HttpUtility.UrlEncode(Pass) + "&time=" + HttpUtility.UrlEncode(passtime) + "&personId=" + HttpUtility.UrlEncode(personId);
        }

        /// <summary>
        ///  获取urlencoded格式
        /// </summary>
        /// <param name="PersonPermissionTimeParam"></param> 
        /// <returns></returns>
        private string GetURLEncodedTemporary(PersonPermissionTimeParam PersonPermissionTimeParam)
        {
            // The three fields are read straight off the parameter object and each is encoded
            // separately. The start and end times are passed through as the caller wrote them; no
            // format is checked here.
            return "pass=" + HttpUtility.UrlEncode(Pass) + "&personId=" + HttpUtility.UrlEncode(PersonPermissionTimeParam.personId) + "&startTime=" + HttpUtility.UrlEncode(PersonPermissionTimeParam.startTime) + "&endTime=" + HttpUtility.UrlEncode(PersonPermissionTimeParam.endTime);
        }

        /// <summary>
        ///  获取urlencoded格式
        /// </summary>
        /// <param name="personId"></param> 
        /// <param name="length"></param> 
        /// <param name="index"></param> 
        /// <returns></returns>
        private string GetURLEncoded(string personId, int length, int index)
        {
            // Builds the same body as GetURLEncodedWithLIPageParm; PermissionInfo uses this
            // overload and PersonFindByPage uses the other.
            return "pass=" + HttpUtility.UrlEncode(Pass) + "&personId=" + HttpUtility.UrlEncode(personId) + "&length=" + length + "&index=" + index;
        }

        #endregion

        #region 接口二
        /// <summary>
        /// 创建人员
        /// </summary>
        /// <param name="personCreateParam">人员管理添加参数</param>
        /// <returns></returns>
        public ResponseMsg PersonCreate(PersonCreateParam personCreateParam)
        {
            ResponseMsg responseMsg = new ResponseMsg();
            string url = GetUrl("person/create");
            string urlencoded = string.Empty;

            JsonHelper jsonHelper = new JsonHelper();
            // Serialization has to succeed before anything is sent, because its JSON text becomes
            // the "person" field.
            if (jsonHelper.TrySerialize<PersonCreateParam>(out string paramJson, personCreateParam))
            {
                urlencoded = GetURLEncoded(paramJson);
            }
            else
            {
                // On serialization failure the method returns here without sending anything:
                // IsSuccess is false, ResponseData is empty and SDKErrorInfo carries a fixed
                // message.
                responseMsg.IsSuccess = false;
                responseMsg.SDKErrorInfo = "Serialization failed";
                responseMsg.ResponseData = "";
                return responseMsg;
            }

            // A new helper is created on each call, so no connection or state is shared between
            // calls at this level.
            HttpClientHelper httpClientHelper = new HttpClientHelper();

            // The third argument is passed as null. The helper's bool and its two out strings are
            // the only source of the result.
            bool val = httpClientHelper.PostForm(url, urlencoded, null, out string sdkErrorInfo, out string responseData);
            // IsSuccess reflects only what PostForm reported. The device's reply is left unparsed
            // in ResponseData for the caller to interpret.
            responseMsg.IsSuccess = val;
            responseMsg.SDKErrorInfo = sdkErrorInfo;
            responseMsg.ResponseData = responseData;

            return responseMsg;
        }
        #endregion

        #region 接口三

        /// <summary>
        ///  删除单一或批量人员
        /// </summary>
        /// <param name="idList"></param> 
        /// <returns></returns>
        public ResponseMsg PersonDelete(List<string> idList)
        {
            ResponseMsg responseMsg = new ResponseMsg();
            string url = GetUrl("person/delete");
            string urlencoded = string.Empty;
            // This guard is needed because GetURLEncoded(List<string>) indexes idList[0] without
            // checking. An empty list returns a failed ResponseMsg with no request sent.
            if (idList.Count < 1)
            {
                responseMsg.SDKErrorInfo = "List has at least one element";
                responseMsg.ResponseData = "";
                responseMsg.IsSuccess = false;
                return responseMsg;
            }
            else
            {
                // One call deletes all given IDs, since they travel together as a single
                // comma-joined id field.
                urlencoded = GetURLEncoded(idList);
            }

            HttpClientHelper httpClientHelper = new HttpClientHelper();

            bool val = httpClientHelper.PostForm(url, urlencoded, null, out string sdkErrorInfo, out string responseData);
            responseMsg.IsSuccess = val;
            responseMsg.SDKErrorInfo = sdkErrorInfo;
            responseMsg.ResponseData = responseData;

            return responseMsg;
        }

        #endregion

        #region 接口四

        /// <summary>
        /// 修改人员
        /// </summary>
        /// <param name="personUpdateParam">修改人员参数</param>
        /// <returns></returns>
        public ResponseMsg PersonUpdate(PersonUpdateParam personUpdateParam)
        {
            ResponseMsg responseMsg = new ResponseMsg();
            string url = GetUrl("person/update");
            string urlencoded = string.Empty;

            JsonHelper jsonHelper = new JsonHelper();
            // Unlike PersonCreateParam, the permission fields of PersonUpdateParam start at 0
            // rather than 2, except passwordPermission, which starts at 1. Any the caller leaves
            // unset are serialized with those values.
            if (jsonHelper.TrySerialize<PersonUpdateParam>(out string paramJson, personUpdateParam))
            {
                urlencoded = GetURLEncoded(paramJson);
            }
            else
            {
                responseMsg.IsSuccess = false;
                responseMsg.SDKErrorInfo = "Serialization failed";
                responseMsg.ResponseData = "";
                return responseMsg;
            }

            HttpClientHelper httpClientHelper = new HttpClientHelper();

            bool val = httpClientHelper.PostForm(url, urlencoded, null, out string sdkErrorInfo, out string responseData);
            responseMsg.IsSuccess = val;
            responseMsg.SDKErrorInfo = sdkErrorInfo;
            responseMsg.ResponseData = responseData;

            return responseMsg;
        }

        #endregion

        #region 接口五

        /// <summary>
        /// 根据ID查询人员
        /// </summary>
        /// <param name="id">人员ID</param>
        /// <returns></returns>
        public ResponseMsg PersonFind(string id)
        {
            ResponseMsg responseMsg = new ResponseMsg();
            string url = GetUrl("person/find");
            // Only one ID is sent, under "id"; for several records, use the paged query instead.
            string urlencoded = GetURLEncodedById(id);

            HttpClientHelper httpClientHelper = new HttpClientHelper();

            // The same pass/id encoding built for form bodies is handed to HttpGet here rather
            // than to PostForm.
            bool val = httpClientHelper.HttpGet(url, urlencoded, null, out string sdkErrorInfo, out string responseData);
            responseMsg.IsSuccess = val;
            responseMsg.SDKErrorInfo = sdkErrorInfo;
            responseMsg.ResponseData = responseData;

            return responseMsg;
        }

        #endregion

        #region 接口六

        /// <summary>
        /// 分页查询人员
        /// </summary>
        /// <param name="personId">人员ID</param>
        /// <param name="length">查询页的长度</param>
        /// <param name="index">页的位置</param>
        /// <returns></returns>
        public ResponseMsg PersonFindByPage(string personId, int length, int index)
        {
            ResponseMsg responseMsg = new ResponseMsg();
            string url = GetUrl("person/findByPage");
            // personId, length and index are forwarded unchecked, so zero or negative page values
            // reach the device as written.
            string urlencoded = GetURLEncodedWithLIPageParm(personId, length, index);

            HttpClientHelper httpClientHelper = new HttpClientHelper();

            bool val = httpClientHelper.HttpGet(url, urlencoded, null, out string sdkErrorInfo, out string responseData);
            responseMsg.IsSuccess = val;
            responseMsg.SDKErrorInfo = sdkErrorInfo;
            responseMsg.ResponseData = responseData;

            return responseMsg;
        }
        #endregion

        #region 接口七

        /// <summary>
        /// 人员IC卡注册
        /// </summary>
        /// <param name="personId">人员ID</param>
        /// <returns></returns>
        public ResponseMsg FaceIcCardRegist(string personId)
        {
            ResponseMsg responseMsg = new ResponseMsg();
            string url = GetUrl("face/icCardRegist");
            // The body carries only the pass and the person ID; this method adds no card data.
            string urlencoded = GetURLEncodedByPersonID(personId);

            HttpClientHelper httpClientHelper = new HttpClientHelper();

            bool val = httpClientHelper.PostForm(url, urlencoded, null, out string sdkErrorInfo, out string responseData);
            responseMsg.IsSuccess = val;
            responseMsg.SDKErrorInfo = sdkErrorInfo;
            responseMsg.ResponseData = responseData;

            return responseMsg;
        }

        #endregion

        #region 接口八

        /// <summary>
        /// 创建永久时间权限
        /// </summary>
        /// <param name="personCreatePasstimeParam"></param>
        /// <returns></returns>
        public ResponseMsg PersonCreatePasstime(PersonCreatePasstimeParam personCreatePasstimeParam)
        {
            ResponseMsg responseMsg = new ResponseMsg();
            PersonCreatePasstimeTemporaryParam PersonCreatePasstimeTemporaryParam = new PersonCreatePasstimeTemporaryParam();
            // Only 2, 4 or 6 permission-group entries are accepted. Any other count, including 0,
            // returns "Illegal parameter" without a request.
            if (personCreatePasstimeParam.passtime.Count == 2 || personCreatePasstimeParam.passtime.Count == 4 || personCreatePasstimeParam.passtime.Count == 6)
            {
                // The list is flattened into one comma-separated string before serialization, so
                // ["a","b"] becomes passtime "a,b" in the temporary parameter.
                PersonCreatePasstimeTemporaryParam.passtime = string.Join(",", personCreatePasstimeParam.passtime.ToArray());
                PersonCreatePasstimeTemporaryParam.personId = personCreatePasstimeParam.personId;
            }
            else
            {
                responseMsg.SDKErrorInfo = "Illegal parameter";
                responseMsg.ResponseData = "";
                responseMsg.IsSuccess = false;
                return responseMsg;
            }
            string url = GetUrl("person/createPasstime");
            string urlencoded = string.Empty;
            JsonHelper jsonHelper = new JsonHelper();
            // The temporary object is serialized whole, so personId travels inside the JSON rather
            // than as a separate form field.
            if (jsonHelper.TrySerialize<PersonCreatePasstimeTemporaryParam>(out string paramJson, PersonCreatePasstimeTemporaryParam))
            {
                // The JSON goes under the "passtime" key, not "person", which is why this overload
                // of the encoder is used instead of GetURLEncoded(string).
                urlencoded = GetURLEncodedTemporary(paramJson);
            }
            else
            {
                responseMsg.SDKErrorInfo = "Serialization failed";
                responseMsg.ResponseData = "";
                responseMsg.IsSuccess = false;
                return responseMsg;
            }

            HttpClientHelper httpClientHelper = new HttpClientHelper();

            bool val = httpClientHelper.PostForm(url, urlencoded, null, out string sdkErrorInfo, out string responseData);
            responseMsg.IsSuccess = val;
            responseMsg.SDKErrorInfo = sdkErrorInfo;
            responseMsg.ResponseData = responseData;

            return responseMsg;

        }
        #endregion

        #region 接口九
        /// <summary>
        /// 发送多权限组权限给指定人员
        /// </summary>
        /// <param name="PassTimeList">权限组ID列表</param>
        /// <param name="IdList">人员ID列表</param>
        /// <returns></returns>
        public ResponseMsg PersonPassTime(List<string> PassTimeList, List<string> IdList)
        {
            ResponseMsg responseMsg = new ResponseMsg();
            string url = GetUrl("person/passtime");
            // Neither list is checked for size here, unlike PersonDelete and PersonCreatePasstime;
            // empty lists give empty fields in the body.
            string urlencoded = GetURLEncoded(PassTimeList, IdList);

            HttpClientHelper httpClientHelper = new HttpClientHelper();

            // This request goes through PutForm, while creates and deletes in this class use
            // PostForm.
            bool val = httpClientHelper.PutForm(url, urlencoded, null, out string sdkErrorInfo, out string responseData);
            responseMsg.IsSuccess = val;
            responseMsg.SDKErrorInfo = sdkErrorInfo;
            responseMsg.ResponseData = responseData;

            return responseMsg;
        }

        #endregion

        #region 接口十
        /// <summary>
        /// 删除人员所有权限组
        /// </summary>
        /// <param name="personId">人员ID</param>
        /// <returns></returns>
        public ResponseMsg PersonDeletePassTime(string personId)
        {
            ResponseMsg responseMsg = new ResponseMsg();
            string url = GetUrl("person/deletePasstime");
            // Only the person ID is sent; the request name implies all permission groups, so no
            // group list is passed.
            string urlencoded = GetURLEncodedByPersonId(personId);

            HttpClientHelper httpClientHelper = new HttpClientHelper();

            bool val = httpClientHelper.PostForm(url, urlencoded, null, out string sdkErrorInfo, out string responseData);
            responseMsg.IsSuccess = val;
            responseMsg.SDKErrorInfo = sdkErrorInfo;
            responseMsg.ResponseData = responseData;
            return responseMsg;
        }
        #endregion

        #region 接口十一
        /// <summary>
        /// 创建临时权限
        /// </summary>
        /// <param name="time">权限时间</param>
        /// <param name="personId">人员ID</param>
        /// <returns></returns>
        public ResponseMsg PersonPermissionsCreate(string time, string personId)
        {
            ResponseMsg responseMsg = new ResponseMsg();
            string url = GetUrl("person/permissionsCreate");
            // The time text is forwarded as the caller gave it, encoded but not validated, under
            // the "time" key.
            string urlencoded = GetURLEncodedWithParm(time,personId);
            HttpClientHelper httpClientHelper = new HttpClientHelper();

            bool val = httpClientHelper.PostForm(url, urlencoded, null, out string sdkErrorInfo, out string responseData);
            responseMsg.IsSuccess = val;
            responseMsg.SDKErrorInfo = sdkErrorInfo;
            responseMsg.ResponseData = responseData;

            return responseMsg;
        }

        #endregion

        #region 接口十二
        /// <summary>
        /// 创建或者刷新多个临时权限
        /// </summary>
        /// <param name="personPermissionTimeParam">临时权限参数</param>
        /// <returns></returns>
        public ResponseMsg PersonPermissionTime(PersonPermissionTimeParam personPermissionTimeParam)
        {
            ResponseMsg responseMsg = new ResponseMsg();

            string url = GetUrl("person/permissionTime");
            // The parameter object is not serialized to JSON here; its three fields become
            // separate form fields.
            string urlencoded = GetURLEncodedTemporary(personPermissionTimeParam);

            HttpClientHelper httpClientHelper = new HttpClientHelper();

            // Like PersonPassTime, this call uses PutForm rather than PostForm.
            bool val = httpClientHelper.PutForm(url, urlencoded, null, out string sdkErrorInfo, out string responseData);
            responseMsg.IsSuccess = val;
            responseMsg.SDKErrorInfo = sdkErrorInfo;
            responseMsg.ResponseData = responseData;

            return responseMsg;
        }

        #endregion

        #region 接口十三
        /// <summary>
        /// 删除人员权限
        /// </summary>
        /// <param name="personId">人员ID</param>
        /// <returns></returns>
        public ResponseMsg PersonPermissionsDelete(string personId)
        {
            ResponseMsg responseMsg = new ResponseMsg();

            string url = GetUrl("person/permissionsDelete");
            // Uses the same pass/personId body as the IC card registration call; only the request
            // name differs.
            string urlencoded = GetURLEncodedByPersonID(personId);

            HttpClientHelper httpClientHelper = new HttpClientHelper();

            bool val = httpClientHelper.PostForm(url, urlencoded, null, out string sdkErrorInfo, out string responseData);
            responseMsg.IsSuccess = val;
            responseMsg.SDKErrorInfo = sdkErrorInfo;
            responseMsg.ResponseData = responseData;

            return responseMsg;
        }

        #endregion

        #region 接口十四
        /// <summary>
        /// 分页查询人员权限
        /// </summary>
        /// <param name="personId">人员ID</param>
        /// <param name="length">查询页的长度</param>
        /// <param name="index">页的位置</param>
        /// <returns></returns>
        public ResponseMsg PermissionInfo(string personId, int length, int index)
        {
            ResponseMsg responseMsg = new ResponseMsg();

            string url = GetUrl("person/permissionInfo");
            // Builds the same paged body as PersonFindByPage, so the same personId/length/index
            // meaning holds for permission records.
            string urlencoded = GetURLEncoded(personId, length, index);

            HttpClientHelper httpClientHelper = new HttpClientHelper();

            // Paged permission data comes back unparsed in ResponseData; IsSuccess reports only
            // the helper's result.
            bool val = httpClientHelper.HttpGet(url, urlencoded, null, out string sdkErrorInfo, out string responseData);
            responseMsg.IsSuccess = val;
            responseMsg.SDKErrorInfo = sdkErrorInfo;
            responseMsg.ResponseData = responseData;

            return responseMsg;
        }

        #endregion
    }

    #region 接口二的参数
    /// <summary>
    /// 人员管理添加参数
    /// </summary>
    [Serializable]
    public class PersonCreateParam
    {
        /// <summary>
        /// 人员ID
        /// </summary>
        public string id = string.Empty;
        /// <summary>
        /// 人员姓名
        /// </summary>
        public string name = string.Empty;
        /// <summary>
        /// 工号
        /// </summary>
        public string idcardNum;
        /// <summary>
        /// ID卡卡号
        /// </summary>
        public string iDNumber;
        /// <summary>
        /// 人脸使用权限(默认:2) 
        /// </summary>
        public int facePermission = 2;
        /// <summary>
        /// IC卡使用权限(默认:2)
        /// </summary>
        public int idCardPermission = 2;
        /// <summary>
        /// 人脸与卡双重验证权限(默认:2)
        /// </summary>
        public int faceAndCardPermission = 2;
        /// <summary>
        /// ID卡使用权限(默认:2)
        /// </summary>
        public int iDPermission = 2;
        /// <summary>
        /// 标签值
        /// </summary>
        public string tag;
        /// <summary>
        /// 电话
        /// </summary>
        public string phone;
        /// <summary>
        /// 密码
        /// </summary>
        public string password;
        /// <summary>
        /// 密码使用权限(默认:1)
        /// </summary>
        public int passwordPermission = 1;

    }
    #endregion

    #region 接口四的参数
    /// <summary>
    /// 修改人员数据
    /// </summary>
    [Serializable]
    public class PersonUpdateParam
    {
        /// <summary>
        /// 人员ID
        /// </summary>
        public string id;
        /// <summary>
        /// 人员姓名
        /// </summary>
        public string name;
        /// <summary>
        /// 工号
        /// </summary>
        public string idcardNum;
        /// <summary>
        /// ID卡卡号
        /// </summary>
        public string iDNumber;
        /// <summary>
        /// 人脸使用权限
        /// </summary>
        public int facePermission;
        /// <summary>
        /// IC卡使用权限
        /// </summary>
        public int idCardPermission;
        /// <summary>
        /// 人脸与卡双重验证权限
        /// </summary>
        public int faceAndCardPermission;
        /// <summary>
        /// ID卡使用权限
        /// </summary>
        public int iDPermission;
        /// <summary>
        /// 标签值
        /// </summary>
        public string tag;
        /// <summary>
        /// 电话
        /// </summary>
        public string phone;
        /// <summary>
        /// 密码
        /// </summary>
        public string password;
        /// <summary>
        /// 密码使用权限(默认:1)
        /// </summary>
        public int passwordPermission = 1;
    }
    #endregion

    #region 接口八的参数
    /// <summary>
    /// 创建永久权限参数
    /// </summary>
    [Serializable]
    public class PersonCreatePasstimeParam
    {
        /// <summary>
        /// 人员ID
        /// </summary>
        public string personId;
        /// <summary>
        /// 权限组ID
        /// </summary>
        public List<string> passtime = new List<string>();
        
    }
    /// <summary>
    /// 创建永久权限接口参数
    /// </summary>
    [Serializable]
    public class PersonCreatePasstimeTemporaryParam
    {
        /// <summary>
        /// 人员ID
        /// </summary>
        public string personId;
        /// <summary>
        /// 权限组ID
        /// </summary>
        public string passtime;

    }
    #endregion

    #region 接口十二的参数
    /// <summary>
    /// 临时权限参数
    /// </summary>
    [Serializable]
    public class PersonPermissionTimeParam
    {
        /// <summary>
        /// 人员ID
        /// </summary>
        public string personId;
        /// <summary>
        /// 权限开始时间
        /// </summary>
        public string startTime;
        /// <summary>
        /// 权限结束时间
        /// </summary>
        public string endTime;
    }
    #endregion

}
