/*
 * Holds temperature-measurement settings as a plain property bag: switches, modes and counts are
 * ints, while thresholds, mapping bounds and voice text are strings, and the class holds no logic
 * or validation.
 */
namespace UniversalOfflineSDK
{
    public class SetTemperatureConfigClass
    {
        public int isTemperatureOpen { get; set; }

        public int isVoiceOpen { get; set; }

        public string voiceContext { get; set; }

        public string errorTemperature { get; set; }

        public string pass { get; set; }

        public string readTemperatureType { get; set; }

        public int deviceStyle { get; set; }

        public int temperatureErrorPass { get; set; }

        public int temperatureMeasurePlace { get; set; }

        public string temperatureMeasureMin { get; set; }

        public string temperatureMeasureMax { get; set; }

        public int temperatureCompensation { get; set; }

        /// <summary>
        /// The low and high mapping groups each keep source and target min and max as strings, so
        /// whatever text the caller sets is carried as is, with no parsing or range check here.
        /// </summary>
        public string lowTempMapSourceMin { get; set; }

        public string lowTempMapSourceMax { get; set; }

        public string lowTempMapTargetMin { get; set; }

        public string lowTempMapTargetMax { get; set; }

        public int tempMapSwitch { get; set; }

        public string highTempMapSourceMin { get; set; }

        public string highTempMapSourceMax { get; set; }

        public string highTempMapTargetMin { get; set; }

        public string highTempMapTargetMax { get; set; }

        public int tempUnit { get; set; }
    }
}
