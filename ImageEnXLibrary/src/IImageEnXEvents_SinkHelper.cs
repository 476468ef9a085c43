using System.Security;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
namespace ImageEnXLibrary
{
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed partial class IImageEnXEvents_SinkHelper : IImageEnXEvents
    {
        /// <summary>
        /// This event is fired when the user uses the scroll wheel of the mouse over the control
        /// </summary>
        public void OnMouseWheel(string Keys, int X, int Y, int delta)
        {
            // Each event follows the same pattern. It reads the handler field, and if no handler
            // is registered the event is dropped without error and nothing is returned to the
            // control.
            if (m_OnMouseWheelDelegate != null)
            {
                m_OnMouseWheelDelegate(Keys, X, Y, delta);
            }
        }

        /// <summary>
        /// This event is fired when a key is pressed
        /// </summary>
        /// <param name="Key">A virtual key code. It can be modified by the event handler.</param>
        /// <param name="Shift">It represents the Shift, Alt and Ctrl key state.</param>
        public void OnKeyDown(ref int Key, string Shift)
        {
            if (m_OnKeyDownDelegate != null)
            {
                // Key is passed by reference, so a value written by the handler goes back to the
                // control. With no handler registered, the control gets back the key it sent,
                // unchanged.
                m_OnKeyDownDelegate(ref Key, Shift);
            }
        }

        /// <summary>
        /// OnVirtualKey
        /// </summary>
        public void OnVirtualKey(int Key, int Status, bool Down)
        {
            if (m_OnVirtualKeyDelegate != null)
            {
                // Key, Status and Down are passed through as received, with no change.
                m_OnVirtualKeyDelegate(Key, Status, Down);
            }
        }

        /// <summary>
        /// This event is fired when a layer sends a notification
        /// </summary>
        public void OnLayerNotify(int Notify, int LayerID)
        {
            if (m_OnLayerNotifyDelegate != null)
            {
                // Notify and LayerID are passed through as received, and neither value is checked
                // here.
                m_OnLayerNotifyDelegate(Notify, LayerID);
            }
        }

        /// <summary>
        /// This event is fired when a task is processed. You can get the progress from 0 to 100 of the work.
        /// </summary>
        public void OnProgress(int Percent)
        {
            if (m_OnProgressDelegate != null)
            {
                // Percent is passed through as received, with no check that it lies between 0 and
                // 100.
                m_OnProgressDelegate(Percent);
            }
        }

        /// <summary>
        /// This event is fired when the user selects some objects
        /// </summary>
        public void OnSelectObject()
        {
            if (m_OnSelectObjectDelegate != null)
            {
                m_OnSelectObjectDelegate();
            }
        }

        /// <summary>
        /// Text is passed by reference together with the measured Value, so the handler can replace
        /// the hint text the control shows.
        /// </summary>
        public void OnMeasureHint(ref string Text, double Value)
        {
            if (m_OnMeasureHintDelegate != null)
            {
                // With no handler, Text goes back unchanged and the control shows its own hint.
                m_OnMeasureHintDelegate(ref Text, Value);
            }
        }

        /// <summary>
        /// This event is fired when vectorial objects are changed
        /// </summary>
        public void OnVectorialChanged()
        {
            if (m_OnVectorialChangedDelegate != null)
            {
                m_OnVectorialChangedDelegate();
            }
        }

        /// <summary>
        /// This event is used when length measure is completed
        /// </summary>
        public void OnDragLenEnd(double Value)
        {
            if (m_OnDragLenEndDelegate != null)
            {
                m_OnDragLenEndDelegate(Value);
            }
        }

        /// <summary>
        /// This event is fired when the current view is changed
        /// </summary>
        public void OnViewChange(int n)
        {
            if (m_OnViewChangeDelegate != null)
            {
                // The view number n is passed on unchanged.
                m_OnViewChangeDelegate(n);
            }
        }

        /// <summary>
        /// This event is fired when image is changed (e.g. after to call RotateImage, AutoResample etc.)
        /// </summary>
        public void OnImageChange()
        {
            if (m_OnImageChangeDelegate != null)
            {
                m_OnImageChangeDelegate();
            }
        }

        /// <summary>
        /// This event is fired when selections are changed
        /// </summary>
        public void OnSelectionChange()
        {
            if (m_OnSelectionChangeDelegate != null)
            {
                m_OnSelectionChangeDelegate();
            }
        }

        /// <summary>
        /// This event is fired just before that selections are changed
        /// </summary>
        public void OnSelectionChanging()
        {
            if (m_OnSelectionChangingDelegate != null)
            {
                // This fires before OnSelectionChange, so a handler here sees the selection as it
                // was before the change.
                m_OnSelectionChangingDelegate();
            }
        }

        /// <summary>
        /// This event is fired when the mouse pointer goes into or outo of the selection
        /// </summary>
        public void OnMouseInSel()
        {
            if (m_OnMouseInSelDelegate != null)
            {
                m_OnMouseInSelDelegate();
            }
        }

        /// <summary>
        /// This event is fired when user clicks on image
        /// </summary>
        public void OnClick()
        {
            if (m_OnClickDelegate != null)
            {
                m_OnClickDelegate();
            }
        }

        /// <summary>
        /// This event is fired when user does a double click on image
        /// </summary>
        public void OnDblClick()
        {
            if (m_OnDblClickDelegate != null)
            {
                m_OnDblClickDelegate();
            }
        }

        /// <summary>
        /// This event is fired when user does press a key. SLOW.
        /// </summary>
        /// <param name="Key">A virtual key code. It can be modified by the event handler.</param>
        public void OnKeyPress(ref short Key)
        {
            if (m_OnKeyPressDelegate != null)
            {
                // Key is a short here, not an int as in OnKeyDown and OnKeyUp. The handler must
                // match that type, and any change it makes is passed back to the control.
                m_OnKeyPressDelegate(ref Key);
            }
        }

        /// <summary>
        /// This event is fired when the user dragged and released the previosuly selected RenderAs tool with the mouse. You can use it to create a new vectorial object.
        /// </summary>
        /// <param name="ObjectID">Identifier of the new object</param>
        public void OnNewObject(int ObjectID)
        {
            if (m_OnNewObjectDelegate != null)
            {
                // ObjectID is the identifier of the object the control created. It is passed on as
                // received and not checked.
                m_OnNewObjectDelegate(ObjectID);
            }
        }

        /// <summary>
        /// This event is fired when user moves the mouse over the control. SLOW.
        /// </summary>
        /// <param name="Shift">Indicates that Shift, Control, or Alt is pressed when the event occurs.</param>
        public void OnMouseMove(string Shift, int X, int Y)
        {
            if (m_OnMouseMoveDelegate != null)
            {
                // This event fires on every mouse movement, so the handler should return quickly.
                m_OnMouseMoveDelegate(Shift, X, Y);
            }
        }

        /// <summary>
        /// This event is fired when a mouse button is pressed.
        /// </summary>
        public void OnMouseDown(int Button, string Shift, int X, int Y)
        {
            if (m_OnMouseDownDelegate != null)
            {
                // Button, the Shift state string and the X and Y coordinates are passed in the
                // same order the control sends them.
                m_OnMouseDownDelegate(Button, Shift, X, Y);
            }
        }

        /// <summary>
        /// This event is fired when a mouse button is released.
        /// </summary>
        public void OnMouseUp(int Button, string Shift, int X, int Y)
        {
            if (m_OnMouseUpDelegate != null)
            {
                // The parameters are passed in the same order as in OnMouseDown, so one handler
                // signature can serve both events.
                m_OnMouseUpDelegate(Button, Shift, X, Y);
            }
        }

        /// <summary>
        /// This event is fired when a key is released
        /// </summary>
        /// <param name="Key">A virtual key code. It can be modified by the event handler.</param>
        /// <param name="Shift">It represents the Shift, Alt and Ctrl key state.</param>
        public void OnKeyUp(ref int Key, string Shift)
        {
            if (m_OnKeyUpDelegate != null)
            {
                // Key is passed by reference, as in OnKeyDown, so the handler can replace the
                // released key before the control sees it. With no handler, the control gets back
                // the same value.
                m_OnKeyUpDelegate(ref Key, Shift);
            }
        }

        /// <summary>
        /// OnSpecialKey
        /// </summary>
        public void OnSpecialKey(int key, ref bool UseThisKey)
        {
            if (m_OnSpecialKeyDelegate != null)
            {
                // UseThisKey is passed by reference, so the handler's answer is what goes back to
                // the control. With no handler, the flag keeps the value the control passed in.
                m_OnSpecialKeyDelegate(key, ref UseThisKey);
            }
        }

        /// <summary>
        /// OnTextKeyDown
        /// </summary>
        public void OnTextKeyDown(ref int Key, string Shift)
        {
            if (m_OnTextKeyDownDelegate != null)
            {
                // Key is passed by reference, so the handler can change the key that the text
                // editor receives. With no handler, the value goes back as it came in.
                m_OnTextKeyDownDelegate(ref Key, Shift);
            }
        }
        public void OnDShowNewFrame()
        {
            if (m_OnDShowNewFrameDelegate != null)
            {
                // This event carries no frame data. A handler that needs the new frame must read
                // it from the control itself.
                m_OnDShowNewFrameDelegate();
            }
        }
        public void OnDShowEvent()
        {
            if (m_OnDShowEventDelegate != null)
            {
                // This event carries no event code. A handler that needs details must ask the
                // control.
                m_OnDShowEventDelegate();
            }
        }

        /// <summary>
        /// This event is fired when the user select some text object
        /// </summary>
        public void OnUserSelectObject(int ObjectID)
        {
            if (m_OnUserSelectObjectDelegate != null)
            {
                // ObjectID is passed on as received, with no check.
                m_OnUserSelectObjectDelegate(ObjectID);
            }
        }

        /// <summary>
        /// This event is fired when the user deselect some text object
        /// </summary>
        public void OnUserDeselectObject(int ObjectID)
        {
            if (m_OnUserDeselectObjectDelegate != null)
            {
                // ObjectID is passed on as received, with no check.
                m_OnUserDeselectObjectDelegate(ObjectID);
            }
        }

        /// <summary>
        /// This event is fired when an internal graphic processing (sharpen, invert, reload etc.) is finished
        /// </summary>
        public void OnFinishWork()
        {
            if (m_OnFinishWorkDelegate != null)
            {
                m_OnFinishWorkDelegate();
            }
        }

        /// <summary>
        /// This event is fired when a text object is in edit mode
        /// </summary>
        public void OnActivateTextEdit()
        {
            if (m_OnActivateTextEditDelegate != null)
            {
                m_OnActivateTextEditDelegate();
            }
        }

        /// <summary>
        /// This event is fired when a text object is not in edit mode
        /// </summary>
        public void OnDeactivateTextEdit()
        {
            if (m_OnDeactivateTextEditDelegate != null)
            {
                m_OnDeactivateTextEditDelegate();
            }
        }

        /// <summary>
        /// This event is fired before that vectorial object are changed (after user interaction)
        /// </summary>
        public void OnBeforeVectorialChanged()
        {
            if (m_OnBeforeVectorialChangedDelegate != null)
            {
                // This fires before OnVectorialChanged, so a handler here sees the objects before
                // the user's edit is applied.
                m_OnBeforeVectorialChangedDelegate();
            }
        }

        /// <summary>
        /// The constructor is internal, so only code in this assembly can create a sink. A new sink
        /// has a zero cookie and no handlers, so every event it receives is a no-op until the host
        /// assigns a handler.
        /// </summary>
        internal IImageEnXEvents_SinkHelper()
        {
            // The cookie starts at zero and is set elsewhere; this constructor gives it no other
            // value.
            m_dwCookie = 0;
            m_OnMouseWheelDelegate = null;
            m_OnKeyDownDelegate = null;
            m_OnVirtualKeyDelegate = null;
            m_OnLayerNotifyDelegate = null;
            m_OnProgressDelegate = null;
            m_OnSelectObjectDelegate = null;
            m_OnMeasureHintDelegate = null;
            m_OnVectorialChangedDelegate = null;
            m_OnDragLenEndDelegate = null;
            m_OnViewChangeDelegate = null;
            m_OnImageChangeDelegate = null;
            m_OnSelectionChangeDelegate = null;
            m_OnSelectionChangingDelegate = null;
            m_OnMouseInSelDelegate = null;
            m_OnClickDelegate = null;
            m_OnDblClickDelegate = null;
            m_OnKeyPressDelegate = null;
            m_OnNewObjectDelegate = null;
            m_OnMouseMoveDelegate = null;
            m_OnMouseDownDelegate = null;
            m_OnMouseUpDelegate = null;
            m_OnKeyUpDelegate = null;
            m_OnSpecialKeyDelegate = null;
            m_OnTextKeyDownDelegate = null;
            m_OnDShowNewFrameDelegate = null;
            m_OnDShowEventDelegate = null;
            m_OnUserSelectObjectDelegate = null;
            m_OnUserDeselectObjectDelegate = null;
            m_OnFinishWorkDelegate = null;
            m_OnActivateTextEditDelegate = null;
            m_OnDeactivateTextEditDelegate = null;
            m_OnBeforeVectorialChangedDelegate = null;
        }
    }
}
