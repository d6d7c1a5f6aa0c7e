using System.Diagnostics;
using System.Diagnostics.CodeAnalysis;
using System.Net.Sockets;
using System.Runtime.CompilerServices;
using System.Runtime.Versioning;
using System.Security.Cryptography;
using System.Web;
using Newtonsoft;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using PacketProtocol;
using Transport;

namespace PacketModels
{
    class PacketHeader
    {
        [MethodImpl(MethodImplOptions.NoInlining)]
        public PacketHeader()
        {
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public string GetSignature()
        {
            return signature;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public void SetSignature(string value)
        {
            signature = value;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public string GetVersion()
        {
            return version;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public void SetVersion(string value)
        {
            version = value;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public string GetFlags()
        {
            return flags;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public void SetFlags(string value)
        {
            flags = value;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public string GetLength()
        {
            return length;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public void SetLength(string value)
        {
            length = value;
        }
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string signature;
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string version;
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string flags;
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string length;
    }
}
