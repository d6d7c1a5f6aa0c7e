/*
 * OWIN startup entry. It builds a Web API configuration, registers routes through ApiConfig and
 * clears the XML formatter's media types so responses are written as JSON.
 */
using System.Diagnostics.CodeAnalysis;
using System.Diagnostics.Tracing;
using System.Net.Http.Formatting;
using System.Runtime.CompilerServices;
using System.Runtime.Remoting.Contexts;
using System.Web.Http;
using HttpServer.StartUp;
using Newtonsoft.Json;
using Newtonsoft.Json.Serialization;
using Owin;

namespace HttpServer
{ 
    public class Startup
    {
        [MethodImpl(MethodImplOptions.NoInlining)]
        public void Configuration(IAppBuilder app)
        {
            var httpConfig = new HttpConfiguration();

            ApiConfig.Register(httpConfig);

            // With no media types left, the XML formatter never matches, so a request asking for
            // XML still gets JSON.
            httpConfig.Formatters.XmlFormatter.SupportedMediaTypes.Clear();
            httpConfig.Formatters.Add(new JsonMediaTypeFormatter());
            // The pipeline is attached last, after routes and formatters are set on the
            // configuration.
            app.UseWebApi(httpConfig);
        }
    }
}
