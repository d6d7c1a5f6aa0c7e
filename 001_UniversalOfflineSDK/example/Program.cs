using System;
using System.Collections.Generic;
using System.Threading;
using UniversalOfflineSDK;
using UniversalOfflineSDK.Model;

// Example: add, find and delete a person, read the device information and search the LAN through UniversalOfflineSDK.
static class Program
{
    static void Main(string[] args)
    {
        if (args.Length < 1) { Console.WriteLine("usage: Example.exe <terminal IP> [pass] [local IP to search the LAN from]"); return; }
        string ip = args[0], pass = args.Length > 1 ? args[1] : "";
        var persons = new PersonService(ip, pass);
        Show("add person 1001", persons.PersonCreate(new PersonCreateParam { id = "1001", name = "Example Person" }));
        Show("find person 1001", persons.PersonFind("1001"));
        Show("delete person 1001", persons.PersonDelete(new List<string> { "1001" }));
        Show("find person 1001 again", persons.PersonFind("1001"));
        Show("device information", new DeviceService(ip, pass).GetInformation());
        if (args.Length < 3) { Console.WriteLine("LAN search: skipped (give the local IP as third argument)"); return; }
        var search = new SearchService(args[2]);
        search.LinuxSearchResultsAction = d => Console.WriteLine($"== found (multicast search): {d.devip} mac {d.mac} sn {d.data?.devsn} software {d.data?.software}");
        search.AndroidSearchResultsAction = d => Console.WriteLine($"== found (info broadcast): {d.IP} sn {d.SN} name {d.Name} version {d.Version}");
        search.Start();
        foreach (EnumDevType type in Enum.GetValues(typeof(EnumDevType))) search.LinuxSearch(type);
        search.AndroidSearch();
        Thread.Sleep(2000);
        search.Stop();
    }

    static void Show(string what, ResponseMsg r) => Console.WriteLine($"== {what}: " + (r.IsSuccess ? r.ResponseData : "call failed: " + r.SDKErrorInfo.Trim()));
}
