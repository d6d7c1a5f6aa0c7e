using System;
using System.Collections.Generic;
using System.Net;
using System.Net.Sockets;
using System.Reflection;
using System.Runtime.Serialization;
using System.Threading;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using UniversalOfflineSDK;
using UniversalOfflineSDK.Model;
using Xunit;

// Each test starts stubs/FaceTerminal on its own 127.x.y.z address, as the SDK always calls port 8090.
public class SdkTests : IDisposable
{
    static readonly Random Rnd = new Random();
    static readonly Assembly Sdk = typeof(FaceService).Assembly;
    readonly FaceTerminal.Terminal term;
    readonly string ip;

    public SdkTests()
    {
        for (int i = 0; ; i++)
            try { ip = $"127.{Rnd.Next(1, 255)}.{Rnd.Next(1, 255)}.{Rnd.Next(2, 255)}"; term = new FaceTerminal.Terminal(ip, 8090, "pw", null); term.Start(); return; }
            catch (Exception) when (i < 20) { }
    }

    public void Dispose() => term.Stop();

    static JObject Reply(ResponseMsg r) => r.IsSuccess ? JObject.Parse(r.ResponseData) : throw new Exception(r.SDKErrorInfo);
    static JToken Ok(ResponseMsg r) => (bool)Reply(r)["success"] ? Reply(r)["data"] : throw new Exception((string)Reply(r)["msg"]);
    static string No(ResponseMsg r) => (string)Reply(r)["msg"];
    static int Total(ResponseMsg r) => (int)Ok(r)["pageInfo"]["total"];
    PersonService Persons() => new PersonService(ip, "pw");
    void Person7() => Ok(Persons().PersonCreate(new PersonCreateParam { id = "7" }));
    static object Bare(string type) => FormatterServices.GetUninitializedObject(Sdk.GetType(type));
    static void Set(object o, string field, object v) => o.GetType().GetField(field, BindingFlags.Instance | BindingFlags.Static | BindingFlags.Public | BindingFlags.NonPublic).SetValue(o, v);
    static object Call(object o, string m, params object[] a) => (o as Type ?? o.GetType()).GetMethod(m, BindingFlags.Instance | BindingFlags.Static | BindingFlags.Public | BindingFlags.NonPublic).Invoke(o is Type ? null : o, a);
    static byte[] Packet(object o) => (byte[])Call(Sdk.GetType("PacketProtocol.PacketBuilder"), "BuildPacket", JsonConvert.SerializeObject(o));

    [Fact]
    public void Persons_are_added_found_given_pass_times_and_deleted()
    {
        var s = Persons();
        Ok(s.PersonCreate(new PersonCreateParam { id = "7", name = "Ann" }));
        Assert.Equal("Staff ID already exists", No(s.PersonCreate(new PersonCreateParam { id = "7" })));
        Ok(s.PersonUpdate(new PersonUpdateParam { id = "7", name = "Anna" }));
        Ok(s.PersonPassTime(new List<string> { "1", "2" }, new List<string> { "7" }));
        Ok(s.PersonPermissionsCreate("2026-01-01", "7"));
        Assert.Equal(1, Total(s.PermissionInfo("-1", 10, 0)));
        var p = Ok(s.PersonFind("7"));
        Assert.Equal(("Anna", "1,2"), ((string)p["name"], (string)p["passtime"]));
        Ok(s.PersonDelete(new List<string> { "7" }));
        Assert.Equal("Staff ID does not exist", No(s.PersonFind("7")));
    }

    [Fact]
    public void Faces_are_added_found_compared_and_deleted()
    {
        Person7();
        var f = new FaceService(ip, "pw");
        Ok(f.FaceCreate(new FaceCreateParam { personId = "7", faceId = "f1", imgBase64 = "AAEC" }));
        Ok(f.FaceUpdate(new FaceCreateParam { personId = "7", faceId = "f1", imgBase64 = "AAED" }));
        Ok(f.FaceFeatureReg(new FaceFeatureRegParam { personId = "7", faceId = "f2", feature = "abc" }));
        Assert.Equal(2, ((JArray)Ok(f.FaceFind("7"))).Count);
        Assert.Equal(100, (int)Ok(f.PhotoComparison("AAEC", "AAEC"))["similarity"]);
        Ok(f.FaceDeletePerson("7"));
        Assert.Equal("Photo not found", No(f.FaceFind("7")));
    }

    [Fact]
    public void Records_are_found_and_deleted()
    {
        Person7();
        new WebClient().DownloadString($"http://{ip}:8090/stub/identify?personId=7");
        new WebClient().DownloadString($"http://{ip}:8090/stub/identify?personId=7&type=2");
        var r = new RecordService(ip, "pw");
        Assert.Equal(2, Total(r.NewFindRecords(new NewFindRecordsParam { personId = "7", length = 10, order = "DESC" })));
        Ok(r.DeleteICRecordsByUnixTime(DateTimeOffset.Now.ToUnixTimeMilliseconds().ToString()));
        Assert.Equal(1, Total(r.FindRecords(new FindRecordsParam { personId = "-1" })));
        Ok(r.NewDeleteRecords(new NewDeleteRecordsParam { personId = "7" }));
        Assert.Equal(0, Total(r.FindRecords(new FindRecordsParam())));
        // Without a model, records of failed matches are found and deleted too.
        new WebClient().DownloadString($"http://{ip}:8090/stub/identify?personId=9");
        Assert.Equal(1, Total(r.NewFindRecords(new NewFindRecordsParam { personId = "-1", length = 10 })));
        Ok(r.NewDeleteRecords(new NewDeleteRecordsParam { personId = "-1" }));
        Assert.Equal(0, Total(r.FindRecords(new FindRecordsParam())));
    }

    [Fact]
    public void Device_settings_are_kept_and_read_back()
    {
        var d = new DeviceService(ip, "pw");
        Ok(d.SetConfig(new SetConfigParam { identifyScores = 80 }));
        Ok(d.SetHardWareInterface(1, 5, 80));
        Ok(d.SetTime("1700000000000"));
        var cfg = Ok(d.DeviceConfig());
        Assert.Equal(80, (int)cfg["config"]["identifyScores"]);
        Assert.Equal(5, (int)Ok(d.GetHardWareInterface())["audioVolume"]);
        Assert.InRange((long)Ok(d.GetInformation())["time"], 1700000000000, 1700000600000);
        Ok(d.SetPassWord("pw", "new"));
        Assert.Equal("Password error", No(d.RestartDevice()));
    }

    [Fact]
    public void Callback_and_push_addresses_are_set()
    {
        var d = new DeviceService(ip, "pw");
        Ok(d.SetIdentifyCallBack("http://127.0.0.1/id"));
        Ok(new PushDataService(ip, "pw").SetDeviceHeartBeat("http://127.0.0.1/hb", 30));
        var cb = Ok(d.DeviceCallback());
        Assert.Equal(("http://127.0.0.1/id", "30"), ((string)cb["identifyCallBack"]["callbackUrl"], (string)cb["deviceHeartBeat"]["interval"]));
        Assert.StartsWith("Invalid URL", No(d.EventCallBack("not a url")));
    }

    [Fact]
    public void Search_replies_are_parsed()
    {
        var disc = Bare("UdpDiscovery.UdpDeviceDiscovery");
        var found = new List<DeviceSearchResponseClass>();
        Set(disc, "localIp", "10.0.0.1");
        Set(disc, "OnDeviceFound", (Action<DeviceSearchResponseClass>)found.Add);
        foreach (var host in new[] { "10.0.0.1", "10.0.0.2" })
            Call(disc, "OnDataReceived", new FaceTerminal.Search(term, 301).Answer(Packet(new DeviceSearchRequestClass { devtype = new[] { 301 }, hostip = host })));
        Assert.Equal((ip, (string)term.Db["deviceKey"]), (Assert.Single(found).devip, found[0].data.devsn));
        var svc = new SearchService("10.0.0.1");
        var devs = new List<DeviceClass>();
        svc.AndroidSearchResultsAction = devs.Add;
        Call(svc, "AndroidSearchResult", "info");
        Call(svc, "AndroidSearchResult", "10.0.0.7-SN7-Door-true-1.2");
        var dev = Assert.Single(devs);
        Assert.Equal(("10.0.0.7", "SN7", "Door", true, "1.2"), (dev.IP, dev.SN, dev.Name, dev.IsPwd, dev.Version));
    }

    [Fact]
    public void A_failed_call_returns_IsSuccess_false_with_the_error_text()
    {
        term.Stop();
        var r = new DeviceService(ip, "pw").GetInformation();
        Assert.Equal((false, ""), (r.IsSuccess, r.ResponseData));
        Assert.NotEmpty(r.SDKErrorInfo);
        Assert.Equal("List has at least one element", Persons().PersonDelete(new List<string>()).SDKErrorInfo);
        Assert.Equal("Illegal parameter", Persons().PersonCreatePasstime(new PersonCreatePasstimeParam { passtime = { "a", "b", "c" } }).SDKErrorInfo);
    }

    [Fact]
    public void MulticastListener_forwards_packets_with_the_PacketBuilder_magic()
    {
        var l = Bare("Multicast.MulticastListener");
        var c = new UdpClient(new IPEndPoint(IPAddress.Loopback, 0));
        var got = new ManualResetEventSlim();
        Set(l, "client", c);
        Set(l, "MessageReceived", (Action<byte[]>)(b => got.Set()));
        new Thread(() => Call(l, "Listen")) { IsBackground = true }.Start();
        var packet = Packet(new { cmd = 102 });
        new UdpClient().Send(packet, packet.Length, (IPEndPoint)c.Client.LocalEndPoint);
        var forwarded = got.Wait(3000);
        Set(l, "client", null);
        c.Close();
        Assert.True(forwarded);
    }

    [Fact]
    public void PersonService_url_encodes_form_values()
    {
        Ok(Persons().PersonCreate(new PersonCreateParam { id = "8", name = "A&B", phone = "+49 1" }));
        var p = Ok(Persons().PersonFind("8"));
        Assert.Equal(("A&B", "+49 1"), ((string)p["name"], (string)p["phone"]));
    }

    [Fact]
    public void RecordService_url_encodes_form_values()
    {
        Ok(new DeviceService(ip, "pw").SetPassWord("pw", "p&w+1"));
        Assert.Equal(0, Total(new RecordService(ip, "p&w+1").NewFindRecords(new NewFindRecordsParam())));
    }

    [Fact]
    public void Image_urls_are_encoded_once()
    {
        Person7();
        var f = new FaceService(ip, "pw");
        const string url = "http://127.0.0.1/a.jpg?x=1&y=2";
        Ok(f.FaceCreateByUrl(new FaceCreateByUrlParam { personId = "7", imgUrl = url, isEasyWay = "false" }));
        Ok(f.Face(new FaceParam { personId = "7", url = url }));
        Assert.All(Ok(f.FaceFind("7")), x => Assert.Equal(url, (string)x["url"]));
    }

    [Fact]
    public void FaceCreateByUrl_takes_a_missing_isEasyWay()
    {
        Person7();
        Ok(new FaceService(ip, "pw").FaceCreateByUrl(new FaceCreateByUrlParam { personId = "7", imgUrl = "http://127.0.0.1/a.jpg" }));
    }

    [Fact]
    public void SetDeviceDisableImg_does_not_replace_the_screen_image()
    {
        var d = new DeviceService(ip, "pw");
        Ok(d.ChangeDeviceImg1("AAEC"));
        Ok(d.SetDeviceDisableImg("AAED"));
        var cfg = Ok(d.DeviceConfig());
        Assert.Equal(("AAEC", "AAED"), ((string)cfg["img1"]["base64"], (string)cfg["disableImg"]?["base64"]));
    }
}
