using System;
using System.Collections.Generic;
using System.Net;
using System.Net.Http;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using HttpServer.Model;
using Microsoft.Owin.Hosting;
using Xunit;

public class RouteTests : IDisposable
{
    readonly List<string> shown = new List<string>();
    readonly IDisposable server;
    readonly HttpClient client;

    public RouteTests()
    {
        GlobalAction.OnlineDev.Clear();
        GlobalAction.TaskList.Clear();
        GlobalAction.ShowMsg = (text, caption) => shown.Add(caption + "|" + Regex.Replace(text, @"\s", ""));
        var url = "http://127.0.0.1:" + FreePort() + "/";
        server = WebApp.Start<global::HttpServer.Startup>(url);
        client = new HttpClient { BaseAddress = new Uri(url) };
    }

    static int FreePort()
    {
        var listener = new TcpListener(IPAddress.Loopback, 0);
        listener.Start();
        var port = ((IPEndPoint)listener.LocalEndpoint).Port;
        listener.Stop();
        return port;
    }

    public void Dispose()
    {
        client.Dispose();
        server.Dispose();
    }

    string Post(string route, string body, int status = 200)
    {
        var r = client.PostAsync("api/" + route, new StringContent(body, Encoding.UTF8, "application/json")).Result;
        Assert.Equal(status, (int)r.StatusCode);
        return r.Content.ReadAsStringAsync().Result;
    }

    [Fact]
    public void HeartBeatShowsNewDeviceOnce()
    {
        const string hb = "{\"deviceKey\":\"D1\",\"ip\":\"10.0.0.5\",\"version\":\"1.0\"}";
        Assert.Equal("{\"result\":false}", Post("DevHeartBeat", hb));
        Assert.Equal("{\"result\":false}", Post("DevHeartBeat", hb));
        Assert.Equal(new[] { "设备上线|10.0.0.5_D1_1.0" }, shown);
        Assert.Equal(new[] { "D1" }, GlobalAction.OnlineDev);
    }

    [Theory]
    [InlineData("\"ok\"")]
    [InlineData("{\"code\":0}")]
    public void TaskFetchedAndMarkedDone(string result)
    {
        GlobalAction.AppToTaskList("T1", new TaskRestartDeviceClass { taskNo = "T1", interfaceName = "restartDevice" });
        Assert.Equal("{\"result\":true}", Post("DevHeartBeat", "{\"deviceKey\":\"D1\"}"));
        Assert.Equal("{\"taskNo\":\"T1\",\"interfaceName\":\"restartDevice\",\"result\":true}", Post("TaskInfo", "{\"deviceKey\":\"D1\"}"));
        Assert.Equal("{\"result\":false}", Post("TaskResult", "{\"deviceKey\":\"D1\",\"taskNo\":\"T1\",\"result\":" + result + "}"));
        Assert.True(GlobalAction.TaskList[0].Result);
    }

    [Fact]
    public void TaskInfoWithNoTaskAnswersResultFalse() =>
        Assert.Equal("{\"result\":false}", Post("TaskInfo", "{\"deviceKey\":\"D1\"}"));

    [Theory]
    [InlineData("SetIdentify", "识别记录上报")]
    [InlineData("ImgRegCallback", "注册照片记录上报")]
    [InlineData("QRCode", "二维码回调")]
    public void CallbackReachesShowMsg(string route, string caption)
    {
        Assert.Equal("{\"result\":1,\"success\":true}", Post(route, "{\"personId\":\"7\"}"));
        Assert.Equal(caption + "|{\"personId\":\"7\"}", shown[0]);
    }

    [Fact]
    public void BodyNotJsonIsRefused() =>
        Assert.Contains("\"code\":-1", Post("DevHeartBeat", "not json", 403));
}
