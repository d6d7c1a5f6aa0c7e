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
    public class TaskResultController : ApiController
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
                var taskResult=JsonConvert.DeserializeObject<TaskResultData>(json);
                GlobalAction.ShowMsg?.Invoke(json, "任务结果上报");

                var task = GlobalAction.TaskList.FirstOrDefault(a=>a.TaskNo==taskResult.taskNo && !a.Result);
                if (task != null)
                {
                    task.Result = true;
                }

                var nextTask = GlobalAction.TaskList.FirstOrDefault(a => !a.Result);
                ResponseClass result = new ResponseClass() { result = true };
                if (nextTask==null)
                {
                    result = new ResponseClass() { result = false };
                }

                ret = JsonConvert.SerializeObject(result);
                GlobalAction.ShowMsg?.Invoke(ret, "任务结果上报回复");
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
