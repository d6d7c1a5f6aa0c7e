/*
 * Wraps the face endpoints of a device reached over HTTP on port 8090. Each public method follows
 * the same path: GetRequestUrl joins the stored device address with a fixed path, a matching
 * Build…Data helper turns the arguments into a URL-encoded form string that starts with the stored
 * pass, and a new Transport.HttpClientHelper sends it. The helper's boolean result, error text and
 * response body are copied unchanged into a ResponseMsg, so callers must check IsSuccess and read
 * ResponseData themselves. The only state is the address and pass fixed at construction, and
 * nothing here catches exceptions.
 */
using System;
using System.Web;

namespace UniversalOfflineSDK
{
	public class FaceService
	{
		private string deviceIP;

		/// <summary>
		/// Sent as the first form field, "pass=", of every request body.
		/// </summary>
		private string pass;

		public FaceService(string DeviceIP, string Pass)
		{
			// Both fields start empty before the arguments are copied in; a null pass is later
			// sent as an empty value by Encode.
			this.deviceIP = string.Empty;
			this.pass = string.Empty;
			this.deviceIP = DeviceIP;
			this.pass = Pass;
		}

		/// <summary>
		/// Leaves pass as the empty string, so every request from this instance carries "pass="
		/// with no value.
		/// </summary>
		public FaceService(string DeviceIP)
		{
			this.deviceIP = string.Empty;
			this.pass = string.Empty;
			this.deviceIP = DeviceIP;
		}

		/// <summary>
		/// Reads GlobalData.DeviceIP and GlobalData.Pass once, at construction; later changes to
		/// GlobalData do not reach an existing instance.
		/// </summary>
		public FaceService()
		{
			this.deviceIP = string.Empty;
			this.pass = string.Empty;
			this.deviceIP = GlobalData.DeviceIP;
			this.pass = GlobalData.Pass;
		}

		private string GetRequestUrl(string path)
		{
			return "http://" + this.deviceIP + ":8090/" + path;
		}

		/// <summary>
		/// Turns null into an empty string so a missing value becomes "key=" instead of failing;
		/// UrlEncode then escapes reserved characters, e.g. base64 "ab+/=" becomes "ab%2b%2f%3d"
		/// and a space becomes "+".
		/// </summary>
		private static string Encode(string value)
		{
			return HttpUtility.UrlEncode(value ?? "");
		}

		/// <summary>
		/// Field order is pass, personId, faceId, imgBase64, isEasyWay; "True" goes out as "true",
		/// and a null isEasyWay is coalesced before ToLower so it does not throw.
		/// </summary>
		private string BuildFaceCreateData(FaceCreateParam param)
		{
			return "pass=" + Encode(this.pass) + "&personId=" + Encode(param.personId) + "&faceId=" + Encode(param.faceId) + "&imgBase64=" + Encode(param.imgBase64) + "&isEasyWay=" + Encode((param.isEasyWay ?? "").ToLower());
		}

		/// <summary>
		/// A null faceCreateParam throws inside BuildFaceCreateData before any request is made.
		/// </summary>
		public ResponseMsg FaceCreate(FaceCreateParam faceCreateParam)
		{
			string requestUrl = this.GetRequestUrl("face/create");
			string postData = this.BuildFaceCreateData(faceCreateParam);
			Transport.HttpClientHelper httpClient = new Transport.HttpClientHelper();
			string SDKError;
			string SDKData;
			bool flag = httpClient.PostForm(requestUrl, postData, null, out SDKError, out SDKData);
			return new ResponseMsg
			{
				IsSuccess = flag,
				SDKErrorInfo = SDKError,
				ResponseData = SDKData
			};
		}

		private string BuildFaceCreateByUrlData(FaceCreateByUrlParam param)
		{
			// isEasyWay is lower-cased as given; null is sent as an empty value.
			return "pass=" + Encode(this.pass) + "&personId=" + Encode(param.personId) + "&faceId=" + Encode(param.faceId) + "&imgUrl=" + Encode(param.imgUrl) + "&isEasyWay=" + Encode((param.isEasyWay ?? "").ToLower());
		}

		/// <summary>
		/// Same flow as FaceCreate, but sends imgUrl in place of imgBase64.
		/// </summary>
		public ResponseMsg FaceCreateByUrl(FaceCreateByUrlParam faceCreateByUrlParam)
		{
			string requestUrl = this.GetRequestUrl("face/createByUrl");
			string postData = this.BuildFaceCreateByUrlData(faceCreateByUrlParam);
			Transport.HttpClientHelper httpClient = new Transport.HttpClientHelper();
			string SDKError;
			string SDKData;
			bool flag = httpClient.PostForm(requestUrl, postData, null, out SDKError, out SDKData);
			return new ResponseMsg
			{
				IsSuccess = flag,
				SDKErrorInfo = SDKError,
				ResponseData = SDKData
			};
		}

		/// <summary>
		/// Sends url, base64 and bbox together; any of them may be null and is then sent empty.
		/// isEasyWay goes through ToString and ToLower, so a value printing as "True" is sent as
		/// "true".
		/// </summary>
		private string BuildFaceData(FaceParam param)
		{
			return string.Concat(new string[]
			{
				"pass=",
				Encode(this.pass),
				"&personId=",
				Encode(param.personId),
				"&faceId=",
				Encode(param.faceId),
				"&url=",
				Encode(param.url),
				"&base64=",
				Encode(param.base64),
				"&bbox=",
				Encode(param.bbox),
				"&isEasyWay=",
				Encode(param.isEasyWay.ToString().ToLower())
			});
		}

		/// <summary>
		/// Posts to the bare "face" path; PutFace sends the same body to the same URL.
		/// </summary>
		public ResponseMsg Face(FaceParam faceParam)
		{
			string requestUrl = this.GetRequestUrl("face");
			string postData = this.BuildFaceData(faceParam);
			Transport.HttpClientHelper httpClient = new Transport.HttpClientHelper();
			string SDKError;
			string SDKData;
			bool flag = httpClient.PostForm(requestUrl, postData, null, out SDKError, out SDKData);
			return new ResponseMsg
			{
				IsSuccess = flag,
				SDKErrorInfo = SDKError,
				ResponseData = SDKData
			};
		}

		private string BuildFaceDeleteData(string faceId)
		{
			return "pass=" + Encode(this.pass) + "&faceId=" + Encode(faceId);
		}

		/// <summary>
		/// The body holds only pass and faceId; for faceId "f 1" it ends "&amp;faceId=f+1".
		/// </summary>
		public ResponseMsg FaceDelete(string faceId)
		{
			string requestUrl = this.GetRequestUrl("face/delete");
			string postData = this.BuildFaceDeleteData(faceId);
			Transport.HttpClientHelper httpClient = new Transport.HttpClientHelper();
			string SDKError;
			string SDKData;
			bool flag = httpClient.PostForm(requestUrl, postData, null, out SDKError, out SDKData);
			return new ResponseMsg
			{
				IsSuccess = flag,
				SDKErrorInfo = SDKError,
				ResponseData = SDKData
			};
		}

		/// <summary>
		/// Produces the same five fields in the same order as BuildFaceCreateData; only
		/// FaceUpdate's path differs.
		/// </summary>
		private string BuildFaceUpdateData(FaceCreateParam param)
		{
			return String.Concat("pass=", Encode(this.pass), "&personId=", Encode(param.personId), "&faceId=", Encode(param.faceId), "&imgBase64=", Encode(param.imgBase64), "&isEasyWay=", Encode((param.isEasyWay ?? "").ToLower()));
		}

		public ResponseMsg FaceUpdate(FaceCreateParam faceCreateParam)
		{
			string requestUrl = this.GetRequestUrl("face/update");
			string postData = this.BuildFaceUpdateData(faceCreateParam);
			Transport.HttpClientHelper httpClient = new Transport.HttpClientHelper();
			string SDKError;
			string SDKData;
			bool flag = httpClient.PostForm(requestUrl, postData, null, out SDKError, out SDKData);
			return new ResponseMsg
			{
				IsSuccess = flag,
				SDKErrorInfo = SDKError,
				ResponseData = SDKData
			};
		}

		/// <summary>
		/// Yields exactly what BuildFaceData does for the same FaceParam.
		/// </summary>
		private string BuildPutFaceData(FaceParam param)
		{
			return string.Concat(new string[]
			{
				"pass=",
				Encode(this.pass),
				"&personId=",
				Encode(param.personId),
				"&faceId=",
				Encode(param.faceId),
				"&url=",
				Encode(param.url),
				"&base64=",
				Encode(param.base64),
				"&bbox=",
				Encode(param.bbox),
				"&isEasyWay=",
				Encode(param.isEasyWay.ToString().ToLower())
			});
		}

		/// <summary>
		/// Differs from Face only by sending with PutForm instead of PostForm.
		/// </summary>
		public ResponseMsg PutFace(FaceParam faceParam)
		{
			string requestUrl = this.GetRequestUrl("face");
			string postData = this.BuildPutFaceData(faceParam);
			Transport.HttpClientHelper httpClient = new Transport.HttpClientHelper();
			string SDKError;
			string SDKData;
			bool flag = httpClient.PutForm(requestUrl, postData, null, out SDKError, out SDKData);
			return new ResponseMsg
			{
				IsSuccess = flag,
				SDKErrorInfo = SDKError,
				ResponseData = SDKData
			};
		}

		/// <summary>
		/// The find, takeImg and deletePerson builders produce the same pass-and-personId body;
		/// only the request path tells the three calls apart.
		/// </summary>
		private string BuildFaceFindData(string personId)
		{
			return "pass=" + Encode(this.pass) + "&personId=" + Encode(personId);
		}

		public ResponseMsg FaceFind(string personId)
		{
			string requestUrl = this.GetRequestUrl("face/find");
			string postData = this.BuildFaceFindData(personId);
			Transport.HttpClientHelper httpClient = new Transport.HttpClientHelper();
			string SDKError;
			string SDKData;
			bool flag = httpClient.PostForm(requestUrl, postData, null, out SDKError, out SDKData);
			return new ResponseMsg
			{
				IsSuccess = flag,
				SDKErrorInfo = SDKError,
				ResponseData = SDKData
			};
		}

		private string BuildFaceTakeImgData(string personId)
		{
			return "pass=" + Encode(this.pass) + "&personId=" + Encode(personId);
		}

		public ResponseMsg FaceTakeImg(string personId)
		{
			string requestUrl = this.GetRequestUrl("face/takeImg");
			string postData = this.BuildFaceTakeImgData(personId);
			Transport.HttpClientHelper httpClient = new Transport.HttpClientHelper();
			string SDKError;
			string SDKData;
			bool flag = httpClient.PostForm(requestUrl, postData, null, out SDKError, out SDKData);
			return new ResponseMsg
			{
				IsSuccess = flag,
				SDKErrorInfo = SDKError,
				ResponseData = SDKData
			};
		}

		/// <summary>
		/// Order is pass, personId, faceId, feature, featureKey, SDKVersion; each value is encoded,
		/// so a null feature is sent empty.
		/// </summary>
		private string BuildFaceFeatureRegData(FaceFeatureRegParam param)
		{
			return String.Concat(new string[]
			{
				"pass=",
				Encode(this.pass),
				"&personId=",
				Encode(param.personId),
				"&faceId=",
				Encode(param.faceId),
				"&feature=",
				Encode(param.feature),
				"&featureKey=",
				Encode(param.featureKey),
				"&SDKVersion=",
				Encode(param.SDKVersion)
			});
		}

		public ResponseMsg FaceFeatureReg(FaceFeatureRegParam faceFeatureRegParam)
		{
			string requestUrl = this.GetRequestUrl("face/featureReg");
			string postData = this.BuildFaceFeatureRegData(faceFeatureRegParam);
			Transport.HttpClientHelper httpClient = new Transport.HttpClientHelper();
			string SDKError;
			string SDKData;
			bool flag = httpClient.PostForm(requestUrl, postData, null, out SDKError, out SDKData);
			return new ResponseMsg
			{
				IsSuccess = flag,
				SDKErrorInfo = SDKError,
				ResponseData = SDKData
			};
		}

		private string BuildFaceDeletePersonData(string personId)
		{
			return "pass=" + Encode(this.pass) + "&personId=" + Encode(personId);
		}

		public ResponseMsg FaceDeletePerson(string personId)
		{
			string requestUrl = this.GetRequestUrl("face/deletePerson");
			string postData = this.BuildFaceDeletePersonData(personId);
			Transport.HttpClientHelper httpClient = new Transport.HttpClientHelper();
			string SDKError;
			string SDKData;
			bool flag = httpClient.PostForm(requestUrl, postData, null, out SDKError, out SDKData);
			return new ResponseMsg
			{
				IsSuccess = flag,
				SDKErrorInfo = SDKError,
				ResponseData = SDKData
			};
		}

		/// <summary>
		/// Base64 images grow here, as each '+', '/' and '=' becomes three characters.
		/// </summary>
		private string BuildPhotoComparisonData(string img1, string img2)
		{
			return "pass=" + Encode(this.pass) + "&img1=" + Encode(img1) + "&img2=" + Encode(img2);
		}

		public ResponseMsg PhotoComparison(string img1, string img2)
		{
			string requestUrl = this.GetRequestUrl("photoComparison");
			string postData = this.BuildPhotoComparisonData(img1, img2);
			Transport.HttpClientHelper httpClient = new Transport.HttpClientHelper();
			string SDKError;
			string SDKData;
			bool flag = httpClient.PostForm(requestUrl, postData, null, out SDKError, out SDKData);
			return new ResponseMsg
			{
				IsSuccess = flag,
				SDKErrorInfo = SDKError,
				ResponseData = SDKData
			};
		}

		/// <summary>
		/// length and index are ints written with ToString and not passed through Encode; length
		/// 10, index 2 appends "&amp;length=10&amp;index=2".
		/// </summary>
		private string BuildDeleteByUpdateData(string personId, int length, int index)
		{
			return string.Concat(new string[]
			{
				"pass=",
				Encode(this.pass),
				"&personId=",
				Encode(personId),
				"&length=",
				length.ToString(),
				"&index=",
				index.ToString()
			});
		}

		/// <summary>
		/// Unlike the other calls, hands the form string to HttpGet rather than PostForm; where
		/// that string goes in the request is decided by HttpClientHelper.
		/// </summary>
		public ResponseMsg DeleteByUpdate(string personId, int length, int index)
		{
			string requestUrl = this.GetRequestUrl("face/deleteByUpdate");
			string postData = this.BuildDeleteByUpdateData(personId, length, index);
			Transport.HttpClientHelper httpClient = new Transport.HttpClientHelper();
			string SDKError;
			string SDKData;
			bool flag = httpClient.HttpGet(requestUrl, postData, null, out SDKError, out SDKData);
			return new ResponseMsg
			{
				IsSuccess = flag,
				SDKErrorInfo = SDKError,
				ResponseData = SDKData
			};
		}
	}

	/// <summary>
	/// Input for both FaceCreate and FaceUpdate; since isEasyWay is lower-cased before sending,
	/// "TRUE" and "true" go out alike.
	/// </summary>
	[Serializable]
	public class FaceCreateParam
	{
		public  string personId;
		public string faceId;
		public string imgBase64;
		public string isEasyWay;
	}
}
