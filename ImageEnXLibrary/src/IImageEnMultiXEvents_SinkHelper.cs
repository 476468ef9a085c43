/*
 * Receives the multi-image viewer's events and passes each one to the delegate field for that
 * event, if one is set. An event with no delegate is dropped and the method returns without
 * effect. Each On method hands its arguments to the delegate unchanged and in the same order.
 * Until a delegate is assigned, every event is ignored.
 */
using System.Runtime.InteropServices;

namespace ImageEnXLibrary
{
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed partial class IImageEnMultiXEvents_SinkHelper
    {
        public void OnProgress(int Percent)
        {
            if (m_OnProgressDelegate != null)
                m_OnProgressDelegate(Percent);
        }

        public void OnViewChange(int a)
        {
            if (m_OnViewChangeDelegate != null)
                m_OnViewChangeDelegate(a);
        }

        public void OnImageSelect(int a)
        {
            if (m_OnImageSelectDelegate != null)
                m_OnImageSelectDelegate(a);
        }

        public void OnDrawProgress(int a, int b)
        {
            if (m_OnDrawProgressDelegate != null)
                m_OnDrawProgressDelegate(a, b);
        }

        public void OnClick()
        {
            if (m_OnClickDelegate != null)
                m_OnClickDelegate();
        }

        public void OnDblClick()
        {
            if (m_OnDblClickDelegate != null)
                m_OnDblClickDelegate();
        }

        /// <summary>
        /// Key is passed by ref, so a value the delegate writes replaces the key the control sees.
        /// Through ConnectionPointStandIn.Fire, that value also reaches the next advised sink.
        /// </summary>
        public void OnKeyPress(ref short Key)
        {
            if (m_OnKeyPressDelegate != null)
                m_OnKeyPressDelegate(ref Key);
        }

        /// <summary>
        /// Shift arrives as a string, not as a flags number, and goes to the delegate as it is.
        /// </summary>
        public void OnMouseDown(int Button, string Shift, int X, int Y)
        {
            if (m_OnMouseDownDelegate != null)
                m_OnMouseDownDelegate(Button, Shift, X, Y);
        }

        public void OnMouseMove(string Shift, int X, int Y)
        {
            if (m_OnMouseMoveDelegate != null)
                m_OnMouseMoveDelegate(Shift, X, Y);
        }

        public void OnMouseUp(int Button, string Shift, int X, int Y)
        {
            if (m_OnMouseUpDelegate != null)
                m_OnMouseUpDelegate(Button, Shift, X, Y);
        }

        public void OnImageDeselect(int a)
        {
            if (m_OnImageDeselectDelegate != null)
                m_OnImageDeselectDelegate(a);
        }

        public void OnFinishWork()
        {
            if (m_OnFinishWorkDelegate != null)
                m_OnFinishWorkDelegate();
        }

        /// <summary>
        /// The eight values are handed on in order, a to h, with no meaning given to them here.
        /// </summary>
        public void OnImageDraw(int a, int b, int c, int d, int e, int f, int g, int h)
        {
            if (m_OnImageDrawDelegate != null)
                m_OnImageDrawDelegate(a, b, c, d, e, f, g, h);
        }

        public void OnBeforeImageDraw(int a)
        {
            if (m_OnBeforeImageDrawDelegate != null)
                m_OnBeforeImageDrawDelegate(a);
        }

        /// <summary>
        /// Only code in this assembly can make a sink. The null and zero stores repeat the defaults
        /// the runtime already gives class fields.
        /// </summary>
        internal IImageEnMultiXEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnProgressDelegate = null;
            this.m_OnViewChangeDelegate = null;
            this.m_OnImageSelectDelegate = null;
            this.m_OnDrawProgressDelegate = null;
            this.m_OnClickDelegate = null;
            this.m_OnDblClickDelegate = null;
            this.m_OnKeyPressDelegate = null;
            this.m_OnMouseDownDelegate = null;
            this.m_OnMouseMoveDelegate = null;
            this.m_OnMouseUpDelegate = null;
            this.m_OnImageDeselectDelegate = null;
            this.m_OnFinishWorkDelegate = null;
            this.m_OnImageDrawDelegate = null;
            this.m_OnBeforeImageDrawDelegate = null;
        }
    }
}
