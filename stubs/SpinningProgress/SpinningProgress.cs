// Stand-in for the spinning "busy" indicator control used by the payroll program's status window:
// a ring of segments where one (the transition segment) is lit and moves on by a timer.
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace Uecomm.SpinningProgress
{
    public class SpinningProgress : Control
    {
        private const int Segments = 12;
        private readonly Timer timer = new Timer();
        private int transitionSegment;

        public SpinningProgress()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint | ControlStyles.ResizeRedraw, true);
            timer.Interval = 100;
            timer.Tick += delegate { TransistionSegment = (transitionSegment + 1) % Segments; };
            timer.Enabled = true;
        }

        // Milliseconds between two moves of the lit segment; 0 stops it.
        public double AutoIncrementFrequency
        {
            get { return timer.Enabled ? timer.Interval : 0; }
            set { timer.Enabled = value > 0; if (value > 0) timer.Interval = (int)value; }
        }

        // When true the segments behind the lit one stay lit too, so the ring fills up.
        public bool BehindTransistionSegmentIsActive { get; set; }

        public int TransistionSegment
        {
            get { return transitionSegment; }
            set { transitionSegment = ((value % Segments) + Segments) % Segments; Invalidate(); }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias;
            float cx = Width / 2f, cy = Height / 2f, r = Math.Min(Width, Height) / 2f - 2;
            using (Pen lit = new Pen(ForeColor == SystemColors.ControlText ? Color.DimGray : ForeColor, 3))
            using (Pen dim = new Pen(Color.Gainsboro, 3))
            {
                for (int i = 0; i < Segments; i++)
                {
                    bool on = i == transitionSegment || (BehindTransistionSegmentIsActive && i < transitionSegment);
                    double a = i * 2 * Math.PI / Segments;
                    e.Graphics.DrawLine(on ? lit : dim,
                        cx + (float)(Math.Cos(a) * r * 0.5), cy + (float)(Math.Sin(a) * r * 0.5),
                        cx + (float)(Math.Cos(a) * r), cy + (float)(Math.Sin(a) * r));
                }
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) timer.Dispose();
            base.Dispose(disposing);
        }
    }
}
