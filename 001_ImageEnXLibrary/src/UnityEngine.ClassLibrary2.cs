using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ImageEnXLibrary
{
    /// <summary>
    /// Dispatch-only event interface: the control invokes these members by DispId, so each DispId
    /// must keep matching the control's event numbering, while declaration order and names do not
    /// affect dispatch.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("7FC1EC9C-4977-46EB-9F98-1CCFB10419C3")]
    public interface IImageEnXEvents
    {
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnProgress([In] int per);

        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnSelectObject();

        /// <summary>
        /// The text is passed by reference as a BSTR, so a handler may rewrite the hint shown for
        /// the measured Value, and the control reads the new string back.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnMeasureHint(
            [In] [Out] [MarshalAs(UnmanagedType.BStr)]
            ref string text,
            [In] double Value);

        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnVectorialChanged();

        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnDragLenEnd([In] double Value);

        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnViewChange([In] int Change);

        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnImageChange();

        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnSelectionChange();

        [DispId(12)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnSelectionChanging();

        [DispId(13)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnMouseInSel();

        [DispId(14)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnClick();

        [DispId(15)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnDblClick();

        /// <summary>
        /// Key is passed by reference, so a handler may change or replace the key, and the control
        /// sees the new value when the call returns.
        /// </summary>
        [DispId(24)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnKeyPress(
            [In] [Out]
            ref short Key);

        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnNewObject([In] int hobj);

        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnMouseMove([In] [MarshalAs(UnmanagedType.BStr)] string Shift, [In] int x, [In] int y);

        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnMouseDown([In] int Button, [In] [MarshalAs(UnmanagedType.BStr)] string Shift, [In] int x, [In] int y);

        [DispId(16)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnMouseUp([In] int Button, [In] [MarshalAs(UnmanagedType.BStr)] string Shift, [In] int x, [In] int y);

        /// <summary>
        /// Key is returned to the control after the handlers run, so a handler can alter it.
        /// </summary>
        [DispId(17)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnKeyUp([In] [Out] ref int Key, [In] [MarshalAs(UnmanagedType.BStr)] string Shift);

        /// <summary>
        /// Handled travels back to the control, so setting it in a handler reports that the special
        /// key was dealt with.
        /// </summary>
        [DispId(18)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnSpecialKey([In] int CharCode, [In] [Out] ref bool Handled);

        /// <summary>
        /// As with OnKeyUp, Key is in/out and a handler may change it before the control uses it.
        /// </summary>
        [DispId(19)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnTextKeyDown([In] [Out] ref int Key, [In] [MarshalAs(UnmanagedType.BStr)] string Shift);

        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDShowNewFrame();

        [DispId(21)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDShowEvent();

        [DispId(22)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnUserSelectObject([In] int hobj);

        [DispId(23)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnUserDeselectObject([In] int hobj);

        [DispId(25)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnFinishWork();

        [DispId(26)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnActivateTextEdit();

        [DispId(27)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDeactivateTextEdit();

        [DispId(28)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnBeforeVectorialChanged();

        /// <summary>
        /// DispIds 201 to 204 form a separate range from 1 to 28, and each must keep its exact
        /// number.
        /// </summary>
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnMouseWheel([In] [MarshalAs(UnmanagedType.BStr)] string Shift, [In] int WheelDelta, [In] int MouseX, [In] int MouseY);

        /// <summary>
        /// Key is in/out here too, and the control receives the value left by the handler.
        /// </summary>
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnKeyDown([In] [Out] ref int Key, [In] [MarshalAs(UnmanagedType.BStr)] string Shift);

        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnVirtualKey([In] int VirtualKey, [In] int KeyData, [In] bool KeyDown);

        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnLayerNotify([In] int Layer, [In] int Event);
    }

    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed partial class IImageEnMultiXEvents_SinkHelper
    {
        public void OnProgress(int a)
        {
            // A sink method with no attached handler simply ignores the event, so unhandled
            // notifications are dropped instead of raising an error.
            if (m_OnProgressDelegate != null)
                m_OnProgressDelegate(a);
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
        /// The ref parameter goes straight to the handler by reference, so a key the handler
        /// changes reaches the caller unchanged by this method.
        /// </summary>
        public void OnKeyPress(ref short a)
        {
            if (m_OnKeyPressDelegate != null)
                m_OnKeyPressDelegate(ref a);
        }

        /// <summary>
        /// Button, Shift text and the x and y position are passed through unchanged in the order
        /// received.
        /// </summary>
        public void OnMouseDown(int a, string b, int c, int d)
        {
            if (m_OnMouseDownDelegate != null)
                m_OnMouseDownDelegate(a, b, c, d);
        }

        public void OnMouseMove(string a, int b, int c)
        {
            if (m_OnMouseMoveDelegate != null)
                m_OnMouseMoveDelegate(a, b, c);
        }

        public void OnMouseUp(int a, string b, int c, int d)
        {
            if (m_OnMouseUpDelegate != null)
                m_OnMouseUpDelegate(a, b, c, d);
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
        /// The eight values are forwarded in the same order they arrive, so the handler's parameter
        /// order must match the caller's.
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
        /// Starts with no handlers attached, so every On method returns without effect until its
        /// delegate is set; m_dwCookie begins at 0.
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
