/*
 * Forwards event calls to handlers held in per-event delegate fields. Each event has a delegate
 * type, an internal field holding its handler, and a public method that invokes that field when it
 * is non-null and otherwise does nothing. Parameters declared ref are passed straight through, so
 * values a handler writes reach the caller of the method. The constructor starts every handler
 * field at null and m_dwCookie at 0, so no event reaches a handler until a field is set.
 */
namespace RalraNo
{
    #region Standard Class Wrappers

    #region Class SpreadPreview
    // Wrapper class for sink helper _DSpreadPreviewEvents_Event
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed partial class _DSpreadPreviewEvents_SinkHelper
    {


        #region Sink Helper Event Callbacks
        #region MouseUp Event

        /// <summary>
        /// Button and Shift arrive as short and the position as int; MouseMove and MouseDown below
        /// use the same parameter shape.
        /// </summary>
        public delegate void MouseUpEventHandler(short Button, short Shift, int x, int y);

        /// <summary>
        /// Internal, so only code in the same assembly can attach a handler; plain assignment
        /// replaces any earlier handler, while += combines them.
        /// </summary>
        internal MouseUpEventHandler m_MouseUpDelegate;

        /// <summary>
        /// Arguments keep the delegate's order: a is Button, b is Shift, and c and d are the
        /// position. With a null field the call returns without effect.
        /// </summary>
        public void MouseUp(short a, short b, int c, int d)
        {
            if (m_MouseUpDelegate != null)
            {
                m_MouseUpDelegate.Invoke(a, b, c, d);
            }
        }
        #endregion
        #region MouseMove Event

        public delegate void MouseMoveEventHandler(short Button, short Shift, int x, int y);

        internal MouseMoveEventHandler m_MouseMoveDelegate;

        public void MouseMove(short a, short b, int c, int d)
        {
            if (m_MouseMoveDelegate != null)
            {
                m_MouseMoveDelegate.Invoke(a, b, c, d);
            }
        }
        #endregion
        #region MouseDown Event

        public delegate void MouseDownEventHandler(short Button, short Shift, int x, int y);

        internal MouseDownEventHandler m_MouseDownDelegate;

        public void MouseDown(short a, short b, int c, int d)
        {
            if (m_MouseDownDelegate != null)
            {
                m_MouseDownDelegate.Invoke(a, b, c, d);
            }
        }
        #endregion
        #region KeyUp Event

        /// <summary>
        /// KeyCode is by reference, so a handler can change the key code the caller reads after the
        /// call returns; Shift is by value and cannot be changed.
        /// </summary>
        public delegate void KeyUpEventHandler(ref short KeyCode, short Shift);

        internal KeyUpEventHandler m_KeyUpDelegate;

        public void KeyUp(ref short a, short b)
        {
            if (m_KeyUpDelegate != null)
            {
                // If the field holds a multicast delegate, its handlers run in order and each sees
                // the KeyCode left by the one before, so the last write wins.
                m_KeyUpDelegate.Invoke(ref a, b);
            }
        }
        #endregion
        #region KeyPress Event

        public delegate void KeyPressEventHandler(ref short KeyAscii);

        internal KeyPressEventHandler m_KeyPressDelegate;

        /// <summary>
        /// For example, a handler that sets KeyAscii to 0 leaves 0 in the caller's variable after
        /// this returns; with no handler the value comes back unchanged.
        /// </summary>
        public void KeyPress(ref short a)
        {
            if (m_KeyPressDelegate != null)
            {
                m_KeyPressDelegate.Invoke(ref a);
            }
        }
        #endregion
        #region KeyDown Event

        public delegate void KeyDownEventHandler(ref short KeyCode, short Shift);

        internal KeyDownEventHandler m_KeyDownDelegate;

        public void KeyDown(ref short a, short b)
        {
            if (m_KeyDownDelegate != null)
            {
                m_KeyDownDelegate.Invoke(ref a, b);
            }
        }
        #endregion
        #region DblClick Event

        public delegate void DblClickEventHandler();

        internal DblClickEventHandler m_DblClickDelegate;

        /// <summary>
        /// Click and DblClick carry no data; they only signal a handler, if one is set.
        /// </summary>
        public void DblClick()
        {
            if (m_DblClickDelegate != null)
            {
                m_DblClickDelegate.Invoke();
            }
        }
        #endregion
        #region Click Event

        public delegate void ClickEventHandler();

        internal ClickEventHandler m_ClickDelegate;

        public void Click()
        {
            if (m_ClickDelegate != null)
            {
                m_ClickDelegate.Invoke();
            }
        }
        #endregion
        #region OLEStartDrag Event

        /// <summary>
        /// Data and AllowedEffects are both by reference, so a handler can replace the data object
        /// or change the allowed effects, and the caller reads the new values after the call.
        /// </summary>
        public delegate void OLEStartDragEventHandler(ref fpDataObject Data, ref int AllowedEffects);

        internal OLEStartDragEventHandler m_OLEStartDragDelegate;

        public void OLEStartDrag(ref fpDataObject a, ref int b)
        {
            if (m_OLEStartDragDelegate != null)
            {
                m_OLEStartDragDelegate.Invoke(ref a, ref b);
            }
        }
        #endregion
        #region OLESetData Event

        public delegate void OLESetDataEventHandler(ref fpDataObject Data, ref short DataFormat);

        internal OLESetDataEventHandler m_OLESetDataDelegate;

        public void OLESetData(ref fpDataObject a, ref short b)
        {
            if (m_OLESetDataDelegate != null)
            {
                m_OLESetDataDelegate.Invoke(ref a, ref b);
            }
        }
        #endregion
        #region OLEGiveFeedback Event

        /// <summary>
        /// Effect and DefaultCursors come back to the caller with whatever the handler left in
        /// them.
        /// </summary>
        public delegate void OLEGiveFeedbackEventHandler(ref int Effect, ref bool DefaultCursors);

        internal OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;

        public void OLEGiveFeedback(ref int a, ref bool b)
        {
            if (m_OLEGiveFeedbackDelegate != null)
            {
                m_OLEGiveFeedbackDelegate.Invoke(ref a, ref b);
            }
        }
        #endregion
        #region OLEDragOver Event

        /// <summary>
        /// All seven parameters are by reference, including the float coordinates and State;
        /// OLEDragDrop below takes the same list without State.
        /// </summary>
        public delegate void OLEDragOverEventHandler(ref fpDataObject Data, ref int Effect, ref short Button, ref short Shift, ref float x, ref float y, ref short State);

        internal OLEDragOverEventHandler m_OLEDragOverDelegate;

        public void OLEDragOver(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f, ref short g)
        {
            if (m_OLEDragOverDelegate != null)
            {
                m_OLEDragOverDelegate.Invoke(ref a, ref b, ref c, ref d, ref e, ref f, ref g);
            }
        }
        #endregion
        #region OLEDragDrop Event

        public delegate void OLEDragDropEventHandler(ref fpDataObject Data, ref int Effect, ref short Button, ref short Shift, ref float x, ref float y);

        internal OLEDragDropEventHandler m_OLEDragDropDelegate;

        /// <summary>
        /// Arguments map in order: a is Data, b is Effect, c is Button, d is Shift, and e and f are
        /// the coordinates.
        /// </summary>
        public void OLEDragDrop(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f)
        {
            if (m_OLEDragDropDelegate != null)
            {
                m_OLEDragDropDelegate.Invoke(ref a, ref b, ref c, ref d, ref e, ref f);
            }
        }
        #endregion
        #region OLECompleteDrag Event

        public delegate void OLECompleteDragEventHandler(ref int Effect);

        internal OLECompleteDragEventHandler m_OLECompleteDragDelegate;

        /// <summary>
        /// Effect is by reference, so a handler's change to it comes back to the caller.
        /// </summary>
        public void OLECompleteDrag(ref int a)
        {
            if (m_OLECompleteDragDelegate != null)
            {
                m_OLECompleteDragDelegate.Invoke(ref a);
            }
        }
        #endregion
        #region Zoom Event

        public delegate void ZoomEventHandler();

        internal ZoomEventHandler m_ZoomDelegate;

        public void Zoom()
        {
            if (m_ZoomDelegate != null)
            {
                m_ZoomDelegate.Invoke();
            }
        }
        #endregion

        #region PageChange Event
        /// <summary>
        /// pageNumber is passed by value, so unlike the key and drag events a handler cannot send a
        /// changed value back.
        /// </summary>
        public delegate void PageChangeEventHandler(int pageNumber);

        internal PageChangeEventHandler m_PageChangeDelegate;

        public void PageChange(int a)
        {
            if (m_PageChangeDelegate != null)
            {
                m_PageChangeDelegate.Invoke(a);
            }
        }
        #endregion
        #endregion

        #region Sink Helper Constructor
        /// <summary>
        /// Internal, so instances can only be created inside the assembly. The explicit assignments
        /// equal the defaults fields already get, and they spell out the starting state: no handler
        /// attached and m_dwCookie at 0.
        /// </summary>
        internal _DSpreadPreviewEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_MouseUpDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseDownDelegate = null;
            m_KeyUpDelegate = null;
            m_KeyPressDelegate = null;
            m_KeyDownDelegate = null;
            m_DblClickDelegate = null;
            m_ClickDelegate = null;
            m_OLEStartDragDelegate = null;
            m_OLESetDataDelegate = null;
            m_OLEGiveFeedbackDelegate = null;
            m_OLEDragOverDelegate = null;
            m_OLEDragDropDelegate = null;
            m_OLECompleteDragDelegate = null;
            m_ZoomDelegate = null;
            m_PageChangeDelegate = null;
        }
        #endregion
    }
    #endregion
    #endregion
}
