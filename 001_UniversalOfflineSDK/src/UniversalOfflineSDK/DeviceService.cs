/*
 * Wraps a device's local HTTP interface on port 8090. Each public method builds an endpoint
 * address from the stored device IP and builds a form string, which most of them start with the
 * stored connection password. It sends that string through a new HttpClientHelper with PostForm,
 * PutForm or HttpGet. The helper's success flag, error text and raw reply are copied into a
 * ResponseMsg. The IP and password are set once by a constructor and only read afterwards, so one
 * instance always talks to one device with one password. Values pass through FormValue for
 * URL-encoding, and structured settings go out either as one encoded JSON field or as many
 * separate form fields.
 */
using System;
using System.Net;
using Newtonsoft.Json;
using Transport;
using JsonHelpers;

namespace UniversalOfflineSDK
{
    /// <summary>
    /// Keeps no connection or cached reply between calls. Every public method creates its own
    /// HttpClientHelper, so an instance carries only the IP and password strings, and calls don't
    /// depend on one another's order.
    /// </summary>
    public class DeviceService
    {

        /// <summary>
        /// Private property holds the device IP address
        /// </summary>
        private string DeviceIP = string.Empty;
        /// <summary>
        /// Private property holds the device Password
        /// </summary>
        private string password = string.Empty;
        /// <summary>
        /// Unused private field
        /// </summary>
        private string Timeout = string.Empty;

        /// <summary>
        /// DeviceService class default constructor 
        /// </summary>
        /// <param name="DeviceIP">Specify device IP</param>
        /// <param name="Pass">Specify device Pass</param>
        public DeviceService(string DeviceIP, string Pass)
        {
            // Both values are stored as given. Nothing here checks that the IP is non-empty or
            // that the password is in any particular form, so a bad value only surfaces once a
            // request is built and sent.
            this.DeviceIP = DeviceIP;
            this.password = Pass;
        }

        /// <summary>
        /// DeviceService class default constructor 
        /// </summary>
        /// <param name="DeviceIP">Specify device IP</param>
        public DeviceService(string DeviceIP)
        {
            // The password field keeps its string.Empty default, so every method that sends pass
            // sends the key with no value after it.
            this.DeviceIP = DeviceIP;
        }

        /// <summary>
        /// DeviceService class default constructor 
        /// </summary>
        public DeviceService()
        {
            // GlobalData is read only here. The fields keep the strings read at this moment, so
            // later assignments to GlobalData.DeviceIP or GlobalData.Pass don't reach an instance
            // that already exists.
            this.DeviceIP = GlobalData.DeviceIP;
            this.password = GlobalData.Pass;
        }

        private string Url_Head(string url_tail)
        {
            return "http://" + this.DeviceIP + ":8090/" + url_tail;
        }

        /// <summary>
        /// Every string or object value sent in a form goes through here. Null becomes an empty
        /// string, so the key is still sent but has no value. Anything else is turned into text by
        /// ToString and encoded by WebUtility.UrlEncode, which writes spaces as + and reserved
        /// characters as percent codes. For example, a b&amp;c becomes a+b%26c, so an ampersand
        /// inside a value cannot start a new field.
        /// </summary>
        private static string FormValue(object value)
        {
            return value == null ? string.Empty : WebUtility.UrlEncode(value.ToString());
        }

        /// <summary>
        /// Uses the old and new passwords passed in, not the stored one, and adds no pass field.
        /// The instance's stored password is not changed by SetPassWord, so later calls on the same
        /// instance keep sending the value it was constructed with.
        /// </summary>
        private string PassWordContent(string oldPassword, string newPassword)
        {
            return "oldPass=" + FormValue(oldPassword) + "&newPass=" + FormValue(newPassword);
        }

        /// <summary>
        /// API：设置连接设备密码
        /// </summary>
        /// <param name="OldPassword">设备原密码（可登陆设备本地进行修改）</param>
        /// <param name="NewPassword">新密码（MD5大写加密）</param>
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetPassWord(string OldPassword, string NewPassword)
        {
            // Posts oldPass and newPass to setPassWord. The helper's bool result, error text and
            // reply body are copied unchanged into the ResponseMsg. Every public method here wraps
            // its result the same way.
            string url = Url_Head("setPassWord");
            string content = PassWordContent(OldPassword, NewPassword);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, content, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        /// <summary>
        /// API：获取DeviceKey
        /// </summary>
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg GetDeviceKey()
        {
            // Posts an empty form body with no pass field, so this call needs nothing from the
            // instance but the IP. The one-argument constructor is enough for it.
            string url = Url_Head("getDeviceKey");
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, string.Empty, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        /// <summary>
        /// Used only by SetConfig. The config argument is already JSON text and is URL-encoded as
        /// one value, so {"a":1} goes out as config=%7B%22a%22%3A1%7D and its quotes and colons
        /// cannot disturb the form.
        /// </summary>
        private string ContentStr(string config)
        {
            return "pass=" + FormValue(this.password) + "&config=" + FormValue(config);
        }

        /// <summary>
        /// APT: 在线下控配置
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>
        /// <param name="TempMapSourceMax">自动模型：过滤温度配置上限</param>
        /// <param name="TempMapSourceMin">自动模型：过滤温度配置下限</param>
        /// <param name="TempMapTargetMax">自动模型：测出温度映射上限</param>
        /// <param name="TempMapTargetMin">自动模型：测出温度映射下限</param>
        /// <param name="lowTempMapSourceMax">校准模式：低温区来源温度的上限</param>
        /// <param name="lowTempMapSourceMin">校准模式：低温区来源温度的下限</param>
        /// <param name="highTempMapSourceMax">校准模式：高温区来源温度的上限</param>
        /// <param name="highTempMapSourceMin">校准模式：高温区来源温度的下限</param>
        /// <param name="lowTempMapTargetMax">校准模式：低温区映射温度的上限</param>
        /// <param name="lowTempMapTargetMin">校准模式：低温区映射温度的下限</param>
        /// <param name="highTempMapTargetMax">校准模式：高温区映射温度的上限</param>
        /// <param name="highTempMapTargetMin">校准模式：高温区映射温度的下限</param>
        /// <param name="tempMapSwitch">校准模式：为0时不进行温度映射，为1时进行</param>
        /// <param name="isTemperatureOpen">是否退出测温: 0否 1是</param>
        /// <param name="isVoiceOpen">测温时是否允许播报语音：0否 1是</param>
        /// <param name="temperatureErrorPass">超出范围是否允许通行</param>
        /// <param name="errorTemperature">测温告警阈值</param>
        /// <param name="voiceContext">播报内容。@{temp} 表示体温占位符</param>
        /// <param name="readTemperatureType">读取哪一路的温度</param>
        /// <param name="temperatureCompensation">温度补偿值，范围0.1-3.0</param>
        /// <param name="temperatureMeasurePlace">测温位置：0：不采用 1：额头 2：手腕</param>
        /// <param name="temperatureMeasureMax">设备上报的最大温度</param>
        /// <param name="temperatureMeasureMin">设备上报的最小温度</param>
        /// <param name="deviceStyle">设备类型</param>
        /// <param name="tempUnit">温度单位（0:摄氏度 1:华氏度 2:开尔文）</param>
        /// 
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetConfig(SetConfigParam setConfigParam)
        {
            // The message is created before serialization because the failure branch below fills
            // it in by hand and returns it early.
            ResponseMsg msg = new ResponseMsg();
            string url = Url_Head("setConfig");
            string contentStr = string.Empty;
            JsonHelper serialize = new JsonHelper();
            string _configString;
            // On a false result no request is sent. The caller gets IsSuccess false, SDKErrorInfo
            // set to Serialization failed and an empty ResponseData, which is the only way to tell
            // this case from a failed HTTP call.
            if (serialize.TrySerialize<SetConfigParam>(out _configString, setConfigParam))
            {
                contentStr = ContentStr(_configString);
            }
            else
            {
                msg.IsSuccess = false;
                msg.SDKErrorInfo = "Serialization failed";
                msg.ResponseData = "";
                return msg;
            }
            // Reached only after serialization succeeded. The message created at the top is filled
            // with the helper's results instead of being replaced.
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            msg.IsSuccess = flag;
            msg.SDKErrorInfo = ErrorInfo;
            msg.ResponseData = jsonStr;
            return msg;
        }

        /// <summary>
        /// API:获取设备参数信息
        /// </summary>
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg DeviceConfig()
        {
            // Reads settings with a GET. The pass string is handed to HttpGet as its parameter
            // string, not as a form body, and the password is encoded the same way as in the POST
            // calls.
            string url = Url_Head("device/config");
            string param = "pass=" + FormValue(this.password);
            HttpClientHelper rct = new HttpClientHelper();
            string errorInfo = "", jsonStr = "";
            var flag = rct.HttpGet(url, param, null, out errorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = errorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        /// <summary>
        /// Serializes with the static JsonHelper.Serialize instead of TrySerialize, so
        /// SetIdentifyModel has no early Serialization failed return. Whatever Serialize yields is
        /// URL-encoded whole into the config field.
        /// </summary>
        private string ContentStr_SetIdentifyModel(SetIdentifyModelParam config)
        {
            return "pass=" + FormValue(this.password) + "&config=" + FormValue(JsonHelper.Serialize<SetIdentifyModelParam>(config));
        }

        /// <summary>
        /// API：设置个性化配置
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>
        /// <param name="modelCode">通用算法模型：0内网 1校园 2企业 3工厂 4商场 5机场</param>
        /// <param name="isTemperatureOpen">是否进行体温监测：0否 1是</param>
        /// <param name="isTemperatureOut">是否退出测温:0否 1是</param>
        /// <param name="isVoiceOpen">是否播放语音：0否 1是</param>
        /// <param name="voiceContext">播报内容。@{temp} 表示体温占位符</param>
        /// <param name="voiceContextUnCheck">没有在校园卡内的播报内容</param>
        /// <param name="isMaskOpen">是否佩戴口罩开关, 0否 1是</param>
        /// <param name="isMaskTipOpen">是否未带口罩提示开关, 0否 1是</param>
        /// <param name="isMaskTipOutOpen">是否退出未带口罩提示, 0否 1是</param>
        /// <param name="isLogVerify">是否使用算法结果上传记录, 0否 1是</param>
        /// <param name="temperatureErrorPass">体温超范围是否可通行,0否 1是</param>
        /// <param name="errorTemperature">温度报警阈值</param>
        /// <param name="temperatureCompensation">温度补偿值，范围0.1-3.0</param>
        /// <param name="temperatureMeasurePlace">测温位置：0：不采用 1：额头 2：手腕</param>
        /// <param name="temperatureMeasureMax">设备上报的最大温度</param>
        /// <param name="temperatureMeasureMin">设备上报的最小温度</param>
        /// <param name="tempUnit">测温页面温度单位(0:摄氏度 1:华氏度 2:开尔文)</param>
        /// <param name="isIdentifyOpen">支持人脸开关和刷证开关任一开启: 0否1是</param>
        /// <param name="isCheckWhite">是否校验白名单</param>
        /// <param name="isLocalPictureSave">本地是否保存算法比中的图片 0否 1是</param>
        /// <param name="identifyThreshold">身份证刷证比对阈值</param>
        /// <param name="identityEnableMask">身份证是否需要佩戴口罩,0否 1是</param>
        /// 
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetIdentifyModel(SetIdentifyModelParam config)
        {
            // Builds the body in one step and posts it to device/setIdentifyModel. Unlike
            // SetConfig, the request goes out without a separate check on the serialization
            // result.
            string url = Url_Head("device/setIdentifyModel");
            string contentStr = ContentStr_SetIdentifyModel(config);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "";
            string jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        /// <summary>
        /// Spreads four members of the parameter object over separate form fields after pass, in a
        /// fixed order. A null member still sends its key with an empty value. A null parameter
        /// object throws NullReferenceException on the first member access, before any request is
        /// made.
        /// </summary>
        private string ContentStr_SetStrangerOutInfo(SetStrangerOutInfoParam setStrangerOutInfoParam)
        {
            return "pass=" + FormValue(this.password) + "&relaySwitch=" + FormValue(setStrangerOutInfoParam.relaySwitch) + "&serialOutMode=" + FormValue(setStrangerOutInfoParam.serialOutMode) + "&serialOutContent=" + FormValue(setStrangerOutInfoParam.serialOutContent) + "&weigenContent=" + FormValue(setStrangerOutInfoParam.weigenContent);
        }

        /// <summary>
        /// API：设置陌生人脸匹配输出信号
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="password">连接密码（md5加密）</param>
        /// <param name="relaySwitch">陌生人继电器输出状态 0常闭;1常开</param>
        /// <param name="serialOutMode">串口输出模式0字符串 1微耕</param>
        /// <param name="serialOutContent">外扩输出内容</param>
        /// <param name="weigenContent">外扩输出微耕内容</param>
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetStrangerOutInfo(SetStrangerOutInfoParam setStrangerOutInfoParam)
        {
            // Posts the stranger output settings to setStrangerOutInfo and returns the helper's
            // result in the usual ResponseMsg wrapping.
            string url = Url_Head("setStrangerOutInfo");
            string contentStr = ContentStr_SetStrangerOutInfo(setStrangerOutInfoParam);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        /// <summary>
        /// Three display flags are sent as separate fields. Whatever their type, each goes out as
        /// its ToString text, so a flag of 1 gives showIp=1.
        /// </summary>
        private string ContentStr_WidgetConfig(WidgetConfigParam widgetConfigParam)
        {
            return "pass=" + FormValue(this.password) + "&showIp=" + FormValue(widgetConfigParam.showIp) + "&showDeviceKey=" + FormValue(widgetConfigParam.showDeviceKey) + "&showPeopleNum=" + FormValue(widgetConfigParam.showPeopleNum);
        }

        /// <summary>
        /// API：左上角控件属性
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="password">连接密码（md5加密）</param>
        /// <param name="showIp">是否显示IP地址 0-不显示 1-显示</param>
        /// <param name="showDeviceKey">是否显示DeviceKey 0-不显示 1-显示</param>
        /// <param name="showPeopleNum">是否显示当日算法比对人数 0-不显示 1-显示</param>
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg WidgetConfig(WidgetConfigParam widgetConfigParam)
        {
            // Posts the widget flags to widgetConfig. No validation of the flag values is done
            // before sending.
            string url = Url_Head("widgetConfig");
            string contentStr = ContentStr_WidgetConfig(widgetConfigParam);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        /// <summary>
        /// Encoding matters for base64 text because it can hold +, / and =. Without encoding, a +
        /// would be read back as a space. FormValue turns these into %2B, %2F and %3D, so the image
        /// bytes survive the form.
        /// </summary>
        private string ContentStr_ChangeLogo(string imageBase64)
        {
            return "pass=" + FormValue(this.password) + "&imgBase64=" + FormValue(imageBase64);
        }

        /// <summary>
        /// API: 替换内置背景图片
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="password">连接密码（md5加密）</param>
        /// <param name="imageBase64">背景图片(base64编码)</param>
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg ChangeLogo(string imageBase64)
        {
            // Posts the image under the field name imgBase64 to changeLogo. A null image gives an
            // empty imgBase64 value rather than an omitted field.
            string url = Url_Head("changeLogo");
            string contentStr = ContentStr_ChangeLogo(imageBase64);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        /// <summary>
        /// Sends the image under the field name base64, not the imgBase64 used by ChangeLogo. The
        /// field name must match the endpoint it is sent to.
        /// </summary>
        private string ContentStr_ChangeDeviceImg1(string imgBase64)
        {
            return "pass=" + FormValue(this.password) + "&base64=" + FormValue(imgBase64);
        }

        /// <summary>
        /// API: 修改设备屏保显示图片（base64）
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="password">连接密码（md5加密）</param>
        /// <param name="imageBase64">背景图片(base64编码)</param>
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg ChangeDeviceImg1(string imgBase64)
        {
            // Uses PutForm instead of PostForm. The request method is chosen per endpoint in this
            // class, so swapping the helper call changes the method the device receives.
            string url = Url_Head("device/img1");
            string contentStr = ContentStr_ChangeDeviceImg1(imgBase64);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PutForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_SetDeviceDisableImg(string base64)
        {
            // Same shape as ContentStr_ChangeDeviceImg1: pass, then the encoded image under
            // base64.
            return "pass=" + FormValue(this.password) + "&base64=" + FormValue(base64);
        }

        /// <summary>
        /// API: 修改设备锁定界面（base64）
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="password">连接密码（md5加密）</param>
        /// <param name="imageBase64">背景图片(base64编码)</param>
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetDeviceDisableImg(string base64)
        {
            // The same field name as ChangeDeviceImg1 is sent, to its own device address.
            string url = Url_Head("device/disableImg");
            string contentStr = ContentStr_SetDeviceDisableImg(base64);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            // Also sent with PutForm, matching ChangeDeviceImg1.
            var flag = rct.PutForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_SetScreenOrt(string orientation)
        {
            // The orientation is taken as a string and only encoded. No range or value check
            // happens before it is sent.
            return "pass=" + FormValue(this.password) + "&orientation=" + FormValue(orientation);
        }

        /// <summary>
        /// API：设备屏幕旋转
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="password">连接密码（md5加密）</param>
        /// <param name="orientation">旋转方向(0:顺时针旋转 90度 1:顺时针旋转 180度 2:顺时针旋转 270度)</param>
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetScreenOrt(string orientation)
        {
            // Posts the orientation to setScreenOrt with the stored password.
            string url = Url_Head("setScreenOrt");
            string contentStr = ContentStr_SetScreenOrt(orientation);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_SetNetInfo(SetNetInfoParam setNetInfoParam)
        {
            // Five network fields follow pass in a fixed order. The static address fields are sent
            // even when DHCP is chosen, as empty values if they are null, and none of them is
            // checked for form here.
            return "pass=" + FormValue(this.password) + "&isDHCPMod=" + FormValue(setNetInfoParam.isDHCPMod) + "&ip=" + FormValue(setNetInfoParam.ip) + "&gateway=" + FormValue(setNetInfoParam.gateway) + "&subnetMask=" + FormValue(setNetInfoParam.subnetMask) + "&DNS=" + FormValue(setNetInfoParam.DNS);
        }

        /// <summary>
        /// API：设置IP
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>
        /// <param name="isDHCPMod">动态获取：0否 1是</param>
        /// <param name="ip">指定IP</param>
        /// <param name="gateway">指定网关</param>
        /// <param name="subnetMask">指定子网掩码</param>
        /// <param name="DNS">指定DNS</param>
        /// <returns>返回响应bool对象和返回的json字符串</returns>  
        public ResponseMsg SetNetInfo(SetNetInfoParam setNetInfoParam)
        {
            // Posts the network settings to setNetInfo and wraps the helper's result as usual.
            string url = Url_Head("setNetInfo");
            string contentStr = ContentStr_SetNetInfo(setNetInfoParam);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_SetWifi(string wifiConfigString)
        {
            // wifiMsg carries the whole serialized SetWifiParam as one URL-encoded JSON string,
            // built by SetWifi before this is called.
            return "pass=" + FormValue(this.password) + "&wifiMsg=" + FormValue(wifiConfigString);
        }

        /// <summary>
        /// API：WiFi连接
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>
        /// <param name="enableWifi">启用WIFI 0停用 1启用</param>
        /// <param name="isHide">隐藏Wi-Fi网络并防止被其他人发现 0否 1是</param>
        /// <param name="security">安全性选项 0无密码 1WPA/WAP2 PSK</param>
        /// <param name="password">wifi密码 security为1时加密码时有效</param>
        /// <param name="isDHCP">是否自动获取IP地址 0否 1是</param>
        /// <param name="ip">wifi的ip地址</param>
        /// <param name="gateway">指定默认网关</param>
        /// <param name="subnetMask">子网掩码</param>
        /// <param name="DNS">指定DNS</param>
        /// <param name="wifiType">编辑或新增wifi，默认为编辑；删除固定传参0</param>
        /// <param name="activityIndex">要编辑的wifi的位置，wifiType为编辑时必传，删除固定传参0</param>
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetWifi(SetWifiParam setWifiParam)
        {
            // Created first so the serialization-failure branch can return it directly.
            ResponseMsg msg = new ResponseMsg();
            string url = Url_Head("setWifi");
            JsonHelper serialize = new JsonHelper();
            string wifiConfigString;
            // The test is written negated, unlike in SetConfig, but the outcome is the same. On
            // failure nothing is sent, and the message reports Serialization failed with an empty
            // ResponseData.
            if (!serialize.TrySerialize<SetWifiParam>(out wifiConfigString, setWifiParam))
            {
                msg.SDKErrorInfo = "Serialization failed";
                msg.IsSuccess = false;
                msg.ResponseData = "";
                return msg;
            }
            // Only reached with a serialized string in hand, so the wifiMsg field always holds the
            // JSON produced just above.
            string contentStr = ContentStr_SetWifi(wifiConfigString);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            msg.IsSuccess = flag;
            msg.SDKErrorInfo = ErrorInfo;
            msg.ResponseData = jsonStr;
            return msg;
        }

        private string ContentStr_SetTime(string timestamp)
        {
            // The timestamp is taken as a string and sent after encoding only. No format, unit or
            // time zone is applied here.
            return "pass=" + FormValue(this.password) + "&timestamp=" + FormValue(timestamp);
        }

        /// <summary>
        /// API：校准设备时间
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="password">连接密码（md 加密）</param>
        /// <param name="timestamp">时间戳</param>
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetTime(string timestamp)
        {
            // Posts the timestamp to setTime with the stored password.
            string url = Url_Head("setTime");
            string contentStr = ContentStr_SetTime(timestamp);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_device_screenSaverTime(int time)
        {
            // The int is appended directly instead of through FormValue, because its decimal
            // digits need no URL-encoding. A time of 30 gives &time=30.
            return "pass=" + FormValue(this.password) + "&time=" + time;
        }

        /// <summary>
        /// API:设置屏保对时器时长
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>
        /// <param name="time">screenMode为“1”时，对时间间隔秒数量，大于10秒，range{10-1440}</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg ScreenSaverTime(int Time_Minute)
        {
            // Sent with PutForm. The argument named Time_Minute is forwarded unchanged as time,
            // with no range check in this method.
            string url = Url_Head("device/screenSaverTime");
            string contentStr = ContentStr_device_screenSaverTime(Time_Minute);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PutForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_device_setScreenMode(int screenMode)
        {
            // screenMode is appended as a raw int, so 1 gives &screenMode=1.
            return "pass=" + FormValue(this.password) + "&screenMode=" + screenMode;
        }

        /// <summary>
        /// API:设置屏保内置图片展示模式
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="password">连接密码（md5加密）</param>
        /// <param name="time">screenMode为“1”时，对时间间隔秒数量，大于10秒，range{10-1440}</param>
        /// <param name="screenMode">在屏保状态下显示内置图片模式 0:不显示时间 1:显示当前时间</param>
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        private ResponseMsg device_setScreenMode(int screenMode)
        {
            // Private, so only code inside this class can send device/setScreenMode. It posts
            // rather than puts.
            string url = Url_Head("device/setScreenMode");
            string contentStr = ContentStr_device_setScreenMode(screenMode);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_device_setActScreenImg(string img)
        {
            // The image string is encoded like any other value, so base64 characters such as + and
            // / survive the form.
            return "pass=" + FormValue(this.password) + "&img=" + FormValue(img);
        }

        /// <summary>
        /// API:设置屏保内置图片展示模式
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        private ResponseMsg device_setActScreenImg(string img)
        {
            // Private, so only code inside this class can post to device/setActScreenImg.
            string url = Url_Head("device/setActScreenImg");
            string contentStr = ContentStr_device_setActScreenImg(img);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_RestartDevice()
        {
            // The body is only the pass field. Other pass-only builders below produce the same
            // string.
            return "pass=" + FormValue(this.password);
        }

        /// <summary>
        /// API：重启设备
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="password">连接密码（md5加密）</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg RestartDevice()
        {
            // Posts the password alone to restartDevice. The reply is returned as the helper
            // produced it.
            string url = Url_Head("restartDevice");
            string contentStr = ContentStr_RestartDevice();
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_device_reset(bool delete)
        {
            // bool.ToString gives True or False, and ToLower turns this into true or false.
            // DeviceReset(true) therefore sends &delete=true.
            return "pass=" + FormValue(this.password) + "&delete=" + delete.ToString().ToLower();
        }

        /// <summary>
        /// API：设备信息恢复出厂设置
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <param name="delete">是否清空人员信息  false-不清空；true-清空</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg DeviceReset(bool delete)
        {
            // Posts to device/reset. The delete flag comes from the caller with no default.
            string url = Url_Head("device/reset");
            string contentStr = ContentStr_device_reset(delete);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_device_disable(bool isDisable)
        {
            // Same true/false lowering as the reset flag, so DeviceDisable(false) sends
            // &isDisable=false.
            return "pass=" + FormValue(this.password) + "&isDisable=" + isDisable.ToString().ToLower();
        }

        /// <summary>
        /// API：设置设备停用状态
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <param name="isDisable">是否被停用</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg DeviceDisable(bool isDisable)
        {
            // Sent with PutForm to device/disable.
            string url = Url_Head("device/disable");
            string contentStr = ContentStr_device_disable(isDisable);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PutForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_device_upgrade(string url)
        {
            // The url argument here is the firmware download address and is encoded like any
            // value. Its own :, / and ? become %3A, %2F and %3F, so they cannot break the form.
            return "pass=" + FormValue(this.password) + "&url=" + FormValue(url);
        }

        /// <summary>
        /// API：升级设备固件
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <param name="url">固件下载地址</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg DeviceUpgrade(string url)
        {
            // _url names the device endpoint, keeping it apart from the url argument that travels
            // in the body.
            string _url = Url_Head("device/upgrade");
            string contentStr = ContentStr_device_upgrade(url);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PutForm(_url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_SetIdentifyCallBack(string callbackUrl, int base64Enable)
        {
            // base64Enable is appended as a raw int after the encoded callbackUrl. With the
            // default of 1 the body ends &base64Enable=1.
            return "pass=" + FormValue(this.password) + "&callbackUrl=" + FormValue(callbackUrl) + "&base64Enable=" + base64Enable;
        }

        /// <summary>
        /// API：人脸回调配置
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <param name="callbackUrl">回调地址</param>  
        /// <param name="base64Enable">是否返回图片信息 0 否 1 是</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetIdentifyCallBack(string callbackUrl, int base64Enable = 1)
        {
            // Posts the callback address to setIdentifyCallBack. The optional base64Enable
            // defaults to 1 when the caller leaves it out.
            string url = Url_Head("setIdentifyCallBack");
            string contentStr = ContentStr_SetIdentifyCallBack(callbackUrl, base64Enable);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_SetImgRegCallBack(string url, int base64Enable)
        {
            // Same shape as the face callback body, but the address goes under the field name url,
            // not callbackUrl.
            return "pass=" + FormValue(this.password) + "&url=" + FormValue(url) + "&base64Enable=" + base64Enable;
        }

        /// <summary>
        /// API：注册图片回调配置
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <param name="url">回调地址</param>  
        /// <param name="base64Enable">是否返回图片信息 0 否 1 是</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetImgRegCallBack(string url, int base64Enable = 1)
        {
            // The body is built before the endpoint address here. The order has no effect, because
            // both helpers only read fields.
            string contentStr = ContentStr_SetImgRegCallBack(url, base64Enable);
            string _url = Url_Head("setImgRegCallBack");
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(_url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_SetDeviceHeartBeat(string url, int interval)
        {
            // interval is appended as a raw int with no range check. An interval of 10 gives
            // &interval=10.
            return "pass=" + FormValue(this.password) + "&url=" + FormValue(url) + "&interval=" + interval;
        }

        /// <summary>
        /// API：设备心跳配置
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <param name="url">回调地址</param>  
        /// <param name="interval">心跳间隔 单位：秒 默认 10</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetDeviceHeartBeat(string url, int interval)
        {
            // _url is the device endpoint, while url is the heartbeat target sent in the body.
            string _url = Url_Head("setDeviceHeartBeat");
            string contentStr = ContentStr_SetDeviceHeartBeat(url, interval);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(_url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_device_callback()
        {
            // The body is only pass, the same as the other read calls.
            return "pass=" + FormValue(this.password);
        }

        /// <summary>
        /// API：查询设备回调检测配置
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg DeviceCallback()
        {
            string contentStr = ContentStr_device_callback();
            string url = Url_Head("device/callback");
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            // A GET whose parameter string carries only the password, sent to device/callback.
            var flag = rct.HttpGet(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_device_openDoorControl(int type, string content)
        {
            // type is a raw int, and content is an encoded string. DeviceOpenDoorControl(1, "1")
            // gives &type=1&content=1 after pass.
            return "pass=" + FormValue(this.password) + "&type=" + type + "&content=" + FormValue(content);
        }



        /// <summary>
        /// API：远程开关门控制
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <param name="type">开门类型 1：继电器开 2：门磁打开</param>  
        /// <param name="content">开门动作 值0 常闭 值1 常开</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg DeviceOpenDoorControl(int type, string content)
        {
            // Posts to device/openDoorControl with the stored password. Neither argument is
            // checked before sending.
            string url = Url_Head("device/openDoorControl");
            string contentStr = ContentStr_device_openDoorControl(type, content);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_device_remoteHint(int displayTime, string displayText, string speech)
        {
            // displayTime is appended as a raw int, while displayText and speech are encoded.
            // Spaces in text therefore go out as + and are read back as spaces.
            return "pass=" + FormValue(this.password) + "&displayTime=" + displayTime + "&displayText=" + FormValue(displayText) + "&speech=" + FormValue(speech);
        }

        /// <summary>
        /// API：设备文字信息展示
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="password">连接密码（md5加密）</param>  
        /// <param name="displayTime">显示时间持续时间秒钟为单位 1-120 </param>  
        /// <param name="displayText">显示文字</param>  
        /// <param name="speech">发送内容</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        private ResponseMsg device_remoteHint(int displayTime, string displayText, string speech)
        {
            // Private, and sent with PutForm to device/remoteHint.
            string url = Url_Head("device/remoteHint");
            string contentStr = ContentStr_device_remoteHint(displayTime, displayText, speech);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PutForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_device_systemMode(string systemMode)
        {
            // The mode is a string, encoded and sent without checking its value.
            return "pass=" + FormValue(this.password) + "&systemMode=" + FormValue(systemMode);
        }

        /// <summary>
        /// API：设置系统设备模式
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="password">连接密码（md5加密）</param>  
        /// <param name="systemMode">系统设备模式0 体温模式 1 考勤机模式</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg DeviceSystemMode(string systemMode)
        {
            // Sent with PutForm to device/systemMode.
            string url = Url_Head("device/systemMode");
            string contentStr = ContentStr_device_systemMode(systemMode);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PutForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_device_SystemModeIcon(string isShow)
        {
            // isShow is a string, encoded, so "1" gives &isShow=1.
            return "pass=" + FormValue(this.password) + "&isShow=" + FormValue(isShow);
        }

        /// <summary>
        /// API：设置系统设备模式图标展示
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <param name="isShow">0否 1是</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg DeviceSystemModeIcon(string isShow)
        {
            // Sent with PutForm to device/systemModeIcon.
            string url = Url_Head("device/systemModeIcon");
            string contentStr = ContentStr_device_SystemModeIcon(isShow);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PutForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        /// <summary>
        /// API：获取设备密钥, 离线接口通讯加密使用
        /// </summary>
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg DeviceReadSecretKey()
        {
            // A GET with an empty parameter string and no password, so only the IP is used.
            string url = Url_Head("device/readSecretKey");
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.HttpGet(url, "", null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_deviceWriteSecretKey(string writeSecretKey)
        {
            // Only writeSecretKey goes in the body, with no pass field. A null key is sent as an
            // empty value because FormValue maps null to an empty string.
            return "writeSecretKey=" + FormValue(writeSecretKey);
        }

        /// <summary>
        /// API：读取/修改 设备密钥, 离线接口通讯加密使用
        /// </summary>
        /// <param name="writeSecretKey">写入密钥，空白时认为读取密钥</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg DeviceWriteSecretKey(string writeSecretKey)
        {
            // Posts to device/writeSecretKey. The result comes back in the same ResponseMsg
            // wrapping as the other calls.
            string url = Url_Head("device/writeSecretKey");
            string contentStr = ContentStr_deviceWriteSecretKey(writeSecretKey);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_setCardRegCallBack(string url)
        {
            // The callback address is encoded under the field name url, after pass.
            return "pass=" + FormValue(this.password) + "&url=" + FormValue(url);
        }

        /// <summary>
        /// API：用户卡号注册图片回调配置
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <param name="url">回调地址</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetCardRegCallBack(string url)
        {
            // Here the body is built before the endpoint; _url is the device address.
            string contentStr = ContentStr_setCardRegCallBack(url);
            string _url = Url_Head("setCardRegCallBack");
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(_url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_getSDKVersion()
        {
            // The body is only pass.
            return "pass=" + FormValue(this.password);
        }

        /// <summary>
        /// API:获取SDK版本
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg GetSDKVersion()
        {
            // Sent as a GET with the password as its parameter string.
            string contentStr = ContentStr_getSDKVersion();
            string url = Url_Head("getSDKVersion");
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.HttpGet(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string Content_SetFTP(string username, string password)
        {
            // The password parameter shadows the field. this.password fills pass, while the bare
            // password becomes the FTP password field. Renaming either one would change which
            // value lands in which field.
            return "pass=" + FormValue(this.password) + "&username=" + FormValue(username) + "&password=" + FormValue(password);
        }

        /// <summary>
        /// API:设置FTP信息
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <param name="username">FTP账户</param>  
        /// <param name="password">FTP密码</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetFTP(string username, string password)
        {
            // Sent through HttpGet like the read calls, so all three values travel as HttpGet's
            // parameter string instead of as a form body.
            string contentStr = Content_SetFTP(username, password);
            string url = Url_Head("setFTP");
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.HttpGet(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_device_setLanguage(string languageType)
        {
            // languageType is a string, encoded and sent unchecked.
            return "pass=" + FormValue(this.password) + "&languageType=" + FormValue(languageType);
        }

        /// <summary>
        /// API：切换设备语言
        /// </summary>
        /// <param name="deviceIp">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <param name="languageType">语言类型  0-中文 1-英语</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetLanguage(string languageType)
        {
            // Posts to device/setLanguage with the stored password.
            string url = Url_Head("device/setLanguage");
            string contentStr = ContentStr_device_setLanguage(languageType);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_TimeZone(string timeZone)
        {
            // The time zone is encoded, so GMT+08:00 goes out as GMT%2B08%3A00. Without encoding,
            // the + would be read back as a space.
            return "pass=" + FormValue(this.password) + "&timeZone=" + FormValue(timeZone);
        }

        /// <summary>
        /// API：设置时区
        /// </summary>
        /// <param name="deviceIp">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <param name="timeZone">默认 GMT+08:00</param> 
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetTimeZone(string timeZone)
        {
            // Posts to device/setTimeZone. No default is filled in here when timeZone is null; the
            // field is then sent empty.
            string url = Url_Head("device/setTimeZone");
            string contentStr = ContentStr_TimeZone(timeZone);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_device_information()
        {
            // The body is only pass.
            return "pass=" + FormValue(this.password);
        }

        /// <summary>
        /// API：获取设备信息
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg GetInformation()
        {
            // A GET to device/information with the password as its parameter string.
            string url = Url_Head("device/information");
            string contentStr = ContentStr_device_information();
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.HttpGet(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_getIdentifyModel()
        {
            // The body is only pass.
            return "pass=" + FormValue(this.password);
        }

        /// <summary>
        /// API：获取人脸算法规则信息
        /// </summary>
        /// <param name="deviceIp">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg GetIdentifyModel()
        {
            // A GET to device/getIdentifyModel. The reply JSON is returned raw and is not parsed
            // here.
            string url = Url_Head("device/getIdentifyModel");
            string contentStr = ContentStr_getIdentifyModel();
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.HttpGet(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentSetHardWareInterfaceString(int antiTamper, int audioVolume, int lightBrightness)
        {
            // Builds the JSON by hand from three ints. For example, 1, 5 and 80 give
            // {"antiTamper":1,"audioVolume":5,"lightBrightness":80}, which is then URL-encoded as
            // one config value. The values are not clamped to any range here.
            return "pass=" + FormValue(this.password) + "&config=" + FormValue("{\"antiTamper\":" + antiTamper + ",\"audioVolume\":" + audioVolume + ",\"lightBrightness\":" + lightBrightness + "}");
        }

        /// <summary>
        /// API：设置硬件接口
        /// </summary>
        /// <param name="deviceIp">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <param name="antiTamper">防拆配置 计数2</param>  
        /// <param name="audioVolume">播报音量开关 计数3 最小值0 最大值10</param>  
        /// <param name="lightBrightness">补光灯亮度 计数4 最小值0 最大值100</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetHardWareInterface(int antiTamper, int audioVolume, int lightBrightness)
        {
            // Posts the hand-built config to device/setHardWareInterface.
            string url = Url_Head("device/setHardWareInterface");
            string contentStr = ContentSetHardWareInterfaceString(antiTamper, audioVolume, lightBrightness);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_GetHardWareInterface()
        {
            // The body is only pass.
            return "pass=" + FormValue(this.password);
        }

        /// <summary>
        /// API：获取硬件接口
        /// </summary>
        /// <param name="deviceIp">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg GetHardWareInterface()
        {
            // A GET to device/getHardWareInterface with the password as its parameter string.
            string url = Url_Head("device/getHardWareInterface");
            string contentStr = ContentStr_GetHardWareInterface();
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.HttpGet(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentSetSignalInputString(int inputNo, bool isEnable, int type, string name)
        {
            // Builds the JSON by hand. isEnable is lowered to a JSON true or false, and
            // JsonConvert.ToString wraps name in quotes and escapes it. A null name becomes an
            // empty quoted string. Inputs 2, true, 1 and Door A give
            // {"inputNo":2,"isEnable":true,"type":1,"name":"Door A"} before URL-encoding.
            return "pass=" + FormValue(this.password) + "&config=" + FormValue("{\"inputNo\":" + inputNo + ",\"isEnable\":" + isEnable.ToString().ToLower() + ",\"type\":" + type + ",\"name\":" + JsonConvert.ToString(name ?? string.Empty) + "}");
        }

        /// <summary>
        /// API：数字信号输入设置
        /// </summary>
        /// <param name="deviceIp">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <param name="inputNo">设备通道</param>  
        /// <param name="isEnable">启用状态 0不启用 1启用</param>  
        /// <param name="type">类型</param>  
        /// <param name="name">名称</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetSignalInput(int inputNo, bool isEnable, int type, string name)
        {
            // Posts the config to device/setSignalInput. The JSON is valid even when name holds
            // quotes, because it was escaped above.
            string url = Url_Head("device/setSignalInput");
            string contentStr = ContentSetSignalInputString(inputNo, isEnable, type, name);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_GetSignalInput()
        {
            // The body is only pass.
            return "pass=" + FormValue(this.password);
        }

        /// <summary>
        /// API：获取数字信号输入列表
        /// </summary>
        /// <param name="deviceIp">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg GetSignalInput()
        {
            // A GET to device/getSignalInput. The list comes back unparsed in ResponseData.
            string url = Url_Head("device/getSignalInput");
            string contentStr = ContentStr_GetSignalInput();
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.HttpGet(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_AlarmCancel()
        {
            // The body is only pass.
            return "pass=" + FormValue(this.password);
        }

        /// <summary>
        /// API:取消报警
        /// </summary>
        /// <param name="deviceIp">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg AlarmCancel()
        {
            // Posts the password alone to device/alarmCancel.
            string url = Url_Head("device/alarmCancel");
            string contentStr = ContentStr_AlarmCancel();
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_setTemperatureConfig(SetTemperatureConfigClass config)
        {
            // Sends each of the 21 config members as its own form field after pass, not as JSON. A
            // null member still sends its key with an empty value. Numeric members become text
            // through ToString, which follows the current culture's number format before encoding.
            return "pass=" + FormValue(this.password) + "&deviceStyle=" + FormValue(config.deviceStyle) + "&errorTemperature=" + FormValue(config.errorTemperature) + "&highTempMapSourceMax=" + FormValue(config.highTempMapSourceMax) + "&highTempMapSourceMin=" + FormValue(config.highTempMapSourceMin) + "&highTempMapTargetMax=" + FormValue(config.highTempMapTargetMax) + "&highTempMapTargetMin=" + FormValue(config.highTempMapTargetMin) + "&isTemperatureOpen=" + FormValue(config.isTemperatureOpen) + "&isVoiceOpen=" + FormValue(config.isVoiceOpen) + "&lowTempMapSourceMax=" + FormValue(config.lowTempMapSourceMax) + "&lowTempMapSourceMin=" + FormValue(config.lowTempMapSourceMin) + "&lowTempMapTargetMax=" + FormValue(config.lowTempMapTargetMax) + "&lowTempMapTargetMin=" + FormValue(config.lowTempMapTargetMin) + "&readTemperatureType=" + FormValue(config.readTemperatureType) + "&temperatureCompensation=" + FormValue(config.temperatureCompensation) + "&temperatureErrorPass=" + FormValue(config.temperatureErrorPass) + "&temperatureMeasureMax=" + FormValue(config.temperatureMeasureMax) + "&temperatureMeasureMin=" + FormValue(config.temperatureMeasureMin) + "&temperatureMeasurePlace=" + FormValue(config.temperatureMeasurePlace) + "&tempMapSwitch=" + FormValue(config.tempMapSwitch) + "&voiceContext=" + FormValue(config.voiceContext) + "&tempUnit=" + FormValue(config.tempUnit);
        }



        /// <summary>
        /// API：设置温度测量模块配置
        /// </summary>
        /// <param name="config">设置温度测量模块配置参数</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetTemperatureConfig(SetTemperatureConfigClass config)
        {
            // Posts the flattened temperature settings to setTemperatureConfig. A null config
            // throws on the first member access, before any request is made.
            string url = Url_Head("setTemperatureConfig");
            string contentStr = ContentStr_setTemperatureConfig(config);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_setMaskConfig(int isMaskOpen, int isVoiceOpen, string voiceContext, int isMaskForceOpen)
        {
            // The three int switches are appended raw, and only voiceContext is encoded. Arguments
            // 1, 1, text and 0 give
            // &isMaskOpen=1&isVoiceOpen=1&voiceContext=text&isMaskForceOpen=0 after pass.
            return "pass=" + FormValue(this.password) + "&isMaskOpen=" + isMaskOpen + "&isVoiceOpen=" + isVoiceOpen + "&voiceContext=" + FormValue(voiceContext) + "&isMaskForceOpen=" + isMaskForceOpen;
        }

        /// <summary>
        /// API：设置测口罩配置
        /// </summary>
        /// <param name="isMaskOpen"> 是否启用口罩测量模块 0：不启用，1：启用</param>  
        ///<param name="isVoiceOpen"> 启用口罩测量时， 是否允许播报语音//（口罩未佩戴播报AudioNo.12）， 播报内容为测温配置的</param>  
        ///<param name="voiceContext"> 测量到未带口罩时语音播报内容</param> 
        ///<param name="isMaskForceOpen"> 是否启用口罩强制开启配置 0：不启用，1：启用</param>  
        ///
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetMaskConfig(int isMaskOpen, int isVoiceOpen, string voiceContext, int isMaskForceOpen)
        {
            // Posts the mask settings to setMaskConfig with the stored password.
            string url = Url_Head("setMaskConfig");
            string contentStr = ContentStr_setMaskConfig(isMaskOpen, isVoiceOpen, voiceContext, isMaskForceOpen);
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_EventCallBack(string url)
        {
            // The event address is encoded under url, after pass.
            return "pass=" + FormValue(this.password) + "&url=" + FormValue(url);
        }

        /// <summary>
        /// API：事件回调地址
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>  
        /// <param name="pass">连接密码（md5加密）</param> 
        /// <param name="url"> 事件回调地址</param>   
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg EventCallBack(string url)
        {
            // The body is built first. Url, capitalised, holds the device endpoint so it does not
            // clash with the url argument.
            string contentStr = ContentStr_EventCallBack(url);
            string Url = Url_Head("device/eventCallBack");
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(Url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }

        private string ContentStr_device_setQRCodeCallback(string url)
        {
            // The QR callback address is encoded under url, after pass.
            return "pass=" + FormValue(this.password) + "&url=" + FormValue(url);
        }

        /// <summary>
        /// API:配置二维码扫码内容回调地址
        /// </summary>
        /// <param name="DeviceIP">设备IP</param>
        /// <param name="pass">连接密码（md5加密）</param>  
        /// <param name="url">二维码扫码内容回调地址</param>  
        /// <returns>返回响应bool对象和返回的json字符串</returns>
        public ResponseMsg SetQRCodeCallback(string url)
        {
            // Url, capitalised, is the device endpoint, while url is the callback address carried
            // in the body.
            string contentStr = ContentStr_device_setQRCodeCallback(url);
            string Url = Url_Head("device/setQRCodeCallback");
            HttpClientHelper rct = new HttpClientHelper();
            string ErrorInfo = "", jsonStr = "";
            var flag = rct.PostForm(Url, contentStr, null, out ErrorInfo, out jsonStr);
            ResponseMsg responseMsg = new ResponseMsg { IsSuccess = flag, SDKErrorInfo = ErrorInfo, ResponseData = jsonStr };
            return responseMsg;
        }
    }
}
