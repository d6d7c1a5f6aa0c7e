// Host for 004: serves Startup on the address given (default http://127.0.0.1:18090/), prints what arrives, queues the task JSON files named.
using System;
using System.IO;
using System.Linq;
using System.Threading;
using HttpServer.Model;
using Microsoft.Owin.Hosting;
using Newtonsoft.Json.Linq;

static class Program
{
    static void Main(string[] args)
    {
        var url = args.FirstOrDefault(a => a.StartsWith("http")) ?? "http://127.0.0.1:18090/";
        GlobalAction.ShowMsg = (text, caption) => Console.WriteLine("[" + caption + "] " + text);
        foreach (var file in args.Where(a => !a.StartsWith("http")))
        {
            var task = JObject.Parse(File.ReadAllText(file));
            GlobalAction.AppToTaskList((string)task["taskNo"], task);
        }
        WebApp.Start<global::HttpServer.Startup>(url);
        Console.WriteLine("listening on " + url);
        Thread.Sleep(Timeout.Infinite);
    }
}
