using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Diagnostics.CodeAnalysis;
using System.Linq;
using System.Net.Sockets;
using System.Runtime.CompilerServices;
using System.Runtime.Versioning;
using System.Security.Cryptography;
using System.Text;
using System.Web;
using Newtonsoft;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using Transport;
using PacketModels;

namespace PacketProtocol
{
    static class PacketBuilder
    {
        static PacketBuilder()
        {
            magic = new byte[] {
          0x59,
          0x46,
          0x5A,
          0x4E};
            version = new byte[] {
          0x30};
            flags = new byte[] {
          0x30};
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public static byte[] GetMagic()
        {
            return magic;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public static void SetMagic(byte[] value)
        {
            magic = value;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public static byte[] GetVersion()
        {
            return version;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public static void SetVersion(byte[] value)
        {
            version = value;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public static byte[] GetFlags()
        {
            return flags;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public static void SetFlags(byte[] value)
        {
            flags = value;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public static byte[] BuildPacket(string text)
        {
            List<byte> packet = new List<byte>();
            packet.AddRange(GetMagic());
            packet.AddRange(GetVersion());
            packet.AddRange(GetFlags());
            packet.AddRange(new byte[] {
          0x30});
            packet.AddRange(new byte[] {
          0x30});
            byte[] payload = Encoding.UTF8.GetBytes(text);
            byte[] lengthBytes = BitConverter.GetBytes(payload.Length);
            if (BitConverter.IsLittleEndian)
            {
                Array.Reverse(lengthBytes);
            }
            packet.AddRange(lengthBytes);
            packet.AddRange(payload);
            return packet.ToArray();
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public static PacketHeader ParseHeader(byte[] data)
        {
            PacketHeader header = new PacketHeader();
            byte[] signatureBytes = new byte[] {
          data[0],
          data[1],
          data[2],
          data[3]};
            byte[] versionBytes = new byte[] {
          data[4]};
            byte[] flagBytes = new byte[] {
          data[5]};
            byte[] lengthBytes = new byte[] {
          data[8],
          data[9],
          data[10],
          data[11]};
            Array.Reverse(lengthBytes);
            header.SetLength(BitConverter.ToString(lengthBytes));
            header.SetFlags(BitConverter.ToString(flagBytes));
            header.SetVersion(BitConverter.ToString(versionBytes));
            header.SetSignature(Encoding.UTF8.GetString(signatureBytes));
            return header;
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public static string DecodePayload(byte[] data)
        {
            return Encoding.UTF8.GetString(Slice(data, 12, data.Length - 1));
        }
        [MethodImpl(MethodImplOptions.NoInlining)]
        public static byte[] Slice(byte[] data, int start, int end)
        {
            List<byte> result = new List<byte>();
            for (int index = 0; index < data.Length; index++)
            {
                if (index >= start && !(index > end))
                {
                    result.Add(data[index]);
                }
            }
            return result.ToArray();
        }
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private static byte[] magic;
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private static byte[] version;
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private static byte[] flags;
    }
}
