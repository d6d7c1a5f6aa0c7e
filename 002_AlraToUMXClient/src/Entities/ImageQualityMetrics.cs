namespace AlraTo.UMXClient.Entities
{
    /// <summary>
    /// Class represents capture of image quality metrics.
    /// </summary>
    public class ImageQualityMetrics
    {
        /// <summary>
        /// Constructor for ImageQualityMetrics.
        /// </summary>
        /// <param name="usableIrisArea">usableIrisArea.</param>
        /// <param name="qualityOk">qualityOk.</param>
        /// <param name="qualityScore">qualityScore.</param>
        public ImageQualityMetrics(double usableIrisArea, double qualityScore, bool qualityOk)
        {
            // The parameter order is area, score, then flag.
            UsableIrisArea = usableIrisArea;
            QualityScore = qualityScore;
            QualityOk = qualityOk;
        }

        /// <summary>
        /// Property represents usable iris area.
        /// </summary>
        public double UsableIrisArea 
        { 
            get; 
            set; 
        }
        
        /// <summary>
        /// Property represents quality score.
        /// </summary>
        public double QualityScore
        { 
            get; 
            set;
        }
        
        /// <summary>
        /// Property represents whether quality is OK?.
        /// </summary>
        public bool QualityOk 
        { 
            get; 
            set;
        }
    }
}
