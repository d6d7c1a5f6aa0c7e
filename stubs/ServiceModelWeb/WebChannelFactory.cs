// Stands in for System.ServiceModel.Web's WebChannelFactory<T> (Mono's cannot send JSON contracts): reads the same WebGet/WebInvoke attributes, sends with HttpWebRequest.
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Reflection;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using System.Runtime.Serialization.Json;
using System.ServiceModel.Channels;
using System.Text.RegularExpressions;

namespace System.ServiceModel.Web
{
    internal class WebChannelFactory<TChannel>
    {
        readonly Uri _address;
        readonly TimeSpan _timeout;

        public WebChannelFactory(Binding binding, Uri address)
        {
            _address = address;
            _timeout = binding.SendTimeout;
            State = CommunicationState.Created;
        }

        public CommunicationState State { get; private set; }

        public void Close() { State = CommunicationState.Closed; }

        public TChannel CreateChannel() { return (TChannel)new Channel(this).GetTransparentProxy(); }

        class Channel : RealProxy
        {
            readonly WebChannelFactory<TChannel> _factory;

            public Channel(WebChannelFactory<TChannel> factory) : base(typeof(TChannel)) { _factory = factory; }

            public override IMessage Invoke(IMessage msg)
            {
                var call = (IMethodCallMessage)msg;
                try { return new ReturnMessage(_factory.Send((MethodInfo)call.MethodBase, call.Args), null, 0, call.LogicalCallContext, call); }
                catch (Exception e) { return new ReturnMessage(e, call); }
            }
        }

        object Send(MethodInfo method, object[] args)
        {
            var get = method.GetCustomAttribute<WebGetAttribute>();
            var invoke = method.GetCustomAttribute<WebInvokeAttribute>();
            string template = get != null ? get.UriTemplate : invoke.UriTemplate;
            ParameterInfo[] ps = method.GetParameters();
            Func<string, int> index = name => Array.FindIndex(ps, p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase));
            string path = Regex.Replace(template, @"\{(\w+)\}", m => Uri.EscapeDataString(Text(args[index(m.Groups[1].Value)])));
            Uri uri = new Uri(_address.AbsoluteUri.TrimEnd('/') + path);
            var request = (HttpWebRequest)WebRequest.Create(uri);
            request.Method = get != null ? "GET" : invoke.Method ?? "POST";
            request.Proxy = null;
            request.Timeout = request.ReadWriteTimeout = (int)Math.Min(_timeout.TotalMilliseconds, int.MaxValue);
            int body = Array.FindIndex(ps, p => !Regex.IsMatch(template, @"\{" + p.Name + @"\}", RegexOptions.IgnoreCase));
            try
            {
                if (body >= 0)
                {
                    request.ContentType = "application/json";
                    using (Stream s = request.GetRequestStream())
                        new DataContractJsonSerializer(ps[body].ParameterType).WriteObject(s, args[body]);
                }
                else if (request.Method != "GET")
                {
                    request.ContentLength = 0;
                }
                using (var response = (HttpWebResponse)request.GetResponse())
                using (var data = new MemoryStream())
                {
                    response.GetResponseStream().CopyTo(data);
                    if (method.ReturnType == typeof(void) || data.Length == 0) return null;
                    data.Position = 0;
                    return new DataContractJsonSerializer(method.ReturnType).ReadObject(data);
                }
            }
            catch (WebException e)
            {
                var response = e.Response as HttpWebResponse;
                if (response != null && response.StatusCode == HttpStatusCode.NotFound
                    || e.Status == WebExceptionStatus.ConnectFailure || e.Status == WebExceptionStatus.NameResolutionFailure)
                    throw new EndpointNotFoundException("There was no endpoint listening at " + uri + " that could accept the message.", e);
                if (response != null)
                    throw new ProtocolException("The remote server returned an unexpected response: (" + (int)response.StatusCode + ") " + response.StatusDescription + ".", e);
                if (e.Status == WebExceptionStatus.Timeout)
                    throw new TimeoutException("The HTTP request to '" + uri + "' has exceeded the allotted timeout of " + _timeout + ".", e);
                throw new CommunicationException(e.Message, e);
            }
        }

        static string Text(object value)
        {
            if (value is bool) return (bool)value ? "true" : "false";
            return Convert.ToString(value, CultureInfo.InvariantCulture) ?? "";
        }
    }
}
