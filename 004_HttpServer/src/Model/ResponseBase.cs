namespace HttpServer.Model
{
    /// <summary>
    /// BASE类
    /// 所有返回类都需要继承改类
    /// </summary>
    public class ResponseClass
    {
        /// <summary>
        /// 是否存在
        /// </summary>
        public bool result { get; set; }
    }

    /// <summary>
    /// Unlike ResponseClass, result here is an integer task value, with the outcome carried
    /// separately in success.
    /// </summary>
    public class ResponseCallClass
    {
        /// <summary>
        /// 任务值
        /// </summary>
        public int result { get; set; }

        /// <summary>
        /// 状态【boolean型，success为true 失败为false】
        /// </summary>
        public bool success { get; set; }
    }
}
