using System;
using System.Diagnostics;
using System.Diagnostics.CodeAnalysis;
using System.Linq;
using System.Net.Sockets;
using System.Runtime.CompilerServices;
using System.Runtime.Versioning;
using System.Security.Cryptography;
using System.Web;
using PacketProtocol;
using Newtonsoft;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using Transport;
using PacketModels;

namespace UniversalOfflineSDK
{
    public class PushDataService
    {
        [MethodImpl(MethodImplOptions.NoInlining)]
        public PushDataService(
          string DeviceIP,
          string Pass)
        {
            deviceIp = string.Empty;
            pass = string.Empty;
            deviceIp = DeviceIP;
            pass = Pass;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public PushDataService(
          string DeviceIP)
        {
            deviceIp = string.Empty;
            pass = string.Empty;
            deviceIp = DeviceIP;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public PushDataService()
        {
            deviceIp = string.Empty;
            pass = string.Empty;
            deviceIp = GlobalData.DeviceIP;
            pass = GlobalData.Pass;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        private string BuildUrl(string action)
        {
            return "http://" + deviceIp + ":8090/" + action;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        private string BuildHeartBeatBody(string url, int interval)
        {
            return string.Concat(new object[] {
          "pass=",
          HttpUtility.UrlEncode(pass),
          "&url=",
          HttpUtility.UrlEncode(url),
          "&interval=",
          interval});
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public ResponseMsg SetDeviceHeartBeat(
          string Url,
          int interval)
        {
            string requestUrl = BuildUrl("setDeviceHeartBeat");
            string body = BuildHeartBeatBody(Url, interval);
            HttpClientHelper client = new HttpClientHelper();
            bool success;
            string errorInfo;
            string responseData;
            success = client.PostForm(requestUrl, body, null, out errorInfo, out responseData);
            ResponseMsg response = new ResponseMsg() {
          IsSuccess = success,
          SDKErrorInfo = errorInfo,
          ResponseData = responseData};
            return response;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        private string BuildTaskInterfaceBody(string url)
        {
            return "pass=" + HttpUtility.UrlEncode(pass) + "&url=" + HttpUtility.UrlEncode(url);
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public ResponseMsg SetTaskInterfaceAddress(
          string Url)
        {
            string requestUrl = BuildUrl("setTaskInterfaceAddress");
            string body = BuildTaskInterfaceBody(Url);
            HttpClientHelper client = new HttpClientHelper();
            bool success;
            string errorInfo;
            string responseData;
            success = client.PostForm(requestUrl, body, null, out errorInfo, out responseData);
            ResponseMsg response = new ResponseMsg() {
          IsSuccess = success,
          SDKErrorInfo = errorInfo,
          ResponseData = responseData};
            return response;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        private string BuildTaskResultsBody(string url)
        {
            return "pass=" + HttpUtility.UrlEncode(pass) + "&url=" + HttpUtility.UrlEncode(url);
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public ResponseMsg SetTaskProcessingResultsAddress(
          string Url)
        {
            string requestUrl = BuildUrl("setTaskProcessingResultsAddress");
            string body = BuildTaskResultsBody(Url);
            HttpClientHelper client = new HttpClientHelper();
            bool success;
            string errorInfo;
            string responseData;
            success = client.PostForm(requestUrl, body, null, out errorInfo, out responseData);
            ResponseMsg response = new ResponseMsg() {
          IsSuccess = success,
          SDKErrorInfo = errorInfo,
          ResponseData = responseData};
            return response;
        }
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string deviceIp;
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string pass;
    }
    [Serializable]
    public class ResponseMsg
    {
        [MethodImpl(MethodImplOptions.NoInlining)]
        public ResponseMsg()
        {
            IsSuccess = false;
            SDKErrorInfo = string.Empty;
            ResponseData = string.Empty;
        }
        public bool IsSuccess;
        public string SDKErrorInfo;
        public string ResponseData;
    }
}
