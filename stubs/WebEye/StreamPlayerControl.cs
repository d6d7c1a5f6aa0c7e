// Stands in for WebEye.StreamPlayerControl (an RTSP player): no decoder here; it shows the stream address it was asked to play.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace WebEye
{
    public class StreamPlayerControl : UserControl
    {
        public string Address { get; private set; } = "";
        public bool IsPlaying { get; private set; }
        public event EventHandler StreamStarted, StreamStopped, StreamFailed;

        public void StartPlay(Uri uri) => StartPlay(uri, TimeSpan.FromSeconds(10));
        public void StartPlay(Uri uri, TimeSpan connectionTimeout)
        {
            Address = uri?.ToString() ?? "";
            IsPlaying = uri != null;
            Invalidate();
            (IsPlaying ? StreamStarted : StreamFailed)?.Invoke(this, EventArgs.Empty);
        }

        // The frame the control shows now (the stand-in's stream picture).
        public Bitmap GetCurrentFrame()
        {
            if (!IsPlaying) throw new InvalidOperationException("The stream is not playing.");
            var b = new Bitmap(Math.Max(1, Width), Math.Max(1, Height));
            DrawToBitmap(b, new Rectangle(0, 0, b.Width, b.Height));
            return b;
        }

        public void Stop() { IsPlaying = false; Invalidate(); StreamStopped?.Invoke(this, EventArgs.Empty); }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            e.Graphics.Clear(Color.Black);
            TextRenderer.DrawText(e.Graphics, IsPlaying ? Address : "", Font, ClientRectangle, Color.White, TextFormatFlags.NoPrefix | TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
        }
    }
}
