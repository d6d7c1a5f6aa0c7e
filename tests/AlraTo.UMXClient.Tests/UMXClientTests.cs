using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.ServiceModel;
using System.Threading;
using AlraTo.UMXClient;
using AlraTo.UMXClient.Entities;
using UMXDevice;
using Xunit;

public class UMXClientTests : IDisposable
{
    readonly Device _device;
    readonly string _ip;
    readonly Client _client;

    // Each test gets its own stand-in terminal on a free loopback port (Linux hands out 5-digit ones) and
    // connects the way 003 does: a new Client, then StealConnect(True, True, False, -1).
    public UMXClientTests()
    {
        var probe = new TcpListener(IPAddress.Loopback, 0);
        probe.Start();
        int port = ((IPEndPoint)probe.LocalEndpoint).Port;
        probe.Stop();
        _device = new Device(port);
        _device.Start();
        _ip = "127.0.0.1:" + port;
        _client = new Client(_ip, "", false);
        Assert.True(_client.StealConnect(true, true, false, -1));
    }

    public void Dispose()
    {
        try { _client.Disconnect(); } catch (DeviceNotFoundException) { } // the lock was stolen
        _device.Stop();
    }

    static Subject NewSubject(string uid, string name, byte[] left)
    {
        return new Subject { SubjectUID = uid, LastName = name, FirstName = "", MatchUntil = "", AccessAllowed = true, EnrolTemplate = new EnrolTemplate(left, null) };
    }

    [Fact]
    public void Session_StealConnectOnFiveDigitPort_AndDisconnectFreesTheLock()
    {
        Assert.Equal(5, _ip.Split(':')[1].Length);
        Assert.True(_client.IsConnected());
        Assert.True(_client.Disconnect());
        var other = new Client(_ip, "", false);
        Assert.True(other.Connect(false, false));
        other.Disconnect();
    }

    [Fact]
    public void UserInfo_AddGetUpdateDelete()
    {
        _client.AddUserInfo(new UserInfo { UUID = "7", Card = "123", Pin = "11", Admin = 1, ThreeOutAccessAllowed = 1 });
        _client.UpdateUserInfoByUUID(new UserInfo { UUID = "7", Card = "456", Pin = "11" });
        Assert.Equal("456", _client.GetUserInfoByUUID("7").Card);
        Assert.Equal(new[] { "7" }, _client.GetAllUserInfo().Select(u => u.UUID));
        _client.DeleteUserInfoByUUID("7");
        Assert.Empty(_client.GetAllUserInfo());
    }

    [Fact]
    public void Subject_AddGetUpdateDelete_AndDeleteAllUsers()
    {
        _client.AddSubject(NewSubject("7", "Ann", new byte[] { 1, 2, 3 }));
        Assert.Equal(new byte[] { 1, 2, 3 }, _client.GetSubject("7").EnrolTemplate.LeftEyeTemplate);
        _client.UpdateSubject(NewSubject("7", "Bob", null));
        Assert.Equal("Bob", _client.GetSubject("7").LastName);
        _client.DeleteSubject("7");
        Assert.Throws<ArgumentException>(() => _client.GetSubject("7"));
        _client.AddSubject(NewSubject("8", "Cy", null));
        _client.DeleteAllUsers();
        Assert.Empty(_client.GetSubjects());
    }

    [Fact]
    public void Face_Delete()
    {
        _client.AddFace(new Face { FaceUID = "7", SubId = 2, FaceLEDState = 3, EnrolFaceFeature = new EnrolFaceFeature(new byte[] { 9 }) });
        Assert.Equal(3, _client.GetFace("7", 2).FaceLEDState);
        _client.DeleteFace("7", 2);
        Assert.Empty(_client.GetFaces("7"));
        Assert.Throws<ArgumentException>(() => _client.DeleteFace("7", 2));
    }

    [Fact]
    public void Logs_GetAndDeleteLogDB()
    {
        lock (_device.State)
            ((ArrayList)_device.State["logs"]).Add(new Dictionary<string, object> { { "id", 1 }, { "event_type", "Recognition" }, { "timestamp", "2024-05-06T07:08:09" }, { "user_uuid", "7" }, { "info", "in" } });
        Log log = _client.GetLogs().Single();
        Assert.Equal("7", log.SubjectUID);
        Assert.Equal(new DateTime(2024, 5, 6, 7, 8, 9), log.Timestamp);
        _client.DeleteLogDB();
        Assert.Empty(_client.GetLogs());
    }

    [Fact]
    public void HeldLock_ConnectReturnsFalse_StealTakesIt()
    {
        var other = new Client(_ip, "", false);
        Assert.False(other.Connect(false, false));
        Assert.True(other.StealConnect(false, false));
        Assert.Throws<ProtocolException>(() => _client.GetSubjects());
        other.Disconnect();
    }

    [Fact]
    public void MissingUser_And_ExistingSubject_ThrowArgumentException()
    {
        Assert.Throws<ArgumentException>(() => _client.GetUserInfoByUUID("9"));
        Assert.Throws<ArgumentException>(() => _client.DeleteUserInfoByUUID("9"));
        _client.AddSubject(NewSubject("7", "Ann", null));
        Assert.Throws<ArgumentException>(() => _client.AddSubject(NewSubject("7", "Ann", null)));
        Assert.True(_client.IsConnected());
    }

    // A 404 on an update arrives as EndpointNotFoundException, as on Get and Delete.
    [Fact]
    public void UpdateOfMissingRecord_ThrowsArgumentException_AndKeepsConnection()
    {
        Assert.Throws<ArgumentException>(() => _client.UpdateUserInfoByUUID(new UserInfo { UUID = "9" }));
        Assert.Throws<ArgumentException>(() => _client.UpdateSubject(NewSubject("9", "x", null)));
        Assert.Throws<ArgumentException>(() => _client.UpdateFace(new Face { FaceUID = "9" }));
        Assert.True(_client.IsConnected());
    }

    // A second UploadFW sends the second file, not the first one again.
    [Fact]
    public void UploadFW_SecondUploadSendsTheSecondFile()
    {
        string first = Path.GetTempFileName(), second = Path.GetTempFileName();
        File.WriteAllBytes(first, Enumerable.Repeat((byte)1, 200).ToArray());
        File.WriteAllBytes(second, Enumerable.Repeat((byte)2, 300).ToArray());
        var done = new AutoResetEvent(false);
        _client.UploadCompleted += result => done.Set();
        _client.UploadFW(first, false);
        Assert.True(done.WaitOne(10000));
        _client.UploadFW(second, false);
        Assert.True(done.WaitOne(10000));
        Assert.Equal(File.ReadAllBytes(second), Convert.FromBase64String((string)_device.State["firmware"]));
        // A file of exactly one chunk (3/4 of the 1 MiB buffer) ends with an empty last piece.
        File.WriteAllBytes(first, Enumerable.Repeat((byte)3, 786432).ToArray());
        _client.UploadFW(first, false);
        Assert.True(done.WaitOne(10000));
        Assert.Equal(File.ReadAllBytes(first), Convert.FromBase64String((string)_device.State["firmware"]));
    }

    // A face feature object holding no array is added, and read back without one.
    [Fact]
    public void AddFace_WithEmptyFeature()
    {
        _client.AddFace(new Face { FaceUID = "7", SubId = 1, EnrolFaceFeature = new EnrolFaceFeature(null) });
        Assert.Null(_client.GetFace("7", 1).EnrolFaceFeature.FaceFeature);
    }
}
