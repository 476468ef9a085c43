// Stand-in for the PowerButton ActiveX control (a styled command button), which can't be had
// here. A child window that draws its caption and raises Click through its connection point
// when clicked; it keeps the properties that AxPowerButton reads while it runs.
using System;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace AxStandIns
{
    [Guid("7a522184-0242-46b1-b866-9748ffae500b")]
    public class PowerButtonStandIn : ConnectableControlStandIn
    {
        /// <summary>
        /// The Guid that POWERBUTTONLib._DPowerButtonEvents carries.
        /// </summary>
        public static readonly Guid PowerButtonEventsId = new Guid("dcb0f6a8-ecb0-47d6-a239-c6c59ff60af4");

        private uint fontColor;

        public PowerButtonStandIn() : base(PowerButtonEventsId)
        {
        }

        /// <summary>
        /// Put in its host, the button takes the host's colour once, as its own, as a control takes
        /// its container's ambient colour, so a colour set on AxPowerButton before this existed
        /// holds. It is not read from the host on each use: AxPowerButton asks the control for its
        /// colour, so that would ask the host again, without end.
        /// </summary>
        protected override void OnParentChanged(EventArgs e)
        {
            base.OnParentChanged(e);
            if (Parent != null)
            {
                base.BackColor = Parent.BackColor;
            }
        }

        public string Caption
        {
            get { return Text; }
            set { Text = value; Invalidate(); }
        }

        /// <summary>
        /// OLE colours, as the control's interface carries them.
        /// </summary>
        public new uint BackColor
        {
            get { return unchecked((uint)ColorTranslator.ToOle(base.BackColor)); }
            set { base.BackColor = ColorTranslator.FromOle(unchecked((int)value)); }
        }

        public uint FontColor
        {
            get { return fontColor; }
            set { fontColor = value; Invalidate(); }
        }

        public void PerformClick()
        {
            OnClick(EventArgs.Empty);
        }

        protected override void OnClick(EventArgs e)
        {
            base.OnClick(e);
            Fire(PowerButtonEventsId, "Click");
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ColorTranslator.FromOle(unchecked((int)fontColor)), TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
        }
    }
}
