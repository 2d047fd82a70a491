/*
 * Turns each callback of the preview control's event interface into an event object and hands it,
 * with the parent AxvaSpreadPreview as sender, to the parent's matching Raise method. Each event
 * class packs one callback's arguments into public fields, and a delegate type is declared beside
 * each class for handlers of it. Where the callback takes ref arguments, the method reads the
 * fields back after the Raise call returns, so values written by handlers reach the caller.
 * Arguments passed by value, and the argument-free Click, DblClick and Zoom, carry nothing back.
 */
namespace AxRalraNo
{
    public delegate void _DSpreadPreviewEvents_MouseUpEventHandler(object sender, _DSpreadPreviewEvents_MouseUpEvent e);
    
    /// <summary>
    /// Fields are public and writable, but the MouseUp callback takes its arguments by value and
    /// never reads them back, so a handler that changes them has no effect on the caller.
    /// </summary>
    public class _DSpreadPreviewEvents_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DSpreadPreviewEvents_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    public delegate void _DSpreadPreviewEvents_MouseMoveEventHandler(object sender, _DSpreadPreviewEvents_MouseMoveEvent e);
    
    /// <summary>
    /// Same shape as the mouse-up class; the MouseMove callback also discards any changes a handler
    /// makes to these fields.
    /// </summary>
    public class _DSpreadPreviewEvents_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DSpreadPreviewEvents_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    public delegate void _DSpreadPreviewEvents_MouseDownEventHandler(object sender, _DSpreadPreviewEvents_MouseDownEvent e);
    
    /// <summary>
    /// Same shape again; MouseDown reads nothing back either.
    /// </summary>
    public class _DSpreadPreviewEvents_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DSpreadPreviewEvents_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    public delegate void _DSpreadPreviewEvents_KeyUpEventHandler(object sender, _DSpreadPreviewEvents_KeyUpEvent e);
    
    /// <summary>
    /// After raising, only keyCode is copied back to the caller; shift comes in by value, so
    /// changing it in a handler is lost.
    /// </summary>
    public class _DSpreadPreviewEvents_KeyUpEvent
    {
        public short keyCode;
        public short shift;
        public _DSpreadPreviewEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    public delegate void _DSpreadPreviewEvents_KeyPressEventHandler(object sender, _DSpreadPreviewEvents_KeyPressEvent e);
    
    /// <summary>
    /// The single field is copied back to the caller's ref argument after the event is raised.
    /// </summary>
    public class _DSpreadPreviewEvents_KeyPressEvent
    {
        public short keyAscii;
        public _DSpreadPreviewEvents_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }
    
    public delegate void _DSpreadPreviewEvents_KeyDownEventHandler(object sender, _DSpreadPreviewEvents_KeyDownEvent e);
    
    /// <summary>
    /// As with key-up, keyCode is read back after the event is raised and shift is not.
    /// </summary>
    public class _DSpreadPreviewEvents_KeyDownEvent
    {
        public short keyCode;
        public short shift;
        public _DSpreadPreviewEvents_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    public delegate void _DSpreadPreviewEvents_OLEStartDragEventHandler(object sender, _DSpreadPreviewEvents_OLEStartDragEvent e);
    
    /// <summary>
    /// Both fields are read back after raising, so a handler can swap in a different data object or
    /// change allowedEffects.
    /// </summary>
    public class _DSpreadPreviewEvents_OLEStartDragEvent
    {
        public RalraNo.fpDataObject data;
        public int allowedEffects;
        public _DSpreadPreviewEvents_OLEStartDragEvent(RalraNo.fpDataObject data, int allowedEffects)
        {
            this.data = data;
            this.allowedEffects = allowedEffects;
        }
    }
    
    public delegate void _DSpreadPreviewEvents_OLESetDataEventHandler(object sender, _DSpreadPreviewEvents_OLESetDataEvent e);
    
    /// <summary>
    /// Both data and dataFormat are written back to the caller's ref arguments after the event
    /// returns.
    /// </summary>
    public class _DSpreadPreviewEvents_OLESetDataEvent
    {
        public RalraNo.fpDataObject data;
        public short dataFormat;
        public _DSpreadPreviewEvents_OLESetDataEvent(RalraNo.fpDataObject data, short dataFormat)
        {
            this.data = data;
            this.dataFormat = dataFormat;
        }
    }
    
    public delegate void _DSpreadPreviewEvents_OLEGiveFeedbackEventHandler(object sender, _DSpreadPreviewEvents_OLEGiveFeedbackEvent e);
    
    /// <summary>
    /// effect and defaultCursors are both read back, letting a handler change the feedback values
    /// returned to the caller.
    /// </summary>
    public class _DSpreadPreviewEvents_OLEGiveFeedbackEvent
    {
        public int effect;
        public bool defaultCursors;
        public _DSpreadPreviewEvents_OLEGiveFeedbackEvent(int effect, bool defaultCursors)
        {
            this.effect = effect;
            this.defaultCursors = defaultCursors;
        }
    }
    
    public delegate void _DSpreadPreviewEvents_OLEDragOverEventHandler(object sender, _DSpreadPreviewEvents_OLEDragOverEvent e);
    
    /// <summary>
    /// All seven fields are copied back after raising, including button, shift, the float
    /// coordinates and state.
    /// </summary>
    public class _DSpreadPreviewEvents_OLEDragOverEvent
    {
        public RalraNo.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;
        public short state;
        public _DSpreadPreviewEvents_OLEDragOverEvent(RalraNo.fpDataObject data, int effect, short button, short shift, float x, float y, short state)
        {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
            this.state = state;
        }
    }
    
    public delegate void _DSpreadPreviewEvents_OLEDragDropEventHandler(object sender, _DSpreadPreviewEvents_OLEDragDropEvent e);
    
    /// <summary>
    /// Six fields, each copied back to the caller's ref argument after the event is raised.
    /// </summary>
    public class _DSpreadPreviewEvents_OLEDragDropEvent
    {
        public RalraNo.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;
        public _DSpreadPreviewEvents_OLEDragDropEvent(RalraNo.fpDataObject data, int effect, short button, short shift, float x, float y)
        {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    public delegate void _DSpreadPreviewEvents_OLECompleteDragEventHandler(object sender, _DSpreadPreviewEvents_OLECompleteDragEvent e);
    
    /// <summary>
    /// effect is the only value, and it is read back after the event returns.
    /// </summary>
    public class _DSpreadPreviewEvents_OLECompleteDragEvent
    {
        public int effect;
        public _DSpreadPreviewEvents_OLECompleteDragEvent(int effect)
        {
            this.effect = effect;
        }
    }
    
    public delegate void _DSpreadPreviewEvents_PageChangeEventHandler(object sender, _DSpreadPreviewEvents_PageChangeEvent e);
    
    /// <summary>
    /// pageNumber arrives by value and is never read back, so handler changes are discarded.
    /// </summary>
    public class _DSpreadPreviewEvents_PageChangeEvent
    {
        public int pageNumber;
        public _DSpreadPreviewEvents_PageChangeEvent(int pageNumber)
        {
            this.pageNumber = pageNumber;
        }
    }
    
    /// <summary>
    /// ClassInterfaceType.None stops COM interop from generating a class interface, so COM sees
    /// this object only through the interfaces it implements.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxvaSpreadPreviewEventMulticaster : RalraNo._DSpreadPreviewEvents
    {
        /// <summary>
        /// Set once by the constructor and used as both the target and the sender of every raise;
        /// there is no null check, so a null parent makes each callback throw a
        /// NullReferenceException when it is invoked.
        /// </summary>
        private AxvaSpreadPreview parent;
        
        public AxvaSpreadPreviewEventMulticaster(AxvaSpreadPreview parent)
        {
            this.parent = parent;
        }
        
        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            _DSpreadPreviewEvents_MouseUpEvent mouseUpEvent = new _DSpreadPreviewEvents_MouseUpEvent(button, shift, x, y);
            // The sender passed on is the parent control, not this multicaster, so handlers see
            // the control they subscribed to.
            this.parent.RaiseOnMouseUpEvent(this.parent, mouseUpEvent);
        }
        
        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            _DSpreadPreviewEvents_MouseMoveEvent mouseMoveEvent = new _DSpreadPreviewEvents_MouseMoveEvent(button, shift, x, y);
            this.parent.RaiseOnMouseMoveEvent(this.parent, mouseMoveEvent);
        }
        
        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            _DSpreadPreviewEvents_MouseDownEvent mouseDownEvent = new _DSpreadPreviewEvents_MouseDownEvent(button, shift, x, y);
            this.parent.RaiseOnMouseDownEvent(this.parent, mouseDownEvent);
        }
        
        /// <summary>
        /// Only keyCode round-trips: it is packed into the event object, the parent is raised, and
        /// whatever value the handlers leave in the field is written back.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DSpreadPreviewEvents_KeyUpEvent keyUpEvent = new _DSpreadPreviewEvents_KeyUpEvent(keyCode, shift);
            this.parent.RaiseOnKeyUpEvent(this.parent, keyUpEvent);
            // This copy must come after the Raise call; done earlier, a handler's change would
            // never reach the caller.
            keyCode = keyUpEvent.keyCode;
        }
        
        /// <summary>
        /// Example: the caller passes 97, a handler sets the field to 0, and the caller's variable
        /// reads 0 when this method returns.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii)
        {
            _DSpreadPreviewEvents_KeyPressEvent keyPressEvent = new _DSpreadPreviewEvents_KeyPressEvent(keyAscii);
            this.parent.RaiseOnKeyPressEvent(this.parent, keyPressEvent);
            keyAscii = keyPressEvent.keyAscii;
        }
        
        public virtual void KeyDown(ref short keyCode, short shift)
        {
            _DSpreadPreviewEvents_KeyDownEvent keyDownEvent = new _DSpreadPreviewEvents_KeyDownEvent(keyCode, shift);
            this.parent.RaiseOnKeyDownEvent(this.parent, keyDownEvent);
            keyCode = keyDownEvent.keyCode;
        }
        
        public virtual void DblClick()
        {
            // A fresh EventArgs with no data is made on each call; Click and Zoom below follow the
            // same pattern.
            System.EventArgs dblClickEvent = new System.EventArgs();
            this.parent.RaiseOnDblClick(this.parent, dblClickEvent);
        }
        
        public virtual void Click()
        {
            System.EventArgs clickEvent = new System.EventArgs();
            this.parent.RaiseOnClickEvent(this.parent, clickEvent);
        }
        
        /// <summary>
        /// The data reference is copied back as well as allowedEffects, so if a handler assigns a
        /// different object or null to the field, that is what the caller receives.
        /// </summary>
        public virtual void OLEStartDrag(ref RalraNo.fpDataObject data, ref int allowedEffects)
        {
            _DSpreadPreviewEvents_OLEStartDragEvent oLEStartDragEvent = new _DSpreadPreviewEvents_OLEStartDragEvent(data, allowedEffects);
            this.parent.RaiseOnOLEStartDrag(this.parent, oLEStartDragEvent);
            data = oLEStartDragEvent.data;
            allowedEffects = oLEStartDragEvent.allowedEffects;
        }
        
        /// <summary>
        /// Same round trip as OLEStartDrag: pack both ref values, raise, then overwrite both with
        /// the fields as handlers left them.
        /// </summary>
        public virtual void OLESetData(ref RalraNo.fpDataObject data, ref short dataFormat)
        {
            _DSpreadPreviewEvents_OLESetDataEvent oLESetDataEvent = new _DSpreadPreviewEvents_OLESetDataEvent(data, dataFormat);
            this.parent.RaiseOnOLESetData(this.parent, oLESetDataEvent);
            data = oLESetDataEvent.data;
            dataFormat = oLESetDataEvent.dataFormat;
        }
        
        /// <summary>
        /// A handler that leaves the fields untouched returns the caller's own values unchanged,
        /// because the event object was filled from them.
        /// </summary>
        public virtual void OLEGiveFeedback(ref int effect, ref bool defaultCursors)
        {
            _DSpreadPreviewEvents_OLEGiveFeedbackEvent oLEGiveFeedbackEvent = new _DSpreadPreviewEvents_OLEGiveFeedbackEvent(effect, defaultCursors);
            this.parent.RaiseOnOLEGiveFeedback(this.parent, oLEGiveFeedbackEvent);
            effect = oLEGiveFeedbackEvent.effect;
            defaultCursors = oLEGiveFeedbackEvent.defaultCursors;
        }
        
        /// <summary>
        /// Every one of the seven ref arguments is overwritten from the event object after raising,
        /// so any field a handler edits, even the coordinates, replaces the caller's value.
        /// </summary>
        public virtual void OLEDragOver(ref RalraNo.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state)
        {
            _DSpreadPreviewEvents_OLEDragOverEvent oLEDragOverEvent = new _DSpreadPreviewEvents_OLEDragOverEvent(data, effect, button, shift, x, y, state);
            this.parent.RaiseOnOLEDragOver(this.parent, oLEDragOverEvent);
            data = oLEDragOverEvent.data;
            effect = oLEDragOverEvent.effect;
            button = oLEDragOverEvent.button;
            shift = oLEDragOverEvent.shift;
            x = oLEDragOverEvent.x;
            y = oLEDragOverEvent.y;
            state = oLEDragOverEvent.state;
        }
        
        /// <summary>
        /// Like OLEDragOver but without state; all six ref arguments are refreshed from the event
        /// object in the same order they were packed.
        /// </summary>
        public virtual void OLEDragDrop(ref RalraNo.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y)
        {
            _DSpreadPreviewEvents_OLEDragDropEvent oLEDragDropEvent = new _DSpreadPreviewEvents_OLEDragDropEvent(data, effect, button, shift, x, y);
            this.parent.RaiseOnOLEDragDrop(this.parent, oLEDragDropEvent);
            data = oLEDragDropEvent.data;
            effect = oLEDragDropEvent.effect;
            button = oLEDragDropEvent.button;
            shift = oLEDragDropEvent.shift;
            x = oLEDragDropEvent.x;
            y = oLEDragDropEvent.y;
        }
        
        /// <summary>
        /// effect is packed, the parent is raised, and the field's final value is written back to
        /// the caller.
        /// </summary>
        public virtual void OLECompleteDrag(ref int effect)
        {
            _DSpreadPreviewEvents_OLECompleteDragEvent oLECompleteDragEvent = new _DSpreadPreviewEvents_OLECompleteDragEvent(effect);
            this.parent.RaiseOnOLECompleteDrag(this.parent, oLECompleteDragEvent);
            effect = oLECompleteDragEvent.effect;
        }
        
        /// <summary>
        /// No arguments flow in or out; the parent is simply raised with an empty EventArgs.
        /// </summary>
        public virtual void Zoom()
        {
            System.EventArgs zoomEvent = new System.EventArgs();
            this.parent.RaiseOnZoom(this.parent, zoomEvent);
        }
        
        /// <summary>
        /// pageNumber is passed by value, so this is one-way: the event object is built and raised,
        /// and nothing is read back afterwards.
        /// </summary>
        public virtual void PageChange(int pageNumber)
        {
            _DSpreadPreviewEvents_PageChangeEvent pageChangeEvent = new _DSpreadPreviewEvents_PageChangeEvent(pageNumber);
            this.parent.RaiseOnPageChange(this.parent, pageChangeEvent);
        }
    }
}
