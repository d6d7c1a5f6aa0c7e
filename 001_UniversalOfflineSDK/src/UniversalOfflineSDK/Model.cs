/*
 * Plain data holders for face create, face upload and feature-registration requests, plus a device
 * address and password kept in process-wide statics. Under Newtonsoft's defaults, public member
 * names become JSON keys unchanged, and with JsonHelper's settings any null or default-valued
 * members are omitted.
 */
using NetworkConfig;
using System;
using System.Text;
using System.Web;
using System.Web.Security;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace UniversalOfflineSDK
{
    // 人脸创建参数实体类
    [Serializable]
    public class FaceCreateByUrlParam
    {
        public string personId;//必选
        public string faceId;
        /// <summary>
        /// A string holding "true" or "false", unlike the bool isEasyWay in FaceParam.
        /// </summary>
        public string isEasyWay;//是否只检测一个人脸 true or  false
        private string _imgUrl;
        /// <summary>
        /// Kept as given; the request builders URL-encode it.
        /// </summary>
        public string imgUrl
        {
            get { return _imgUrl; }
            set
            {
                _imgUrl = value;
            }
        }
    }

    // 人脸上传参数实体类
    [Serializable]
    public class FaceParam
    {
        public string personId;//必选

        public string faceId;
        private string _url;
        public string url
        {
            get { return _url; }
            set
            {
                _url = value;
            }
        }//和base64二选一，必选
        public string base64;//和url二选一，必选
        /// <summary>
        /// bbox is a plain string; BBoxClass is not referenced by this class.
        /// </summary>
        public string bbox;
        public bool isEasyWay;

        public FaceParam()
        {
            // false is already the bool default, so JsonHelper's serializers omit isEasyWay unless
            // it is true.
            isEasyWay = false;
        }
    }
    //检测框参数实体类
    public class BBoxClass
    {
        // Y坐标值之下
        public int bottom { get; set; }

        //如果设备返回为空则为true
        public bool empty { get; set; }

        //x坐标左侧
        public int left { get; set; }

        // x坐标值右侧
        public int right { get; set; }

        // Y坐标值之上
        public int top { get; set; }
    }

    [Serializable]
    public class FaceFeatureRegParam
    {
        public string personId;//必选
        public string faceId;//必选
        public string feature;//必选
        public string featureKey;//必选
        public string SDKVersion;//必选
    }

    //sdk数据
    public class GlobalData
    {
        /// <summary>
        /// Shared static state: every reader in the process sees the last value assigned, starting
        /// from empty.
        /// </summary>
        public static string DeviceIP = string.Empty;
        public static string Pass = string.Empty;
    }

}
