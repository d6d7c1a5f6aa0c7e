/*
 * Holds shared static state and JSON helpers. The state is a callback for showing a message per
 * task number, a list of online device identifiers and a task list. AppToTaskList adds to that
 * list by serializing any reference-type payload with Json.NET. ConvertJsonString and
 * DeConvertJsonString parse JSON text and write it back out, indented with four spaces or compact.
 */
using System;
using System.Collections.Generic;
using System.IO;
using Newtonsoft.Json;

namespace HttpServer.Model
{
    public static class GlobalAction
    {
        /// <summary>
        /// 显示设置返回值
        /// </summary>
        /// string1(taskNo)-string2(返回弹窗信息)
        public static Action<string, string> ShowMsg;

        /// <summary>
        /// 当前在线的设备
        /// </summary>
        public static List<string> OnlineDev = new List<string>();

        /// <summary>
        /// 任务列表 出列
        /// </summary>
        public static List<TaskInfoData> TaskList = new List<TaskInfoData>();
        /// <summary>
        /// 任务列表 入列
        /// </summary>
        public static void AppToTaskList<T>(string taskNo,T data) where T :class
        {
            // The payload is turned into a string when it is queued, so later changes to the data
            // object do not alter the stored entry.
            var task = new TaskInfoData
            {
                TaskNo = taskNo,
                JsonStr = JsonConvert.SerializeObject(data)
            };
            // Entries are appended at the end, and a repeated taskNo is not checked for, so it
            // adds a second entry.
            TaskList.Add(task);
        }
        /// <summary>
        /// 获取json
        /// </summary>
        public static string GetJson<T>(T Entity) where T : class
        {
            return JsonConvert.SerializeObject(Entity);
        }
        public static string ConvertJsonString(string str)
        {
            //格式化json字符串
            JsonSerializer serializer = new JsonSerializer();
            TextReader tr = new StringReader(str);
            JsonTextReader jtr = new JsonTextReader(tr);
            // Without a target type this builds a generic token tree. It gives null for empty text
            // or a literal null, and malformed JSON throws here.
            object obj = serializer.Deserialize(jtr);
            if (obj != null)
            {
                StringWriter textWriter = new StringWriter();
                // Here {"a":1} is rewritten on three lines, with "a" indented by four spaces.
                JsonTextWriter jsonWriter = new JsonTextWriter(textWriter)
                {
                    Formatting = Formatting.Indented,
                    Indentation = 4,
                    IndentChar = ' '
                };
                serializer.Serialize(jsonWriter, obj);
                return textWriter.ToString();
            }
            else
            {
                // When parsing yields null, the input string is returned as it was.
                return str;
            }
        }

        public static string DeConvertJsonString(string str)
        {
            //格式化json字符串
            JsonSerializer serializer = new JsonSerializer();
            TextReader tr = new StringReader(str);
            JsonTextReader jtr = new JsonTextReader(tr);
            object obj = serializer.Deserialize(jtr);
            if (obj != null)
            {
                StringWriter textWriter = new StringWriter();
                // Formatting.None strips all whitespace, so indented output from ConvertJsonString
                // comes back as one line.
                JsonTextWriter jsonWriter = new JsonTextWriter(textWriter)
                {
                    Formatting = Formatting.None
                };
                serializer.Serialize(jsonWriter, obj);
                return textWriter.ToString();
            }
            else
            {
                return str;
            }
        }
    }
}
