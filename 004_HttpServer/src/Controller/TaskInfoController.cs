using System;
using System.Linq;
using System.Net;
using System.Net.Http;
using System.Runtime.CompilerServices;
using System.Text;
using System.Web;
using System.Web.Http;
using HttpServer.Model;
using Microsoft.CSharp.RuntimeBinder;
using Newtonsoft.Json;

namespace HttpServer.Controller
{
    public class TaskInfoController : ApiController
    {
        [HttpPost]
        [MethodImpl(MethodImplOptions.NoInlining)]
        public HttpResponseMessage Post([FromBody] object obj)
        {
            var response = new HttpResponseMessage();
            response.StatusCode = HttpStatusCode.Accepted;

            string ret = string.Empty;
            bool isok = false;

            try
            {
                var json = Convert.ToString(obj);
                GetTaskInfoClass ti = JsonConvert.DeserializeObject<GetTaskInfoClass>(json);
                GlobalAction.ShowMsg?.Invoke(json, "请求任务数据");

                var td = GlobalAction.TaskList.FirstOrDefault(a => !a.Result) ?? new TaskInfoData { JsonStr = JsonConvert.SerializeObject(new ResponseClass()) };
                GlobalAction.ShowMsg?.Invoke(td.JsonStr, "请求任务数据回复");
                ret = td.JsonStr;
                isok = true;
            }
            catch (Exception)
            {
                ret = "{\"code\":-1, \"text\": \"参数有误,请核对参数.\"}";
            }

            if (string.IsNullOrEmpty(ret))
            {
                ret = "{\"code\":-1, \"text\": \"调用的目标发生错误.\"}";
            }

            response.Content = new StringContent(ret, Encoding.UTF8, "application/json");

            if (!isok)
            {
                response.StatusCode = HttpStatusCode.Forbidden;
            }
            else
            {
                response.StatusCode = HttpStatusCode.OK;
            }

            return response;
        }
    }
}
