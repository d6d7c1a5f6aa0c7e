/*
 * Defines task model classes, each deriving from TaskInfoClass and adding only the public
 * properties one device or person operation needs, such as a callback url, a person id, paging
 * values, pass times or face image data. No class has behavior of its own: each constructor just
 * chains to the base constructor, so any shared task state comes from TaskInfoClass. Callers fill
 * the properties after construction; nothing here sets defaults or validates, so strings start
 * null, ints 0 and bools false.
 */
using UniversalOfflineSDK;

namespace HttpServer.Model
{
    /// <summary>
    /// 设备事件回调 任务model类
    /// </summary>
    public class TaskDeviceEventCallBackClass : TaskInfoClass
    {
        /// <summary>
        /// Callback address for device events, stored exactly as assigned with no format check.
        /// </summary>
        public string url { get; set; }
        public TaskDeviceEventCallBackClass() : base()
        {

        }
    }

    /// <summary>
    /// 设置设备二维码回调 任务model类
    /// </summary>
    public class TaskDeviceSetQRCodeCallbackClass : TaskInfoClass
    {
        /// <summary>
        /// Callback address used for the QR code setting task; it is independent of the device
        /// event url above.
        /// </summary>
        public string url { get; set; }
        public TaskDeviceSetQRCodeCallbackClass() : base()
        {

        }
    }

    /// <summary>
    /// 人员创建任务类
    /// </summary>
    public class TaskPersonCreateClass : TaskInfoClass
    {
        /// <summary>
        /// Holds the whole create payload as one PersonCreateParam object rather than flat fields;
        /// stays null until a caller assigns it.
        /// </summary>
        public PersonCreateParam person { get; set; }
        public TaskPersonCreateClass() : base()
        {

        }
    }

    /// <summary>
    /// 人员删除任务类
    /// </summary>
    public class TaskPersonDeleteClass : TaskInfoClass
    {
        /// <summary>
        /// Identifies the person to delete; an unset value stays null.
        /// </summary>
        public string id { get; set; }
        public TaskPersonDeleteClass () : base()
        {

        }
    }

    /// <summary>
    /// 人员修改任务类
    /// </summary>
    public class TaskPersonUpdateClass : TaskInfoClass
    {
        public PersonUpdateParam person { get; set; }
        public TaskPersonUpdateClass() : base()
        {

        }
    }

    /// <summary>
    /// 人员查询任务类
    /// </summary>
    public class TaskPersonFindClass : TaskInfoClass
    {
        public string id { get; set; }
        public TaskPersonFindClass() : base()
        {

        }
    }

    /// <summary>
    /// 人员查询分页任务类
    /// </summary>
    public class TaskPersonFindByPageClass : TaskInfoClass
    {
        public string personId { get; set; }
        /// <summary>
        /// Paging fields: length and index both read as 0 when a caller omits them.
        /// </summary>
        public int length { get; set; }
        public int index { get; set; }
        public TaskPersonFindByPageClass() : base()
        {

        }
    }

    /// <summary>
    /// Like its neighbors, this task carries only a personId beyond the base task data.
    /// </summary>
    public class TaskFaceIcCardRegistClass : TaskInfoClass
    {
        public string personId { get; set; }
        public TaskFaceIcCardRegistClass() : base()
        {

        }
    }

    /// <summary>
    /// 人员创建通行权限任务类
    /// </summary>
    public class TaskPersonCreatePasstimeClass : TaskInfoClass
    {
        /// <summary>
        /// Uses a typed PersonCreatePasstimeTemporaryParam object, unlike TaskPersonPasstimeClass,
        /// which passes its pass time as a plain string.
        /// </summary>
        public PersonCreatePasstimeTemporaryParam passtime { get; set; }
        public TaskPersonCreatePasstimeClass() : base()
        {

        }
    }

    /// <summary>
    /// 人员添加通行方法 任务类
    /// </summary>
    public class TaskPersonPasstimeClass : TaskInfoClass
    {
        public string passtime { get; set; }
        public string personId { get; set; }
        public TaskPersonPasstimeClass() : base()
        {

        }
    }

    /// <summary>
    /// 人员删除通行权限任务类
    /// </summary>
    public class TaskPersonDeletePasstimeClass : TaskInfoClass
    {
        public string personId { get; set; }
        public TaskPersonDeletePasstimeClass() : base()
        {

        }
    }

    /// <summary>
    /// 人员创建周权限策略任务类
    /// </summary>
    public class TaskPersonPermissionsCreateClass : TaskInfoClass
    {
        public string personId { get; set; }
        /// <summary>
        /// The time setting travels as one string; its format is not fixed by this class.
        /// </summary>
        public string time { get; set; }
        public TaskPersonPermissionsCreateClass() : base()
        {

        }
    }

    /// <summary>
    /// 人员修改周权限时段任务类
    /// </summary>
    public class TaskPersonPermissionTimeClass : TaskInfoClass
    {
        public string personId { get; set; }
        /// <summary>
        /// Start and end are separate strings, and nothing here checks that start comes before end.
        /// </summary>
        public string startTime { get; set; }
        public string endTime { get; set; }
        public TaskPersonPermissionTimeClass() : base()
        {

        }
    }

    /// <summary>
    /// 人员删除周权限策略任务类
    /// </summary>
    public class TaskPersonPermissionsDeleteClass : TaskInfoClass
    {
        public string personId { get; set; }
        public TaskPersonPermissionsDeleteClass() : base()
        {

        }
    }

    /// <summary>
    /// 查询指定人员通行权限任务类
    /// </summary>
    public class TaskPersonPermissionInfoClass : TaskInfoClass
    {
        public string personId { get; set; }
        public int length { get; set; }
        public int index { get; set; }
        public TaskPersonPermissionInfoClass() : base()
        {

        }
    }

    /// <summary>
    /// 人脸创建任务类
    /// </summary>
    public class TaskFaceCreateClass : TaskInfoClass
    {
        public string personId { get; set; }
        public string faceId { get; set; }
        /// <summary>
        /// The face image travels inline as Base64 text; isEasyWay defaults to false when unset.
        /// </summary>
        public string imgBase64 { get; set; }
        public bool isEasyWay { get; set; }
        public TaskFaceCreateClass() : base()
        {

        }
    }

    /// <summary>
    /// 通过链接写入图片任务类
    /// </summary>
    public class TaskFaceCreateByUrlClass : TaskInfoClass
    {
        public string personId { get; set; }
        public string faceId { get; set; }
        /// <summary>
        /// Here the image is given by imgUrl instead of embedded Base64 text, while the other
        /// fields match TaskFaceCreateClass.
        /// </summary>
        public string imgUrl { get; set; }
        public bool isEasyWay { get; set; }
        public TaskFaceCreateByUrlClass() : base()
        {

        }
    }
}
