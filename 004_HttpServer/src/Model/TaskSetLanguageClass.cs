/*
 * Model for a task that sets the display language; the numeric language code is held as a string.
 */
namespace HttpServer.Model
{
    //设置语言类模型
     public class TaskSetLanguageClass : TaskInfoClass
    {
        //语言类型1-中文2-英文3-香港繁体中文4－菲律宾
        public  string  languageType{get;set;}
        public TaskSetLanguageClass()
        {


        }
    }
}
