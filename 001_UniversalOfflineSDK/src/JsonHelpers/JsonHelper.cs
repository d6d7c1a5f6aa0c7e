/*
 * Turns objects into JSON and back with Newtonsoft.Json, catching every exception so that failure
 * shows up as a false return or an empty string. Both serializing methods use the same settings:
 * the output is indented, and members that are null or equal to their type's default are left out.
 */
using Newtonsoft.Json;

namespace JsonHelpers
{
    class JsonHelper
    {
        /// <summary>
        /// Because instance is ref, it keeps the value the caller passed in when parsing fails;
        /// only a successful parse replaces it.
        /// </summary>
        public  bool TryDeserialize<T>(string json, ref T instance) where T : class
        {
            bool success = false;
            try
            {
                instance = JsonConvert.DeserializeObject<T>(json);
                success = true;
            }
            catch
            {
                success = false;
            }
            return success;
        }
        

        public bool TrySerialize<T>(out string jsonStr, T value) where T : class
        {
            bool success = false;
            try
            {
                JsonSerializerSettings jsonStrSetting = new JsonSerializerSettings();
                jsonStrSetting.NullValueHandling = NullValueHandling.Ignore;
                // Default-valued members are dropped, e.g. a FaceParam with isEasyWay false
                // serializes with no isEasyWay key at all.
                jsonStrSetting.DefaultValueHandling = DefaultValueHandling.Ignore;
                jsonStr = JsonConvert.SerializeObject(value, Formatting.Indented, jsonStrSetting);
                success = true;
            }
            catch
            {
                jsonStr = null;
                success = false;
            }
            return success;
        }
        

        public static string Serialize<T>(T value) where T : class
        {
            string jsonStr = string.Empty;
            try
            {
                JsonSerializerSettings jsonStrSetting = new JsonSerializerSettings();
                jsonStrSetting.NullValueHandling = NullValueHandling.Ignore;
                jsonStrSetting.DefaultValueHandling = DefaultValueHandling.Ignore;
                jsonStr = JsonConvert.SerializeObject(value, Formatting.Indented, jsonStrSetting);
            }
            catch
            {
            }
            return jsonStr;
        }
    }
}
