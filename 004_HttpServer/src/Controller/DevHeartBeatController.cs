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
    public class DevHeartBeatController : ApiController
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

                HeartBeatClass heartbeat = JsonConvert.DeserializeObject<HeartBeatClass>(json);

                string keys = GlobalAction.OnlineDev.FirstOrDefault(a => a == heartbeat.deviceKey);
                if (null == keys)
                {
                    GlobalAction.ShowMsg?.Invoke(string.Format("{0}_{1}_{2}",heartbeat.ip,heartbeat.deviceKey,heartbeat.version), "设备上线");
                    GlobalAction.OnlineDev?.Add(heartbeat.deviceKey);
                }

                ResponseClass result = new ResponseClass() { result = true };

                var task = GlobalAction.TaskList.FirstOrDefault(a => !a.Result);
                if (task == null)
                {
                    result.result = false;
                }

                ret = JsonConvert.SerializeObject(result);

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
