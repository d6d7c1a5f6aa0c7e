/*
 * Builds the WCF web channel factory for one device address and hands out a new IUMXClient channel
 * on each GetClient call. Create must run before GetClient, and Close discards the factory.
 */
using System;
using System.ServiceModel.Web;
using System.ServiceModel;


namespace AlraTo.UMXClient {
    class UMXChannelFactory {
        WebChannelFactory<IUMXClient> _webChannelFactory;
        string _ipAddress;

        public UMXChannelFactory(string ipAddress) {
            this._ipAddress = ipAddress;
        }

        public bool Create(int timeout) {

            if (timeout < 0) {
                timeout = 0;
            }

            WebHttpBinding webHttpBinding = new WebHttpBinding();
            // The timeout is in milliseconds: 5000 becomes 50,000,000 ticks, a five-second send
            // timeout. Negative values were clamped to 0 above.
            webHttpBinding.SendTimeout = new TimeSpan(TimeSpan.TicksPerMillisecond * timeout);
            webHttpBinding.MaxReceivedMessageSize = 20000000;
            webHttpBinding.ReaderQuotas.MaxStringContentLength = 20000000;
            webHttpBinding.UseDefaultWebProxy = false;

            if (this._ipAddress.IndexOf(':') < 0) {
                this._ipAddress += ":9980";
            }
            
            EndpointAddress address = new EndpointAddress("http://" + this._ipAddress);
            _webChannelFactory = new WebChannelFactory<IUMXClient>(webHttpBinding, address.Uri);

            return _webChannelFactory.State == CommunicationState.Created;
        }

        public void Close() {
            if (_webChannelFactory != null) {
                _webChannelFactory.Close();
                _webChannelFactory = null;
            }
        }

        public IUMXClient GetClient() {
            return _webChannelFactory.CreateChannel();
        }

        public string IPAddress {
            get {
                return _ipAddress;
            }
        }
    }
}
