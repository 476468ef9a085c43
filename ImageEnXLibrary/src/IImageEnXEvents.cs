/*
 * Declares the outgoing event interface that a .NET sink implements to receive notifications from
 * the ImageEnX COM object. Calls arrive through IDispatch and are routed by the DispId on each
 * method, not by name or declaration order, so each DispId must equal the number the COM side
 * fires. Parameters marked ref are marshalled back, so a handler can change a key code, a hint
 * text or a handled flag and the caller receives the new value.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ImageEnXLibrary
{
    /// <summary>
    /// The Guid is the interface identity used by the COM side; a sink is only found and called
    /// when it equals the IID of the object's outgoing dispinterface.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("7FC1EC9C-4977-46EB-9F98-1CCFB10419C3")]
    public interface IImageEnXEvents
    {
        /// <summary>
        /// DispIds are not in declaration order (1, 5, 6, … then 2, 3, 4); renumbering one routes
        /// that event to a different method.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnProgress([In] int per);

        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnSelectObject();

        /// <summary>
        /// text travels as a BSTR in both directions, so a handler that assigns text returns the
        /// replacement string alongside the double it was given.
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
        /// Key is a 16-bit short here, while OnKeyUp, OnTextKeyDown and OnKeyDown take a 32-bit
        /// int; a value written back must fit the declared width.
        /// </summary>
        [DispId(24)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnKeyPress(
            [In] [Out]
            ref short Key);

        /// <summary>
        /// This DispId sits below those of earlier members, which is harmless because dispatch
        /// matches numbers only.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnNewObject([In] int hobj);

        /// <summary>
        /// Shift is delivered as a BSTR string rather than a numeric flag set, so a handler
        /// inspects its text.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnMouseMove([In] [MarshalAs(UnmanagedType.BStr)] string Shift, [In] int x, [In] int y);

        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnMouseDown([In] int Button, [In] [MarshalAs(UnmanagedType.BStr)] string Shift, [In] int x, [In] int y);

        [DispId(16)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnMouseUp([In] int Button, [In] [MarshalAs(UnmanagedType.BStr)] string Shift, [In] int x, [In] int y);

        [DispId(17)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnKeyUp([In] [Out] ref int Key, [In] [MarshalAs(UnmanagedType.BStr)] string Shift);

        /// <summary>
        /// Handled is in/out, so the value the handler leaves in it is returned to the caller after
        /// the call.
        /// </summary>
        [DispId(18)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnSpecialKey([In] int CharCode, [In] [Out] ref bool Handled);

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
        /// DispIds 201 to 204 form a separate range from 1 to 28; the gap has no effect on
        /// dispatch.
        /// </summary>
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnMouseWheel([In] [MarshalAs(UnmanagedType.BStr)] string Shift, [In] int WheelDelta, [In] int MouseX, [In] int MouseY);

        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnKeyDown([In] [Out] ref int Key, [In] [MarshalAs(UnmanagedType.BStr)] string Shift);

        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnVirtualKey([In] int VirtualKey, [In] int KeyData, [In] bool KeyDown);

        /// <summary>
        /// Layer and Event arrive as plain ints, with no enum type declared in this interface.
        /// </summary>
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnLayerNotify([In] int Layer, [In] int Event);
    }
}
