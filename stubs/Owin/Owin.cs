// Stands in for the OWIN host packages (Owin, Microsoft.Owin, Microsoft.AspNet.WebApi.Owin): IAppBuilder and UseWebApi, served over HttpListener.
using System;
using System.IO;
using System.Net;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;
using System.Web.Http;

namespace Owin
{
    public interface IAppBuilder { void Use(HttpMessageHandler handler); }

    public static class WebApiAppBuilderExtensions
    {
        public static IAppBuilder UseWebApi(this IAppBuilder app, HttpConfiguration config)
        {
            app.Use(new System.Web.Http.HttpServer(config));
            return app;
        }
    }

    /// <summary>Serves the handler handed to Use on an HttpListener prefix such as http://127.0.0.1:18090/.</summary>
    public class ListenerAppBuilder : IAppBuilder, IDisposable
    {
        readonly HttpListener listener = new HttpListener();

        public ListenerAppBuilder(string prefix) { listener.Prefixes.Add(prefix); }

        public void Use(HttpMessageHandler handler)
        {
            var invoker = new HttpMessageInvoker(handler);
            listener.Start();
            Task.Run(async () =>
            {
                while (listener.IsListening)
                    _ = Serve(invoker, await listener.GetContextAsync());
            });
        }

        static async Task Serve(HttpMessageInvoker invoker, HttpListenerContext ctx)
        {
            var rs = ctx.Response;
            try
            {
                var body = new MemoryStream();
                await ctx.Request.InputStream.CopyToAsync(body);
                var msg = new HttpRequestMessage(new HttpMethod(ctx.Request.HttpMethod), ctx.Request.Url) { Content = new ByteArrayContent(body.ToArray()) };
                foreach (string h in ctx.Request.Headers)
                    if (h != "Content-Length" && !msg.Headers.TryAddWithoutValidation(h, ctx.Request.Headers.GetValues(h)))
                        msg.Content.Headers.TryAddWithoutValidation(h, ctx.Request.Headers.GetValues(h));
                using (var reply = await invoker.SendAsync(msg, CancellationToken.None))
                {
                    rs.StatusCode = (int)reply.StatusCode;
                    var bytes = reply.Content == null ? new byte[0] : await reply.Content.ReadAsByteArrayAsync();
                    rs.ContentType = reply.Content?.Headers.ContentType?.ToString();
                    rs.ContentLength64 = bytes.Length;
                    await rs.OutputStream.WriteAsync(bytes, 0, bytes.Length);
                }
            }
            catch (Exception) { rs.StatusCode = 500; }
            rs.Close();
        }

        public void Dispose() => listener.Close();
    }
}
