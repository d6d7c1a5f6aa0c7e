/*
 * Lists device types as named integer codes: 101, 201, and 301–305.
 */
using Newtonsoft.Json.Linq;

namespace UniversalOfflineSDK.Model
{
    public enum EnumDevType
    {
        客行一体机 = 101,
        UfaceLink = 201,
        Uface5C = 301,
        DV300平板 = 302,
        DV300模组 = 303,
        CV500模组 = 304,
        Uface5K = 305,
    }

}
