/*
 * Data contract holding one version string read from the serialized version member.
 */
using System;
using System.Runtime.Serialization;

namespace AlraTo.UMXClient.Packets
{
    [DataContract]
    internal class VersionResponse
    {
        [DataMember(Name = "version")]
        internal string Version
        {
            get;
            set;
        }
    }
}
