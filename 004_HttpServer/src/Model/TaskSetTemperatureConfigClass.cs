/*
 * Model for a task that sets body-temperature measurement, carrying the TaskInfoClass fields plus
 * all temperature settings in one flat object. Switches and mode codes are integers, while the
 * alarm threshold, distance range and low/high mapping bounds are kept as strings. The unit code,
 * 1 for Celsius and 2 for Fahrenheit, appears twice: once as the string pass and once as the
 * integer tempUnit.
 */
namespace HttpServer.Model
{
    //设置温度配置参数类模型
    public class TaskSetTemperatureConfigClass : TaskInfoClass
    {
        //是否打开测温
        public int isTemperatureOpen { get; set; }
        //是否打开报警语音0-关闭1-打开
        public int isVoiceOpen { get; set; }
        //语音提示内容
        public  string voiceContext{ get; set; }
        //温度报警值
        public string errorTemperature { get; set; }
        //体温计量单位1-摄氏度2-华氏度
        public string pass { get; set; }
        //测温类型0-额温 1-腋温
        public string readTemperatureType { get; set; }
        //设备样式0-立式显示屏1-挂墙显示屏
        public int deviceStyle { get; set; }
        //设备通过模式0-温度合格放行1-无口罩合格放行2-戴着口罩放行
        public int temperatureErrorPass { get; set; }
        //测温地点0-室内 1-室外
        public int temperatureMeasurePlace { get; set; }
        //测温距离最小值（厘米）
        public string temperatureMeasureMin { get; set; }
        //测温距离最大值（厘米）
        public string temperatureMeasureMax { get; set; }
        //温度补偿值
        public int temperatureCompensation { get; set; }
        //低温值最小值
        public string lowTempMapSourceMin { get; set; }
        //低温值最大值
        public string lowTempMapSourceMax { get; set; }
        //低温映射值最小值
        public string lowTempMapTargetMin { get; set; }
        //低温映射值最大值
        public string lowTempMapTargetMax { get; set; }
        //是否打开低温映射0-关闭1-打开
        public int tempMapSwitch { get; set; }
        //高温值最小值
        public string highTempMapSourceMin { get; set; }
        //高温值最大值
        public string highTempMapSourceMax { get; set; }
        //高温映射值最小值
        public string highTempMapTargetMin { get; set; }
        //高温映射值最大值
        public string highTempMapTargetMax { get; set; }
        //温度计量单位1-摄氏度2-华氏度
        public int tempUnit { get; set; }
        /// <summary>
        /// Sets nothing, so every integer starts at 0 and every string starts null. A 0 means off
        /// for isVoiceOpen and tempMapSwitch, and indoor for temperatureMeasurePlace.
        /// </summary>
        public TaskSetTemperatureConfigClass()
        {


        }
    }
}
