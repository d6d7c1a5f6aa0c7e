Namespace B100Demo
''' <summary>
''' Declarations for the exports of B100.dll. A Declare statement without Ansi or Unicode marshals
''' every String argument as ANSI, so user ids and names outside the system code page arrive
''' altered. Each resultBuf, userBuf and irisTemplate parameter is an IntPtr. The caller must
''' allocate that block in unmanaged memory, pass its byte size as the matching length argument, and
''' free it after the call; the runtime neither allocates nor frees it. The text written there can
''' be read back with Marshal.PtrToStringAnsi. The delegates passed to F_Init become native function
''' pointers. Keep each delegate in a field for as long as the DLL may call it; if the delegate is
''' garbage-collected, the DLL ends up calling freed code. The DLL exports one F_DeleteUsers; the
''' five-argument F_DeleteUsers calls it with the users counted in userIdList and dataType "user".
''' </summary>
Public Class B100API

    ''' <summary>
    ''' 指静脉录入结果回调函数
    ''' </summary>
    ''' <param name="dev">设备IP地址</param>
    ''' <param name="userid">用户编号</param>
    ''' <param name="eyeKind">左右眼标识</param>
    ''' <param name="irisTemplate">指静脉特征值</param>
    ''' <param name="enrollResult">录入结果</param>
    ''' <returns>u1.返回1时，中间层自行保存该条指静脉记录到数据库表Temp表格中；u1.返回0时，中间层不自动保存该条指静脉记录到数据库表Temp表格中</returns>
    Public Delegate Function P_ENROLL_CALLBACK(ByVal dev As String, ByVal userid As String, ByVal eyeKind As Integer, ByVal irisTemplate As String, ByVal enrollResult As Integer) As Integer

    ''' <summary>
    ''' 日志消息回调函数
    ''' </summary>
    ''' <param name="dev">设备的IP地址</param>
    ''' <param name="operation">只可能是以下值之一:"error", "info", "set", "call"</param>
    ''' <param name="msg">具体的消息内容</param>
    ''' <param name="level">0,1,2</param>
    Public Delegate Function P_MSG_CALLBACK(ByVal dev As String, ByVal operation As String, ByVal msg As String, ByVal level As Integer) As Integer

    ''' <summary>
    ''' 记录上传回调函数
    ''' </summary>
    ''' <param name="ip">设备IP</param>
    ''' <param name="dev">设备编号</param>
    ''' <param name="userid">人员编号</param>
    ''' <param name="sWorksn">考勤点编号</param>
    ''' <param name="sName">考勤点名称</param>
    ''' <param name="idCard">身份证号，只有在身份证识别是才会回调，IC卡识别是为0</param>
    ''' <param name="icCard">ic卡卡号，只有在ic卡识别时才会回调，身份证识别是为0</param>
    ''' <param name="datetime">记录上传时间，格式为：%Y-%m-%d %H:%M:%S</param>
    ''' <param name="recogtype">记录类型: 1=指静脉，2=ID卡，3=IC卡，4=二维码</param>
    ''' <returns>无意义</returns>
    Public Delegate Function P_RECORD_CALLBACK(ByVal ip As String, ByVal dev As String, ByVal userid As String, ByVal sWorksn As String, ByVal sName As String, ByVal idCard As String, ByVal icCard As String, ByVal datetime As String, ByVal recogtype As String) As Integer
    ''' <summary>
    ''' 初始化接口
    ''' </summary>
    ''' <param name="enrollFunc">指静脉录入回调函数</param>
    ''' <param name="msgFunc">日志消息回调函数</param>
    ''' <param name="recordFunc">记录上传回调函数</param>
    ''' <returns>0失败, 1成功</returns> 
    Public Declare Function F_Init Lib "B100.dll" (ByVal enrollFunc As P_ENROLL_CALLBACK, ByVal msgFunc As P_MSG_CALLBACK, ByVal recordFunc As P_RECORD_CALLBACK) As Integer

    ''' <summary>
    ''' 是否开启日志。建议在调试阶段开启，正式发布时关闭
    ''' </summary>
    ''' <param name="enabled">0否，1是</param>
    Public Declare Sub F_StartLog Lib "B100.dll" (ByVal enabled As Integer)

    ''' <summary>
    ''' 开始接收上传的考勤记录
    ''' </summary>
    ''' <param name="ip">本地开放的IP地址，0.0.0.0表示开放所有IP</param>
    ''' <param name="port">本地服务的端口，建议使用 6002</param>
    ''' <returns>0失败，1成功, 服务已经开启返回2</returns> 
    Public Declare Function F_StartRecord Lib "B100.dll" (ByVal ip As String, ByVal port As Integer) As Integer


    ''' <summary>
    ''' 停止接收上传的考勤记录
    ''' </summary>
    ''' <returns>0失败，1成功</returns>
    Public Declare Function F_StopRecord Lib "B100.dll" () As Integer

    ''' <summary>
    ''' 设置设备工作模式
    ''' </summary>
    ''' <param name="a20IP">设备IP地址</param>
    ''' <param name="a20Port">设备端口，固定6002</param>
    ''' <param name="Mode">设备的模式，1代表指静脉和ID卡，2代表指静脉和IC卡，4代表指静脉和二维码，8代表指静脉，16代表指静脉和身份证指纹</param>
    ''' <param name="resultBuf">结果缓冲区，不能为null</param>
    ''' <param name="resultLen">结果缓冲区长度，不小于128</param>
    ''' <returns>resultBuf 返回的json数据，字段有：1-操作失败，0-操作成功，2-文件删除时，未找到指定的文件，102-同步时钟失败</returns>
    Public Declare Function F_SetMode Lib "B100.dll" (ByVal a20IP As String, ByVal a20Port As Integer, ByVal Mode As Integer, ByVal resultBuf As IntPtr, ByVal resultLen As Integer) As Integer
    ''' <summary>
    ''' 删除终端设备中的指静脉特征
    ''' </summary>
    ''' <param name="a20IP">设备IP地址</param>
    ''' <param name="a20Port">设备端口号</param>
    ''' <param name="userCount">用户总数</param>
    ''' <param name="dataType">删除的特征数据类型user(用户)、card(IC卡卡号)，比如：user </param>
    ''' <param name="userIdList">删除的用户列表，多个用至少一个逗号分开，比如：zhangsan,lisi</param>
    ''' <param name="resultBuf">结果缓冲区。不能为0</param>
    ''' <param name="resultLen">结果缓冲区长度</param>
    ''' <returns>resultbuf  -返回删除结果。返回的数据分为2部分：status和数量、USERS（删除的用户）、CARDS（删除的卡），注:返回的用户数据实际上是个json数组。json示例如下：{"status":0,"msg":"操作成功"}{"1":"zhangsan","2":"lisi"}</returns>
    Public Declare Function F_DeleteUsers Lib "B100.dll" Alias "F_DeleteUsers" (ByVal a20IP As String, ByVal a20Port As Integer, ByVal userCount As Integer, ByVal dataType As String, ByVal userIdList As String, ByVal resultBuf As IntPtr, ByVal resultLen As Integer) As Integer

    ''' <summary>
    ''' 删除终端设备中的所有指静脉特征
    ''' </summary>
    ''' <param name="a20IP">设备IP地址</param>
    ''' <param name="a20Port">设备端口号</param>
    ''' <param name="userIdList">要删除的用户列表，多个用户至少一个逗号分隔。比如：zhangsan,lisi</param>
    ''' <param name="resultBuf">结果缓冲区。不能为0</param>
    ''' <param name="resultLen">结果缓冲区长度</param>
    ''' <returns>resultbuf  -返回删除结果。返回的数据分为2部分：status和数量、USERS（删除的用户）、CARDS（删除的卡），注:返回的用户数据实际上是个json数组。json示例如下：{"status":0,"msg":"操作成功"}{"1":"zhangsan","2":"lisi"}</returns>
    Public Shared Function F_DeleteUsers(ByVal a20IP As String, ByVal a20Port As Integer, ByVal userIdList As String, ByVal resultBuf As IntPtr, ByVal resultLen As Integer) As Integer
        Return F_DeleteUsers(a20IP, a20Port, userIdList.Split({","c}, StringSplitOptions.RemoveEmptyEntries).Length, "user", userIdList, resultBuf, resultLen)
    End Function


    ''' <summary>
    ''' 删除终端设备中的所有用户（包括设备上注册的指静脉特征）
    ''' </summary>
    ''' <param name="a20IP">设备IP地址</param>
    ''' <param name="a20Port">设备端口号</param>
    ''' <param name="resultBuf">结果缓冲区，不能为0</param>
    ''' <param name="resultLen">结果缓冲区长度</param>
    ''' <returns>resultbuf  -返回群注册结果。返回的结果为json字符串。json示例如下：{"status":0,"msg":"操作成功"}</returns>
    Public Declare Function F_EraseAllUsers Lib "B100.dll" (ByVal a20IP As String, ByVal a20Port As Integer, ByVal resultBuf As IntPtr, ByVal resultLen As Integer) As Integer


    ''' <summary>
    ''' 读取设备版本号
    ''' </summary>
    ''' <param name="a20IP">设备IP地址</param>
    ''' <param name="a20Port">设备端口号，为固定值6002</param>
    ''' <param name="resultBuf"> 结果缓冲区，不能为0</param>
    ''' <param name="resultLe"> 结果缓冲区长度</param>
    ''' <returns>resultbuf  -返回设备版本号，返回示例：200100</returns>
    Public Declare Function F_GetDevVerion Lib "B100.dll" (ByVal a20IP As String, ByVal a20Port As Integer, ByVal resultBuf As IntPtr, ByVal resultLe As Integer) As Integer


    ''' <summary>
    ''' 读取设备的序列号
    ''' </summary>
    ''' <param name="a20IP">设备IP地址</param>
    ''' <param name="a20Port">设备端口号，为固定值6002</param>
    ''' <param name="resultBuf">结果缓冲区，不能为0</param>
    ''' <param name="resultLe">结果缓冲区长度</param>
    ''' <returns>resultbuf  -返回设备的序列号，返回示例：Z4B1700012</returns>
    Public Declare Function F_GetDevSerial Lib "B100.dll" (ByVal a20IP As String, ByVal a20Port As Integer, ByVal resultBuf As IntPtr, ByVal resultLe As Integer) As Integer


    ''' <summary>
    ''' 读存储卡信息，仅支持二维码识别
    ''' </summary>
    ''' <param name="a20IP">设备IP地址</param>
    ''' <param name="a20Port">设备端口号，为固定值 6002</param>
    ''' <param name="cmd">命令，为0时表示读取二维码信息</param>
    ''' <param name="resultBuf">返回命令执行结果，二维码信息实例：{'qrcode': '每行100字符，3行', 'sign': '13A-C45A-4FD8-09AD', 'model_id': 'B100', 'status': 0, 'hw_id': '08D17B6A'}</param>
    ''' <param name="resultLen">结果缓冲区长度</param>
    ''' <returns>命令执行结果</returns>
    Public Declare Function F_ReadCard Lib "B100.dll" (ByVal a20IP As String, ByVal a20Port As Integer, ByVal cmd As Integer, ByVal resultBuf As IntPtr, ByVal resultLen As Integer) As Integer


    ''' <summary>
    ''' 重录特征
    ''' </summary>
    ''' <param name="a20IP">设备IP地址</param>
    ''' <param name="a20Port">设备端口号，为固定值6002</param>
    ''' <param name="userid">用户编号</param>
    ''' <param name="staffid">员工编号</param>
    ''' <param name="userName">用户姓名</param>
    ''' <param name="eye">左右眼标记，1代表左眼，2代表右眼</param>
    ''' <param name="strMode">0 为仅显示指静脉重录指令的结果; 1为录入成功时, 返回指静脉特征对应的base64字符串到 irisTemplate;</param>
    ''' <returns>返回的数据以json形式返回</returns>
    Public Declare Function F_EnrollIrisAuto Lib "B100.dll" (ByVal a20IP As String, ByVal a20Port As Integer, ByVal userid As String, ByVal staffid As String, ByVal userName As String, ByVal eye As Integer, ByVal strMode As Integer) As Integer


    ''' <summary>
    ''' 重录特征
    ''' </summary>
    ''' <param name="a20IP">设备IP地址</param>
    ''' <param name="a20Port">设备端口号，为固定值6002</param>
    ''' <param name="userid">用户编号，长度限制在30位以内</param>
    ''' <param name="staffid">员工编号，长度限制在30位以内</param>
    ''' <param name="userName">用户姓名，长度限制在30位以内</param>
    ''' <param name="eye">左右眼标记，1代表左眼，2代表右眼</param>
    ''' <param name="resultBuf">命令执行结果缓冲区，返回的数据以json形式返回，1 表示操作失败 0 表示发送成功, 录入成功后, 结果中才有 irisTemplat</param>
    ''' <param name="resultLen">命令执行结果缓冲区长度，不得小于128位</param>
    ''' <returns>返回：0失败 1成功</returns>
    Public Declare Function F_EnrollIris Lib "B100.dll" Alias "F_EnrollIris" (ByVal a20IP As String, ByVal a20Port As Integer, ByVal userid As String, ByVal staffid As String, ByVal userName As String, ByVal eye As Integer, ByVal resultBuf As IntPtr, ByVal resultLen As Integer) As Integer

    ''' <summary>
    ''' 发送单个用户到设备
    ''' </summary>
    ''' <param name="a20IP">设备IP地址</param>
    ''' <param name="a20Port">设备端口号，为固定值6002</param>
    ''' <param name="userinfo">用户信息与指静脉特征值, 需要事先组装好, 使用 json 表示</param>
    ''' <param name="resultBuf">命令执行结果缓冲，返回的数据以json形式返回，1为操作失败，其他可参照<状态信息>部分</param>
    ''' <param name="resultLen"> 结果缓冲区长度，长度不小于128</param>
    ''' <returns> 0为成功，其他为错误</returns>
    Public Declare Function F_SendUser Lib "B100.dll" (ByVal a20IP As String, ByVal a20Port As Integer, ByVal userinfo As String, ByVal resultBuf As IntPtr, ByVal resultLen As Integer) As Integer

    ''' <summary>
    ''' 群发指静脉特征到每一台设备
    ''' </summary>
    ''' <param name="a20IP">设备IP地址</param>
    ''' <param name="a20Port">设备端口号，为固定值6002</param>
    ''' <param name="userinfo">用户信息与指静脉特征值, 需要事先组装好, 使用 json 表示</param>
    ''' <param name="resultBuf">命令执行结果缓冲，返回的数据以json形式返回，1为操作失败，其他可参照<状态信息>部分</param>
    ''' <param name="resultLen">结果缓冲区长度，长度不小于128</param>
    ''' <returns>0为成功，其他为错误</returns>
    Public Declare Function F_SendMultUser Lib "B100.dll" (ByVal a20IP As String, ByVal a20Port As Integer, ByVal userinfo As String, ByVal resultBuf As IntPtr, ByVal resultLen As Integer) As Integer

    ''' <summary>
    ''' 请求获取设备上的用户数量和IC卡数量，如果设备超过一定的时间没有操作，有可能休眠
    ''' </summary>
    ''' <param name="a20IP">设备IP地址</param>
    ''' <param name="a20Port">设备端口号，为固定值6002</param>
    ''' <param name="userBuf">用于接收用户ID列表的缓冲区，不能为空</param>
    ''' <param name="bufLen">缓冲区大小必须大于资源占用量，一般127就足够</param>
    ''' <param name="resultBuf">结果缓冲，用于接收用户数量和IC卡数量，json</param>
    ''' <param name="resultLen">结果缓冲区大小至少为64字节</param>
    ''' <returns>函数调用结果，若结果大于0，表示此时userBuf 实际传回字符串的长度</returns>
    Public Declare Function F_GetUsersNumberCard Lib "B100.dll" (ByVal a20IP As String, ByVal a20Port As Integer, ByVal userBuf As IntPtr, ByVal bufLen As Integer, ByVal resultBuf As IntPtr, ByVal resultLen As Integer) As Integer


    ''' <summary>
    ''' 获取注册状态, 调用了F_EnrollIris后，该函数用于获取录入结果（包括录入成功与失败），也可以刚运行程序时，调用该函数获取设备上的所有用户清单
    ''' </summary>
    ''' <param name="a20IP">设备IP地址</param>
    ''' <param name="a20Port">设备端口号，为固定值6002</param>
    ''' <param name="userid">用户编号，参数不为"usernames"和"userids"时是查询特定工号的用户，为"userids"时是、为"usernames"时是查询设备上的所有用户清单</param>
    ''' <param name="userNam">用户名称</param>
    ''' <param name="eye">左右眼标记，1代表左眼，2代表右眼</param>
    ''' <param name="resultBuf">结果缓冲区，不能为null，返回的数据以json形式返回，user里键为用户编号，值为用户名，provider:登记管理员，当此值为0时，按照返回的user键值对查询，当此值为-1时，无法查询到对应的用户，链接可能处于休眠状态，删除所有用户设备会自动出于休眠，重启或者长按底座按键可唤醒，user 中的值以注册时的特征项目顺序，在多次额外注册之后，顺序可能会有交换</param>
    ''' <param name="resultLen">结果缓冲区长度 长度不少于64位</param>
    ''' <returns>0 失败, 1成功</returns>
    Public Declare Function F_GetEnrollStatus Lib "B100.dll" (ByVal a20IP As String, ByVal a20Port As Integer, ByVal userid As String, ByVal userNam As String, ByVal eye As Integer, ByVal resultBuf As IntPtr, ByVal resultLen As Integer) As Integer


    ''' <summary>
    ''' 获取指静脉录入的结果, 主要就是指静脉特征值
    ''' </summary>
    ''' <param name="a20IP">设备IP地址</param>
    ''' <param name="a20Port">设备端口号，为固定值6002</param>
    ''' <param name="userId">用户编号</param>
    ''' <param name="staffid">用户工号</param>
    ''' <param name="username">用户姓名</param>
    ''' <param name="eye">左右眼标记，1代表左眼，2代表右眼</param>
    ''' <param name="irisTemplate">irisTemplate 用于获取指静脉特征值, 长度不小于1048, 其中最后一个字符会被 \x00 填充表示</param>
    ''' <param name="irislen">结果缓冲区irisTemplate长度, 长度不小于1048，规定这么大主要是兼容后续可能的版本</param>
    ''' <param name="resultBuf">命令执行结果缓冲，buf 用于接收本函数运行的结果, 返回的数据以json形式返回，1为操作失败，0为操作成功</param>
    ''' <param name="resultLen">结果缓冲区长度不小于128</param>
    ''' <returns>0 失败, 1成功</returns>
    Public Declare Function F_GetEnrollIrisResult Lib "B100.dll" Alias "F_GetEnrollIrisResult" (ByVal a20IP As String, ByVal a20Port As Integer, ByVal userId As String, ByVal staffid As String, ByVal username As String, ByVal eye As Integer, ByVal irisTemplate As IntPtr, ByVal irislen As Integer, ByVal resultBuf As IntPtr, ByVal resultLen As Integer) As Integer
End Class
End Namespace
