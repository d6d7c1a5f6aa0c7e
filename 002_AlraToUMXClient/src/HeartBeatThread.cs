/*
 * Sends a heartbeat to the device repeatedly on a background thread until cancelled. The period is
 * read once per run from a heart_beat_period text file beside the assembly. If that file is
 * missing it is created with 1000. Editing the file therefore takes effect only on the next
 * RunWorkerAsync.
 */
using System.IO;
using System.Reflection;
using AlraTo.UMXClient.Operations;
using System.ComponentModel;
namespace AlraTo.UMXClient
{
    class HeartBeatThread:BackgroundWorker
    {
        #region Singletons
        private HeartBeatOperations _heartBeatOperations;
        #endregion

        #region Constructors

        internal HeartBeatThread(HeartBeatOperations heartBeatOperations)
        {
            _heartBeatOperations = heartBeatOperations;
            this.DoWork += new DoWorkEventHandler(_backgroundWorker_DoWork);
        }
        #endregion
        private void _backgroundWorker_DoWork(object sender, DoWorkEventArgs e)
        {
            var worker = sender as BackgroundWorker;

            var HeartBeatPeriodFilepath = System.IO.Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location) + "\\heart_beat_period";
            if (!File.Exists(HeartBeatPeriodFilepath))
            {
                // The handle from File.Create is closed before WriteAllText, which would otherwise
                // fail on the still-open file.
                var filestream = File.Create(HeartBeatPeriodFilepath);
                filestream.Close();
                File.WriteAllText(HeartBeatPeriodFilepath, "1000");
            }

            var timePeriod = File.ReadAllText(HeartBeatPeriodFilepath);

            while (!worker.CancellationPending)
            {
                _heartBeatOperations.HeartBeat();
                // The text is parsed on every pass. With the default 1000 this gives one heartbeat
                // per second plus the call time. Non-numeric text throws FormatException after the
                // first heartbeat.
                System.Threading.Thread.Sleep(int.Parse(timePeriod));
            }

            e.Result = false;
            e.Cancel = true;
        }
    }
}
