/*
 * Connects the COM events of the ImageEnX and ImageEnMultiX controls to .NET delegates. Each event
 * has its own delegate type, and each sink helper class keeps one public delegate field per event
 * plus the cookie of its connection. The ImageEnMultiX sink implements the IDispatch event
 * interface declared here. Each event provider holds one connection point and a list of sinks.
 * When a provider is finalized, it locks itself, unadvises each listed sink by its cookie and only
 * then releases the connection point, because Unadvise is a call on that same connection point.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Threading;

namespace ImageEnXLibrary
{
    // Handlers of the ImageEnX events: each takes what IImageEnXEvents_SinkHelper passes on,
    // and a ref value that the handler changes goes back to the control.
    public delegate void IImageEnXEvents_OnMouseWheelEventHandler(string Keys, int X, int Y, int delta);
    public delegate void IImageEnXEvents_OnKeyDownEventHandler(ref int Key, string Shift);
    public delegate void IImageEnXEvents_OnVirtualKeyEventHandler(int Key, int Status, bool Down);
    public delegate void IImageEnXEvents_OnLayerNotifyEventHandler(int Notify, int LayerID);
    public delegate void IImageEnXEvents_OnProgressEventHandler(int Percent);
    public delegate void IImageEnXEvents_OnSelectObjectEventHandler();
    /// <summary>
    /// Text is ref and Value is not, so a handler can replace the hint string that comes with Value
    /// but cannot change Value itself.
    /// </summary>
    public delegate void IImageEnXEvents_OnMeasureHintEventHandler(ref string Text, double Value);
    public delegate void IImageEnXEvents_OnVectorialChangedEventHandler();
    public delegate void IImageEnXEvents_OnDragLenEndEventHandler(double Value);
    public delegate void IImageEnXEvents_OnViewChangeEventHandler(int n);
    public delegate void IImageEnXEvents_OnImageChangeEventHandler();
    public delegate void IImageEnXEvents_OnSelectionChangeEventHandler();
    public delegate void IImageEnXEvents_OnSelectionChangingEventHandler();
    public delegate void IImageEnXEvents_OnMouseInSelEventHandler();
    public delegate void IImageEnXEvents_OnClickEventHandler();
    public delegate void IImageEnXEvents_OnDblClickEventHandler();
    public delegate void IImageEnXEvents_OnKeyPressEventHandler(ref short Key);
    public delegate void IImageEnXEvents_OnNewObjectEventHandler(int ObjectID);
    public delegate void IImageEnXEvents_OnMouseMoveEventHandler(string Shift, int X, int Y);
    public delegate void IImageEnXEvents_OnMouseDownEventHandler(int Button, string Shift, int X, int Y);
    public delegate void IImageEnXEvents_OnMouseUpEventHandler(int Button, string Shift, int X, int Y);
    public delegate void IImageEnXEvents_OnKeyUpEventHandler(ref int Key, string Shift);
    /// <summary>
    /// UseThisKey is passed by reference, so a handler that does not assign it leaves the value it
    /// was given.
    /// </summary>
    public delegate void IImageEnXEvents_OnSpecialKeyEventHandler(int key, ref bool UseThisKey);
    public delegate void IImageEnXEvents_OnTextKeyDownEventHandler(ref int Key, string Shift);
    public delegate void IImageEnXEvents_OnDShowNewFrameEventHandler();
    public delegate void IImageEnXEvents_OnDShowEventEventHandler();
    public delegate void IImageEnXEvents_OnUserSelectObjectEventHandler(int ObjectID);
    public delegate void IImageEnXEvents_OnUserDeselectObjectEventHandler(int ObjectID);
    public delegate void IImageEnXEvents_OnFinishWorkEventHandler();
    public delegate void IImageEnXEvents_OnActivateTextEditEventHandler();
    public delegate void IImageEnXEvents_OnDeactivateTextEditEventHandler();
    public delegate void IImageEnXEvents_OnBeforeVectorialChangedEventHandler();

    // Handlers of the ImageEnMultiX events, as IImageEnMultiXEvents_SinkHelper passes them on.
    public delegate void IImageEnMultiXEvents_OnProgressEventHandler(int Percent);
    public delegate void IImageEnMultiXEvents_OnViewChangeEventHandler(int a);
    public delegate void IImageEnMultiXEvents_OnImageSelectEventHandler(int a);
    public delegate void IImageEnMultiXEvents_OnDrawProgressEventHandler(int a, int b);
    public delegate void IImageEnMultiXEvents_OnClickEventHandler();
    public delegate void IImageEnMultiXEvents_OnDblClickEventHandler();
    /// <summary>
    /// Key is a 16-bit short here, unlike the int Key of the ImageEnX key-down and key-up handlers,
    /// so a value a handler writes must fit in 16 bits.
    /// </summary>
    public delegate void IImageEnMultiXEvents_OnKeyPressEventHandler(ref short Key);
    public delegate void IImageEnMultiXEvents_OnMouseDownEventHandler(int Button, string Shift, int X, int Y);
    public delegate void IImageEnMultiXEvents_OnMouseMoveEventHandler(string Shift, int X, int Y);
    public delegate void IImageEnMultiXEvents_OnMouseUpEventHandler(int Button, string Shift, int X, int Y);
    public delegate void IImageEnMultiXEvents_OnImageDeselectEventHandler(int a);
    public delegate void IImageEnMultiXEvents_OnFinishWorkEventHandler();
    public delegate void IImageEnMultiXEvents_OnImageDrawEventHandler(int a, int b, int c, int d, int e, int f, int g, int h);
    public delegate void IImageEnMultiXEvents_OnBeforeImageDrawEventHandler(int a);

    /// <summary>
    /// Outgoing event interface of the ImageEnMultiX control. Its id is the one that
    /// IImageEnMultiXEvents_EventProvider.Init looks up; its members are those of
    /// IImageEnMultiXEvents_SinkHelper. The control's DispIds are not in these files.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("563EE62D-AED0-4B5C-950F-8DDF345438B2")]
    public interface IImageEnMultiXEvents
    {
        /// <summary>
        /// With InterfaceIsIDispatch, the control reaches a sink only through IDispatch::Invoke, so
        /// calls are matched by dispatch id and not by vtable slot. Each parameter list must still
        /// match the arguments the control sends for Invoke to convert them.
        /// </summary>
        void OnProgress(int Percent);
        void OnViewChange(int a);
        void OnImageSelect(int a);
        void OnDrawProgress(int a, int b);
        void OnClick();
        void OnDblClick();
        /// <summary>
        /// A ref parameter maps to a by-reference argument of Invoke, so a value the sink stores
        /// into Key travels back to the control when the call returns.
        /// </summary>
        void OnKeyPress(ref short Key);
        void OnMouseDown(int Button, string Shift, int X, int Y);
        void OnMouseMove(string Shift, int X, int Y);
        void OnMouseUp(int Button, string Shift, int X, int Y);
        void OnImageDeselect(int a);
        void OnFinishWork();
        void OnImageDraw(int a, int b, int c, int d, int e, int f, int g, int h);
        void OnBeforeImageDraw(int a);
    }

    public sealed partial class IImageEnXEvents_SinkHelper
    {
        /// <summary>
        /// The Advise cookie of this sink; the provider passes it back to Unadvise.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Each of the 32 ImageEnX handler types above has exactly one field here, in the same
        /// order as the delegate list. The fields are public so that the provider can set and clear
        /// them directly.
        /// </summary>
        public IImageEnXEvents_OnMouseWheelEventHandler m_OnMouseWheelDelegate;
        public IImageEnXEvents_OnKeyDownEventHandler m_OnKeyDownDelegate;
        public IImageEnXEvents_OnVirtualKeyEventHandler m_OnVirtualKeyDelegate;
        public IImageEnXEvents_OnLayerNotifyEventHandler m_OnLayerNotifyDelegate;
        public IImageEnXEvents_OnProgressEventHandler m_OnProgressDelegate;
        public IImageEnXEvents_OnSelectObjectEventHandler m_OnSelectObjectDelegate;
        public IImageEnXEvents_OnMeasureHintEventHandler m_OnMeasureHintDelegate;
        public IImageEnXEvents_OnVectorialChangedEventHandler m_OnVectorialChangedDelegate;
        public IImageEnXEvents_OnDragLenEndEventHandler m_OnDragLenEndDelegate;
        public IImageEnXEvents_OnViewChangeEventHandler m_OnViewChangeDelegate;
        public IImageEnXEvents_OnImageChangeEventHandler m_OnImageChangeDelegate;
        public IImageEnXEvents_OnSelectionChangeEventHandler m_OnSelectionChangeDelegate;
        public IImageEnXEvents_OnSelectionChangingEventHandler m_OnSelectionChangingDelegate;
        public IImageEnXEvents_OnMouseInSelEventHandler m_OnMouseInSelDelegate;
        public IImageEnXEvents_OnClickEventHandler m_OnClickDelegate;
        public IImageEnXEvents_OnDblClickEventHandler m_OnDblClickDelegate;
        public IImageEnXEvents_OnKeyPressEventHandler m_OnKeyPressDelegate;
        public IImageEnXEvents_OnNewObjectEventHandler m_OnNewObjectDelegate;
        public IImageEnXEvents_OnMouseMoveEventHandler m_OnMouseMoveDelegate;
        public IImageEnXEvents_OnMouseDownEventHandler m_OnMouseDownDelegate;
        public IImageEnXEvents_OnMouseUpEventHandler m_OnMouseUpDelegate;
        public IImageEnXEvents_OnKeyUpEventHandler m_OnKeyUpDelegate;
        public IImageEnXEvents_OnSpecialKeyEventHandler m_OnSpecialKeyDelegate;
        public IImageEnXEvents_OnTextKeyDownEventHandler m_OnTextKeyDownDelegate;
        public IImageEnXEvents_OnDShowNewFrameEventHandler m_OnDShowNewFrameDelegate;
        public IImageEnXEvents_OnDShowEventEventHandler m_OnDShowEventDelegate;
        public IImageEnXEvents_OnUserSelectObjectEventHandler m_OnUserSelectObjectDelegate;
        public IImageEnXEvents_OnUserDeselectObjectEventHandler m_OnUserDeselectObjectDelegate;
        public IImageEnXEvents_OnFinishWorkEventHandler m_OnFinishWorkDelegate;
        public IImageEnXEvents_OnActivateTextEditEventHandler m_OnActivateTextEditDelegate;
        public IImageEnXEvents_OnDeactivateTextEditEventHandler m_OnDeactivateTextEditDelegate;
        public IImageEnXEvents_OnBeforeVectorialChangedEventHandler m_OnBeforeVectorialChangedDelegate;
    }

    internal sealed partial class IImageEnXEvents_EventProvider
    {
        /// <summary>
        /// The control seen as an IConnectionPointContainer, the standard COM interface that hands
        /// out connection points by event interface id.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Every live sink, of every event kind; null while no handler is added.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// One connection point shared by every sink in m_aEventSinkHelpers; the finalizer passes
        /// each sink's cookie to its Unadvise. While this is null the finalizer has nothing to
        /// undo.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Unadvises every sink and releases the connection point, under the same lock as the
        /// add and remove methods. Errors are swallowed: cleanup must never throw.
        /// </summary>
        ~IImageEnXEvents_EventProvider()
        {
            // lockTaken becomes true only once Monitor.Enter holds the lock. The finally block
            // therefore exits only a lock it really took; calling Exit without the lock would
            // throw SynchronizationLockException.
            bool lockTaken = false;
            try
            {
                // The lock object is the provider itself, so the finalizer cannot interleave with
                // other code that locks on this same instance.
                Monitor.Enter(this, ref lockTaken);
                // With no connection point, there is no cookie to give back and nothing to
                // release, so the whole cleanup is skipped.
                if (m_ConnectionPoint != null)
                {
                    // Count is read once before the loop. For example, with three sinks the loop
                    // calls Unadvise for indexes 0, 1 and 2. The list itself is not emptied here.
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        IImageEnXEvents_SinkHelper sinkHelper = (IImageEnXEvents_SinkHelper)m_aEventSinkHelpers[i];
                        // Unadvise takes the cookie that Advise returned for this one sink, so one
                        // call per sink breaks each link the control holds to a sink.
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    // This comes after the loop because every Unadvise goes through this
                    // connection point. ReleaseComObject lowers the runtime wrapper's reference
                    // count on it, while the field keeps its value.
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                // False when Monitor.Enter threw before taking the lock; exiting then would raise
                // a second error inside the finally block.
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }
    }

    public sealed partial class IImageEnMultiXEvents_SinkHelper : IImageEnMultiXEvents
    {
        /// <summary>
        /// The Advise cookie of this sink; the provider passes it back to Unadvise.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// The class implements IImageEnMultiXEvents, and these 14 fields pair one to one, in
        /// order, with that interface's 14 methods and with the 14 ImageEnMultiX handler types.
        /// </summary>
        public IImageEnMultiXEvents_OnProgressEventHandler m_OnProgressDelegate;
        public IImageEnMultiXEvents_OnViewChangeEventHandler m_OnViewChangeDelegate;
        public IImageEnMultiXEvents_OnImageSelectEventHandler m_OnImageSelectDelegate;
        public IImageEnMultiXEvents_OnDrawProgressEventHandler m_OnDrawProgressDelegate;
        public IImageEnMultiXEvents_OnClickEventHandler m_OnClickDelegate;
        public IImageEnMultiXEvents_OnDblClickEventHandler m_OnDblClickDelegate;
        public IImageEnMultiXEvents_OnKeyPressEventHandler m_OnKeyPressDelegate;
        public IImageEnMultiXEvents_OnMouseDownEventHandler m_OnMouseDownDelegate;
        public IImageEnMultiXEvents_OnMouseMoveEventHandler m_OnMouseMoveDelegate;
        public IImageEnMultiXEvents_OnMouseUpEventHandler m_OnMouseUpDelegate;
        public IImageEnMultiXEvents_OnImageDeselectEventHandler m_OnImageDeselectDelegate;
        public IImageEnMultiXEvents_OnFinishWorkEventHandler m_OnFinishWorkDelegate;
        public IImageEnMultiXEvents_OnImageDrawEventHandler m_OnImageDrawDelegate;
        public IImageEnMultiXEvents_OnBeforeImageDrawEventHandler m_OnBeforeImageDrawDelegate;
    }

    internal sealed partial class IImageEnMultiXEvents_EventProvider
    {
        /// <summary>
        /// The ImageEnMultiX control seen as an IConnectionPointContainer, from which the
        /// connection point below comes.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Every live sink, of every event kind; null while no handler is added.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// The connection point whose Unadvise the finalizer calls with each ImageEnMultiX sink's
        /// cookie; while it is null, the finalizer skips all cleanup.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Unadvises every sink and releases the connection point, under the same lock as the
        /// add and remove methods. Errors are swallowed: cleanup must never throw.
        /// </summary>
        ~IImageEnMultiXEvents_EventProvider()
        {
            // The same guard as in the ImageEnX provider: Exit runs only if Enter really acquired
            // the lock on this instance.
            bool lockTaken = false;
            try
            {
                // Locks the ImageEnMultiX provider instance itself, a separate lock from the
                // ImageEnX provider's, so the two finalizers do not block each other.
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint != null)
                {
                    // The count is taken before the loop. With no sinks left but the connection
                    // point still set, the loop runs zero times and only the release below
                    // happens.
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        IImageEnMultiXEvents_SinkHelper sinkHelper = (IImageEnMultiXEvents_SinkHelper)m_aEventSinkHelpers[i];
                        // Gives back the cookie this sink received when it was advised; after this
                        // the control holds no link to that sink.
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    // Released only after every sink has been unadvised through it, for the same
                    // reason as in the ImageEnX finalizer.
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                // Guards against exiting a lock that Monitor.Enter never took.
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }
    }
}
