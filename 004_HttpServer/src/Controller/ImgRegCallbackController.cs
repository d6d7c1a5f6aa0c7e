/*
 * Takes the posted JSON body, turns it into a string and hands it with a fixed label to the
 * GlobalAction.ShowMsg delegate when one is set. It replies with a serialized ResponseCallClass
 * holding result 1 and success true under status 200, or with a fixed JSON error text under status
 * 403 if any step inside the try throws.
 */
using System;
using System.Net;
using System.Net.Http;
using System.Text;
using System.Web.Http;
using HttpServer.Model;
using Newtonsoft.Json;

namespace HttpServer.Controller
{
	public class ImgRegCallbackController : ApiController
	{

		//  服务回复消息
		[HttpPost]
		public HttpResponseMessage Post(object obj)
		{
			HttpResponseMessage responseMessage = new HttpResponseMessage();
			// Placeholder only; the status is always replaced before returning.
			responseMessage.StatusCode = HttpStatusCode.Accepted;
			string result = string.Empty;
			bool isSuccess = false;

			try
			{
				string json = Convert.ToString(obj);
				
				//  执行完毕刷新列表
				GlobalAction.ShowMsg?.Invoke(json, "注册照片记录上报");

				ResponseCallClass upload = new ResponseCallClass();

				upload.result = 1;
				upload.success = true;
				result = JsonConvert.SerializeObject(upload);// 序列化阻塞实体
				isSuccess = true;
			}
			catch (System.Exception)
			{
				result = "{\"code\":-1, \"text\": \"参数有误,请核对参数.\"}";
			}

			if (string.IsNullOrEmpty(result))
			{
				result = "{\"code\":-1, \"text\": \"调用的目标发生错误.\"}";
			}
			responseMessage.Content = new StringContent(result, Encoding.UTF8, "application/json");
			// isSuccess turns true only after every step in the try has finished.
			if (!isSuccess)
			{
				//  请求有问题
				responseMessage.StatusCode = HttpStatusCode.Forbidden;
			}
			else
			{
				//  处理完成
				responseMessage.StatusCode = HttpStatusCode.OK;
			}

			return responseMessage;
		}
	}
}
