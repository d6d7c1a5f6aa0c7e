/*
 * Task payload that adds an FTP username and password to TaskInfoClass.
 */
namespace HttpServer.Model
{
    /// <summary>
    /// 设置FTP参数
    /// </summary>
    public class TaskSetFTPClass : TaskInfoClass
    {
        public string username { get; set; }
        public string password { get; set; }
    }
}
