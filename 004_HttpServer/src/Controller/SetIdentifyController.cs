/*
 * Takes the posted JSON body, turns it into a string and passes it with a fixed label to
 * GlobalAction.ShowMsg when that delegate is set. The reply is always a serialized
 * ResponseCallClass, with result 1 and success true under status 200, or with result 2 and success
 * false under status 403 if the try throws.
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
	public class SetIdentifyController : ApiController
	{

		//  服务回复消息
		[HttpPost]
		public HttpResponseMessage Post(object obj)
		{
			HttpResponseMessage responseMessage = new HttpResponseMessage();
			responseMessage.StatusCode = HttpStatusCode.Accepted;
			string result = string.Empty;
			bool isSuccess = false;

			// Created before the try so that the catch can fill in the failure values.
			ResponseCallClass upload = new ResponseCallClass();
			try
			{
				string json = Convert.ToString(obj);

				//  执行完毕刷新列表
				GlobalAction.ShowMsg?.Invoke(json, "识别记录上报");

				upload.result = 1;
				upload.success = true;
				result = JsonConvert.SerializeObject(upload);// 序列化阻塞实体
				isSuccess = true;
			}
			catch (System.Exception)
			{
				upload.result = 2;
				upload.success = false;
			}
			// Serializing here also covers the failure path, whose values were set in the catch.
			result = JsonConvert.SerializeObject(upload);

			responseMessage.Content = new StringContent(result, Encoding.UTF8, "application/json");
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
