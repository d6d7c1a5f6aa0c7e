/*
 * Waits on a background thread for a card and reports either the card text or a timeout.
 * RunWorkerAsync must be given the timeout in seconds as a boxed double. DoWork polls
 * ControlOperations.GetCard about every 50 ms. The first non-empty text is stored and exposed
 * through CardReadCompletedEventArgs, with Result true. If the timeout passes first, TimeOutEvent
 * is raised on the worker thread and Result is false.
 */
using AlraTo.UMXClient.Operations;
using System;
using System.ComponentModel;

namespace AlraTo.UMXClient
{
    /// <summary>
    /// Class represents card thread.
    /// </summary>
    internal class CardThread : BackgroundWorker
    {
        #region Singletons

        private ControlOperations _controlOperations;

        #endregion

        #region Events

        internal delegate void TimeOutEventHandler();

        internal event TimeOutEventHandler TimeOutEvent;

        #endregion

        #region Constructors

        internal CardThread(ControlOperations controlOperations)
        {
            _controlOperations = controlOperations;
            this.DoWork += new DoWorkEventHandler(_backgroundWorker_DoWork);
        }

        #endregion

        #region Event Handlers

        /// <summary>
        /// Holds the text from the most recent successful read. It is null until the first read and
        /// is not reset when the worker starts again.
        /// </summary>
        private string _cardReadCompletedEventArgs;

        private void _backgroundWorker_DoWork(object sender, DoWorkEventArgs e)
        {
            var worker = sender as BackgroundWorker;
            // The object argument is unboxed straight to double, so a boxed int throws
            // InvalidCastException; passing 30.0 gives a 30 second limit.
            TimeSpan timeoutDuration = TimeSpan.FromSeconds((double)e.Argument);
            System.Diagnostics.Stopwatch sw = System.Diagnostics.Stopwatch.StartNew();
            int sleepTime = 10; // milliseconds
            // 50 / 10 = 5, so the card is read once every five 10 ms passes of the loop.
            int progressInterval = 50 / sleepTime; // poll the card every 50 ms
            int tecHappened = 0;

            while (!worker.CancellationPending)
            {
                // The counter is pre-decremented: 5 goes to 4, 3, 2, 1, 0. The first GetCard call
                // therefore comes after four sleeps of about 10 ms each.
                if (--progressInterval == 0)
                {
                    progressInterval = 50 / sleepTime; // reset counter
                    string cardText = _controlOperations.GetCard();
                    // An empty string means no card is present yet; any other value, including
                    // null, ends the wait as a success.
                    if (cardText != "")
                    {
                        _cardReadCompletedEventArgs = cardText;
                        e.Result = true;
                        return;
                    }
                }
                // The sleep comes before the timeout check, so a card read in the same pass wins
                // over an expiry that falls in that pass.
                System.Threading.Thread.Sleep(sleepTime);
                // check timeout
                if (sw.Elapsed > timeoutDuration && tecHappened == 0)
                {
                    tecHappened++;  // Only once!
                    e.Result = false;
                    // This runs on the worker thread. The event is invoked without a null check,
                    // so a handler must be attached before the worker starts.
                    TimeOutEvent();
                    return;
                }
            }
            // This is reached only after CancelAsync. Setting Cancel makes RunWorkerCompleted
            // report Cancelled, and reading Result there then throws.
            e.Result = false;
            e.Cancel = true;
        }

        #endregion Event Handlers

        #region Properties

        #endregion

        #region Operations

        internal string CardReadCompletedEventArgs
        {
            get
            {
                return _cardReadCompletedEventArgs;
            }
        }

        #endregion

    }

}
