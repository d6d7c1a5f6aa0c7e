/*
 * Wraps a device's HTTP record endpoints, for querying and deleting both recognition records and
 * IC records, by parameter object, by time string or by unix time. Every public operation follows
 * the same path. GetAbsoluteURL builds the endpoint address on port 8090 of the stored device IP,
 * and a private string-building overload assembles the URL-encoded pass plus the operation's
 * fields. A fresh HttpClientHelper then sends it, as a GET for lookups and as a form POST for
 * deletions. The helper's success flag, error text and raw response body are copied unchanged into
 * a ResponseMsg, and nothing here parses the device's reply. The parameter model classes at the
 * end hold the fields these strings are built from.
 */
using Transport;
using System;
using System.Web;

namespace UniversalOfflineSDK
{
    /// <summary>
    /// Holds only the device address and password, both fixed at construction. No call changes
    /// them, so one instance can serve any number of requests.
    /// </summary>
    public class RecordService
    {
        /// <summary>
        /// 设备IP
        /// </summary>
        private string DeviceIP;

        /// <summary>
        /// 设备密码
        /// </summary>
        private string Pass;

        #region 共用  

        /// <summary>
        /// 获取完整API的URL
        /// </summary>
        /// <param name="api"></param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        private string GetAbsoluteURL(string api)
        {
            return "http://" + (this.DeviceIP + ":8090/" + api);
        }

        #endregion

        #region 构造函数  

        /// <summary>
        /// 构造函数
        /// </summary> 
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="Pass">设备密码</param>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public RecordService(string DeviceIP, string Pass)
        {
            // The empty-string defaults are replaced at once by the arguments, so a null argument
            // ends up stored as null.
            this.DeviceIP = string.Empty;
            this.Pass = string.Empty;
            this.DeviceIP = DeviceIP;
            this.Pass = Pass;
        }

        /// <summary>
        /// 构造函数
        /// </summary> 
        /// <param name="DeviceIP">设备IP</param> 
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public RecordService(string DeviceIP)
        {
            this.DeviceIP = string.Empty;
            // Pass stays empty here, so every request from this instance sends an empty "pass="
            // value.
            this.Pass = string.Empty;
            this.DeviceIP = DeviceIP;
        }

        /// <summary>
        /// 构造函数
        /// </summary>  
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public RecordService()
        {
            this.DeviceIP = string.Empty;
            this.Pass = string.Empty;
            // GlobalData is read once, here. Assigning it later does not affect an instance that
            // is already built.
            this.DeviceIP = GlobalData.DeviceIP;
            this.Pass = GlobalData.Pass;
        }

        #endregion

        #region 新版查找记录  

        /// <summary>
        /// 新版查找记录参数拼接字符串
        /// </summary>
        /// <param name="newFindRecordsParam">新版查找记录参数</param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        private string GetDataString(NewFindRecordsParam newFindRecordsParam)
        {
            // Builds
            // "pass=...&personId=...&startTime=...&endTime=...&length=...&model=...&order=...&index=...",
            // with the string fields URL-encoded and the numbers written as plain decimal text.
            // The model field defaults to int.MinValue, which is sent as an empty value: model
            // left at its default gives "&model=", while model 1 gives "&model=1". A null string
            // field makes UrlEncode return null, which string.Concat writes as nothing, so an
            // unset personId is sent as "personId=". Spaces become "+", so a startTime of
            // "2018-05-22 150122" goes out as "2018-05-22+150122".
            return string.Concat(new object[]
            {
                "pass=",
                HttpUtility.UrlEncode(this.Pass),
                "&personId=",
                HttpUtility.UrlEncode(newFindRecordsParam.personId),
                "&startTime=",
                HttpUtility.UrlEncode(newFindRecordsParam.startTime),
                "&endTime=",
                HttpUtility.UrlEncode(newFindRecordsParam.endTime),
                "&length=",
                newFindRecordsParam.length,
                "&model=",
                newFindRecordsParam.model == int.MinValue ? (object)string.Empty : newFindRecordsParam.model,
                "&order=",
                HttpUtility.UrlEncode(newFindRecordsParam.order),
                "&index=",
                newFindRecordsParam.index
            });
        }

        /// <summary>
        /// 新版查找记录
        /// </summary>
        /// <param name="newFindRecordsParam"></param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public ResponseMsg NewFindRecords(NewFindRecordsParam newFindRecordsParam)
        {
            // The parameter object must not be null. GetDataString dereferences it without a
            // check, and the resulting exception is not caught here.
            string api = this.GetAbsoluteURL("newFindRecords");
            // Overload resolution on the argument's static type picks the NewFindRecordsParam
            // version of GetDataString. Passing a different model type selects a different field
            // set.
            string dataString = this.GetDataString(newFindRecordsParam);
            // A new helper is created for every request, and nothing is shared between calls of
            // this class.
            HttpClientHelper client = new HttpClientHelper();
            bool success;
            string errorInfo;
            string responseData;
            // Lookups send the encoded string through HttpGet, and deletions below use PostForm.
            // The third argument is null in every call of this class.
            success = client.HttpGet(api, dataString, null, out errorInfo, out responseData);
            // IsSuccess only mirrors the helper's return value. Any outcome the device reports is
            // left unparsed in ResponseData.
            ResponseMsg responseMsg = new ResponseMsg
            {
                IsSuccess = success,
                SDKErrorInfo = errorInfo,
                ResponseData = responseData
            };
            return responseMsg;
        }

        #endregion

        #region 新版删除记录

        /// <summary>
        /// 新版删除记录参数拼接字符串
        /// </summary>
        /// <param name="newDeleteRecordsParam"></param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        private string GetDataString(NewDeleteRecordsParam newDeleteRecordsParam)
        {
            // Sends the same pass, personId, time-range and model fields as the lookup, with the
            // same int.MinValue-to-empty rule for model, but no paging or order fields.
            return string.Concat(new object[]
            {
                "pass=",
                HttpUtility.UrlEncode(this.Pass),
                "&personId=",
                HttpUtility.UrlEncode(newDeleteRecordsParam.personId),
                "&startTime=",
                HttpUtility.UrlEncode(newDeleteRecordsParam.startTime),
                "&endTime=",
                HttpUtility.UrlEncode(newDeleteRecordsParam.endTime),
                "&model=",
                newDeleteRecordsParam.model == int.MinValue ? (object)string.Empty : newDeleteRecordsParam.model
            });
        }

        /// <summary>
        /// 新版删除记录
        /// </summary>
        /// <param name="newDeleteRecordsParam"></param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public ResponseMsg NewDeleteRecords(NewDeleteRecordsParam newDeleteRecordsParam)
        {
            // Builds its ResponseMsg the same way as NewFindRecords; only the endpoint name, the
            // field set and the HTTP method differ.
            string api = this.GetAbsoluteURL("newDeleteRecords");
            string dataString = this.GetDataString(newDeleteRecordsParam);
            HttpClientHelper client = new HttpClientHelper();
            bool success;
            string errorInfo;
            string responseData;
            success = client.PostForm(api, dataString, null, out errorInfo, out responseData);
            ResponseMsg responseMsg = new ResponseMsg
            {
                IsSuccess = success,
                SDKErrorInfo = errorInfo,
                ResponseData = responseData
            };
            return responseMsg;
        }

        /// <summary>
        /// 新版按unixTime删除记录参数拼接字符串
        /// </summary>
        /// <param name="newDeleteRecordsParam"></param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        private string GetDataStringByUnixTime(NewDeleteRecordsParam newDeleteRecordsParam)
        {
            // Produces exactly the same string as the NewDeleteRecordsParam overload of
            // GetDataString. Only the endpoint used by NewDeleteRecordsByUnixTime differs, so
            // startTime and endTime go out as whatever text the caller supplies.
            return string.Concat(new object[]
            {
                "pass=",
                HttpUtility.UrlEncode(this.Pass),
                "&personId=",
                HttpUtility.UrlEncode(newDeleteRecordsParam.personId),
                "&startTime=",
                HttpUtility.UrlEncode(newDeleteRecordsParam.startTime),
                "&endTime=",
                HttpUtility.UrlEncode(newDeleteRecordsParam.endTime),
                "&model=",
                newDeleteRecordsParam.model == int.MinValue ? (object)string.Empty : newDeleteRecordsParam.model
            });
        }

        /// <summary>
        /// 新版(按unixTime)删除记录
        /// </summary>
        /// <param name="newDeleteRecordsParam"></param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public ResponseMsg NewDeleteRecordsByUnixTime(NewDeleteRecordsParam newDeleteRecordsParam)
        {
            // Sent to "newDeleteRecordsByUnixTime" with PostForm; the result is wrapped exactly as
            // in NewDeleteRecords.
            string api = this.GetAbsoluteURL("newDeleteRecordsByUnixTime");
            string dataString = this.GetDataStringByUnixTime(newDeleteRecordsParam);
            HttpClientHelper client = new HttpClientHelper();
            bool success;
            string errorInfo;
            string responseData;
            // Same PostForm call as NewDeleteRecords. The two methods send identical bodies and
            // differ only in the URL.
            success = client.PostForm(api, dataString, null, out errorInfo, out responseData);
            ResponseMsg responseMsg = new ResponseMsg
            {
                IsSuccess = success,
                SDKErrorInfo = errorInfo,
                ResponseData = responseData
            };
            return responseMsg;
        }

        #endregion

        #region 查找记录  

        /// <summary>
        /// 查找记录参数拼接字符串
        /// </summary>
        /// <param name="findRecordsParam"></param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        private string GetDataString(FindRecordsParam findRecordsParam)
        {
            // Writes the fields in the order personId, time range, index, length, and sends
            // neither model nor order. Index and length go out as plain numbers, so a default of 0
            // is sent as "0" rather than left out.
            return string.Concat(new object[]
            {
                "pass=",
                HttpUtility.UrlEncode(this.Pass),
                "&personId=",
                HttpUtility.UrlEncode(findRecordsParam.personId),
                "&startTime=",
                HttpUtility.UrlEncode(findRecordsParam.startTime),
                "&endTime=",
                HttpUtility.UrlEncode(findRecordsParam.endTime),
                "&index=",
                findRecordsParam.index,
                "&length=",
                findRecordsParam.length
            });
        }

        /// <summary>
        /// 查找记录
        /// </summary>
        /// <param name="findRecordsParam">查找记录参数</param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public ResponseMsg FindRecords(FindRecordsParam findRecordsParam)
        {
            // Uses the "findRecords" endpoint with HttpGet. Paging comes entirely from index and
            // length in the parameter object.
            string api = this.GetAbsoluteURL("findRecords");
            string dataString = this.GetDataString(findRecordsParam);
            HttpClientHelper client = new HttpClientHelper();
            bool success;
            string errorInfo;
            string responseData;
            success = client.HttpGet(api, dataString, null, out errorInfo, out responseData);
            ResponseMsg responseMsg = new ResponseMsg
            {
                IsSuccess = success,
                SDKErrorInfo = errorInfo,
                ResponseData = responseData
            };
            return responseMsg;
        }

        /// <summary>
        ///(按时间)删除记录参数拼接字符串
        /// </summary>
        /// <param name="time">yyyy-MM-dd HHmmss 的正则，如：2019年03月15日17点04分05秒，传入数据为20190315170405</param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        private string GetDataString(string time)
        {
            // Sends only the password and the single time string. Digits pass through UrlEncode
            // unchanged, so a compact numeric time arrives as typed, while a space in it would
            // become "+".
            return "pass=" + HttpUtility.UrlEncode(this.Pass) + "&time=" + HttpUtility.UrlEncode(time);
        }


        /// <summary>
        /// (按时间)删除记录
        /// </summary>
        /// <param name="time">yyyy-MM-dd HHmmss 的正则，如：2019年03月15日17点04分05秒，传入数据为20190315170405</param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public ResponseMsg DeleteRecords(string time)
        {
            string api = this.GetAbsoluteURL("deleteRecords");
            // Resolves to the string overload of GetDataString because the argument is a string;
            // the parameter-object overloads are not candidates.
            string dataString = this.GetDataString(time);
            HttpClientHelper client = new HttpClientHelper();
            bool success;
            string errorInfo;
            string responseData;
            // The device's answer, if any, is returned raw in ResponseData, and errorInfo comes
            // only from the helper, never from this class.
            success = client.PostForm(api, dataString, null, out errorInfo, out responseData);
            ResponseMsg responseMsg = new ResponseMsg
            {
                IsSuccess = success,
                SDKErrorInfo = errorInfo,
                ResponseData = responseData
            };
            return responseMsg;
        }

        /// <summary>
        ///(按UnixTime)按时间删除记录参数拼接字符串
        /// </summary>
        /// <param name="time"></param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        private string GetDataStringByUnixTime(string time)
        {
            // Same shape as the time-string overload but under the key "unixTime". The value is
            // sent as text, so formatting the number is up to the caller.
            return "pass=" + HttpUtility.UrlEncode(this.Pass) + "&unixTime=" + HttpUtility.UrlEncode(time);
        }

        /// <summary>
        ///(按UnixTime)按时间删除记录
        /// </summary>
        /// <param name="unixTime"></param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public ResponseMsg DeleteRecordsByUnixTime(string unixTime)
        {
            // The unixTime string is forwarded as-is, with no check that it is numeric or
            // non-empty.
            string api = this.GetAbsoluteURL("deleteRecordsByUnixTime");
            string dataString = this.GetDataStringByUnixTime(unixTime);
            HttpClientHelper client = new HttpClientHelper();
            bool success;
            string errorInfo;
            string responseData;
            success = client.PostForm(api, dataString, null, out errorInfo, out responseData);
            ResponseMsg responseMsg = new ResponseMsg
            {
                IsSuccess = success,
                SDKErrorInfo = errorInfo,
                ResponseData = responseData
            };
            return responseMsg;
        }

        #endregion

        #region 查找ic记录 

        /// <summary>
        /// 查找记录参数拼接字符串
        /// </summary>
        /// <param name="findICRecordsParam"></param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        private string GetDataString(FindICRecordsParam findICRecordsParam)
        {
            // Same fields as the FindRecordsParam overload, but with length written before index.
            // Both numeric fields are always sent, as 0 when left unset.
            return string.Concat(new object[]
            {
                "pass=",
                HttpUtility.UrlEncode(this.Pass),
                "&personId=",
                HttpUtility.UrlEncode(findICRecordsParam.personId),
                "&startTime=",
                HttpUtility.UrlEncode(findICRecordsParam.startTime),
                "&endTime=",
                HttpUtility.UrlEncode(findICRecordsParam.endTime),
                "&length=",
                findICRecordsParam.length,
                "&index=",
                findICRecordsParam.index
            });
        }

        /// <summary>
        /// 查找记录
        /// </summary>
        /// <param name="findICRecordsParam">查找记录参数</param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public ResponseMsg FindICRecords(FindICRecordsParam findICRecordsParam)
        {
            // Queries the IC record endpoint "findICRecords" with HttpGet, building its query from
            // the FindICRecordsParam overload.
            string api = this.GetAbsoluteURL("findICRecords");
            string dataString = this.GetDataString(findICRecordsParam);
            HttpClientHelper client = new HttpClientHelper();
            bool success;
            string errorInfo;
            string responseData;
            // Sent with HttpGet like the other lookups, so IsSuccess reflects only the helper's
            // result for this query.
            success = client.HttpGet(api, dataString, null, out errorInfo, out responseData);
            ResponseMsg responseMsg = new ResponseMsg
            {
                IsSuccess = success,
                SDKErrorInfo = errorInfo,
                ResponseData = responseData
            };
            return responseMsg;
        }

        /// <summary>
        ///(按时间)删除ic记录参数拼接字符串
        /// </summary>
        /// <param name="time">yyyy-MM-dd HHmmss 的正则，如：2019年03月15日17点04分05秒，传入数据为20190315170405</param> 
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        private string GetICDataString(string time)
        {
            // Builds the same "pass=...&time=..." string as the record-deletion overload. It needs
            // its own name because a second GetDataString overload taking one string could not
            // coexist with that one.
            return "pass=" + HttpUtility.UrlEncode(this.Pass) + "&time=" + HttpUtility.UrlEncode(time);
        }

        /// <summary>
        /// (按时间)删除ic记录
        /// </summary>
        /// <param name="time">yyyy-MM-dd HHmmss 的正则，如：2019年03月15日17点04分05秒，传入数据为20190315170405</param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public ResponseMsg DeleteICRecords(string time)
        {
            // Posts the time string to "deleteICRecords"; the result is wrapped the same way as
            // every other operation here.
            string api = this.GetAbsoluteURL("deleteICRecords");
            string dataString = this.GetICDataString(time);
            HttpClientHelper client = new HttpClientHelper();
            bool success;
            string errorInfo;
            string responseData;
            success = client.PostForm(api, dataString, null, out errorInfo, out responseData);
            ResponseMsg responseMsg = new ResponseMsg
            {
                IsSuccess = success,
                SDKErrorInfo = errorInfo,
                ResponseData = responseData
            };
            return responseMsg;
        }

        /// <summary>
        ///(按UnixTime)按时间删除ic记录参数拼接字符串
        /// </summary>
        /// <param name="time"></param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        private string GetICDataStringByUnixTime(string time)
        {
            // Identical to GetDataStringByUnixTime(string) and used only by the IC unix-time
            // deletion.
            return "pass=" + HttpUtility.UrlEncode(this.Pass) + "&unixTime=" + HttpUtility.UrlEncode(time);
        }

        /// <summary>
        /// (按UnixTime)按时间删除ic记录
        /// </summary>
        /// <param name="time"></param>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public ResponseMsg DeleteICRecordsByUnixTime(string time)
        {
            // Posts to "deleteICRecordsByUnixTime" using PostForm. A null or empty time is still
            // sent, as an empty "unixTime=" value.
            string api = this.GetAbsoluteURL("deleteICRecordsByUnixTime");
            string dataString = this.GetICDataStringByUnixTime(time);
            HttpClientHelper client = new HttpClientHelper();
            bool success;
            string errorInfo;
            string responseData;
            success = client.PostForm(api, dataString, null, out errorInfo, out responseData);
            ResponseMsg responseMsg = new ResponseMsg
            {
                IsSuccess = success,
                SDKErrorInfo = errorInfo,
                ResponseData = responseData
            };
            return responseMsg;
        }

        #endregion
    }

    #region 参数模型
    /// <summary>
    /// 查找记录参数模型
    /// </summary>
    [Serializable]
    public class NewFindRecordsParam
    {
        /// <summary>
        /// 用户序号
        /// </summary>
        public string personId;

        /// <summary>
        /// 开始时间：要和endTime配置使用，如2018-05-22 150122
        /// </summary>
        public string startTime;

        /// <summary>
        /// 截止时间：要和endTime配置使用，如2018-05-25 180516
        /// </summary>
        public string endTime;

        /// <summary>
        /// 记录数
        /// </summary>
        public int length;

        /// <summary>
        /// 比对成功模式： 为空获取所有数据 0 比对成功，1 比对失败
        /// </summary>
        public int model = int.MinValue;

        /// <summary>
        /// 排序： 为空获取全部 DESC 倒序，ASC 正序
        /// </summary>
        public string order;

        /// <summary>
        /// 查询索引： 为空时默认从0开始
        /// </summary>
        public int index;
    }

    /// <summary>
    /// 根据参数删除考勤记录参数模型
    /// </summary>
    [Serializable]
    public class NewDeleteRecordsParam
    {
        /// <summary>
        /// 用户序号
        /// </summary>
        public string personId;

        /// <summary>
        /// 开始时间：要和endTime配置使用，如2018-01-01 233154
        /// </summary>
        public string startTime;

        /// <summary>
        ///  截止时间：要和endTime配置使用，如2018-01-01 233154
        /// </summary>
        public string endTime;

        /// <summary>
        ///  比对模式：为空表示删除所有数据，0 比对成功，1 比对失败
        /// </summary>
        public int model = int.MinValue;
    }

    /// <summary>
    /// 查找记录
    /// </summary>
    [Serializable]
    public class FindRecordsParam
    {
        /// <summary>
        /// 用户序号
        /// </summary>
        public string personId;

        /// <summary>
        /// 开始时间：要和endTime配置使用，如2018-05-22 150122
        /// </summary>
        public string startTime;

        /// <summary>
        /// 截止时间：要和endTime配置使用，如2018-05-25 180516
        /// </summary>
        public string endTime;

        /// <summary>
        /// 记录数
        /// </summary>
        public int length;

        /// <summary>
        /// 查询索引： 为空时默认从0开始
        /// </summary>
        public int index;
    }
    /// <summary>
    /// 查找ic记录
    /// </summary>
    [Serializable]
    public class FindICRecordsParam
    {
        /// <summary>
        /// 用户序号
        /// </summary>
        public string personId;

        /// <summary>
        /// 开始时间：要和endTime配置使用，如2018-05-22 150122
        /// </summary>
        public string startTime;

        /// <summary>
        /// 截止时间：要和endTime配置使用，如2018-05-25 180516
        /// </summary>
        public string endTime;

        /// <summary>
        /// 记录数
        /// </summary>
        public int length;

        /// <summary>
        /// 查询索引： 为空时默认从0开始
        /// </summary>
        public int index;
    }


    #endregion
}
