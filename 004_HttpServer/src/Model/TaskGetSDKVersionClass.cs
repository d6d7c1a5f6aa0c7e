namespace HttpServer.Model
{
    /// <summary>
    /// 获取SDK版本号
    /// </summary>
    public class TaskGetSDKVersionClass : TaskInfoClass
    {

    }
}
