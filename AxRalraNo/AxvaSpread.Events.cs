/*
 * Wraps a COM spreadsheet control in a Windows Forms AxHost so .NET code can read and set a few of
 * its properties and subscribe to its events. Property accessors forward to the ocx field, and
 * each of them except Text throws InvalidActiveXStateException while ocx is null. Events run the
 * other way: AxvaSpreadEventMulticaster implements the control's _DSpreadEvents interface, and
 * each of its methods packs its arguments into an event object and hands it to a RaiseOn method of
 * its parent AxvaSpread. After that call returns, the multicaster copies by-reference fields back
 * out of the event object. Subscriptions live in per-event delegate fields whose add and remove
 * accessors lock on the AxvaSpread instance.
 */
namespace AxRalraNo
{
    using System.Runtime.CompilerServices;
    
    [System.ComponentModel.DefaultEventAttribute("Advance")]
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.Windows.Forms.AxHost.ClsidAttribute("{b2738c63-2471-46cf-95a8-a0e93d1d7d81}")]
    public partial class AxvaSpread : System.Windows.Forms.AxHost
    {
        
        /// <summary>
        /// Interface to the hosted control that every property accessor reads first. A null value
        /// makes Action, CellType, Col, TypeButtonText and TypeButtonType throw instead of calling
        /// through, and makes Text fall back to the base AxHost text.
        /// </summary>
        private RalraNo._DSpreadSheet ocx;
        
        /// <summary>
        /// Sink object whose methods receive the control's event calls. They route them back to
        /// this instance through the parent reference handed to the multicaster's constructor.
        /// </summary>
        private AxvaSpreadEventMulticaster eventMulticaster;
        
        /// <summary>
        /// ConnectionPointCookie is the AxHost helper type that ties a sink object to a COM
        /// connection point. This field holds the instance whose Disconnect call ends that link.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Backing delegate for MouseUpEvent. It starts null, and each add or remove replaces it
        /// with a new delegate instead of changing it in place, because delegates are immutable.
        /// </summary>
        private _DSpreadEvents_MouseUpEventHandler mouseUpEventHandler;
        
        private _DSpreadEvents_MouseMoveEventHandler mouseMoveEventHandler;
        
        private _DSpreadEvents_MouseDownEventHandler mouseDownEventHandler;
        
        private _DSpreadEvents_KeyUpEventHandler keyUpEventHandler;
        
        private _DSpreadEvents_KeyPressEventHandler keyPressEventHandler;
        
        private _DSpreadEvents_KeyDownEventHandler keyDownEventHandler;
        
        /// <summary>
        /// Backing store for OLEStartDrag. Like every handler field here, it is written only inside
        /// a Synchronized accessor of its own event, so concurrent subscriptions on different
        /// threads do not overwrite each other.
        /// </summary>
        private _DSpreadEvents_OLEStartDragEventHandler oleStartDragHandler;
        
        private _DSpreadEvents_OLESetDataEventHandler oleSetDataHandler;
        
        private _DSpreadEvents_OLEGiveFeedbackEventHandler oleGiveFeedbackHandler;
        
        private _DSpreadEvents_OLEDragOverEventHandler oleDragOverHandler;
        
        private _DSpreadEvents_OLEDragDropEventHandler oleDragDropHandler;
        
        private _DSpreadEvents_OLECompleteDragEventHandler oleCompleteDragHandler;
        
        private _DSpreadEvents_EditChangeEventHandler editChangeHandler;
        
        private _DSpreadEvents_TextTipFetchEventHandler textTipFetchHandler;
        
        private _DSpreadEvents_ComboSelChangeEventHandler comboSelChangeHandler;
        
        private _DSpreadEvents_ComboDropDownEventHandler comboDropDownHandler;
        
        private _DSpreadEvents_ComboCloseUpEventHandler comboCloseUpHandler;
        
        private _DSpreadEvents_PrintMsgBoxEventHandler printMsgBoxHandler;
        
        private _DSpreadEvents_VirtualClearDataEventHandler virtualClearDataHandler;
        
        private _DSpreadEvents_UserFormulaEnteredEventHandler userFormulaEnteredHandler;
        
        private _DSpreadEvents_TopLeftChangeEventHandler topLeftChangeHandler;
        
        private _DSpreadEvents_SelChangeEventHandler selChangeHandler;
        
        private _DSpreadEvents_RowHeightChangeEventHandler rowHeightChangeHandler;
        
        private _DSpreadEvents_RightClickEventHandler rightClickHandler;
        
        /// <summary>
        /// Backing store for QueryData, the event whose object carries rowsLoaded, atTop and
        /// atBottom back to the control through the multicaster's QueryData.
        /// </summary>
        private _DSpreadEvents_QueryDataEventHandler queryDataHandler;
        
        private _DSpreadEvents_QueryAdvanceEventHandler queryAdvanceHandler;
        
        private _DSpreadEvents_PrintAbortEventHandler printAbortHandler;
        
        private _DSpreadEvents_LeaveRowEventHandler leaveRowHandler;
        
        private _DSpreadEvents_LeaveCellEventHandler leaveCellHandler;
        
        private _DSpreadEvents_EnterRowEventHandler enterRowHandler;
        
        private _DSpreadEvents_EditModeEventHandler editModeEventHandler;
        
        private _DSpreadEvents_EditErrorEventHandler editErrorHandler;
        
        private _DSpreadEvents_DrawItemEventHandler drawItemHandler;
        
        private _DSpreadEvents_DragDropBlockEventHandler dragDropBlockHandler;
        
        private _DSpreadEvents_DblClickEventHandler dblClickHandler;
        
        private _DSpreadEvents_DataFillEventHandler dataFillHandler;
        
        private _DSpreadEvents_DataColConfigEventHandler dataColConfigHandler;
        
        private _DSpreadEvents_CustomFunctionEventHandler customFunctionHandler;
        
        private _DSpreadEvents_ColWidthChangeEventHandler colWidthChangeHandler;
        
        private _DSpreadEvents_ClickEventHandler clickEventHandler;
        
        private _DSpreadEvents_ChangeEventHandler changeHandler;
        
        private _DSpreadEvents_ButtonClickedEventHandler buttonClickedHandler;
        
        private _DSpreadEvents_BlockSelectedEventHandler blockSelectedHandler;
        
        /// <summary>
        /// Backing store for Advance, the event that the DefaultEventAttribute on this class names.
        /// </summary>
        private _DSpreadEvents_AdvanceEventHandler advanceHandler;
        
        /// <summary>
        /// Passes AxHost the same CLSID string that appears in the ClsidAttribute on the class;
        /// keeping the two copies identical makes both refer to the same control. The body is
        /// empty, so ocx, the sink and every handler field hold their default null values after
        /// construction.
        /// </summary>
        public AxvaSpread() : 
                base("b2738c63-2471-46cf-95a8-a0e93d1d7d81") {
        }
        
        /// <summary>
        /// DesignerSerializationVisibility.Hidden stops the forms designer from writing this value
        /// into the form's designer code. DispId(1) records the dispatch id the property carries on
        /// the COM interface.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual RalraNo.ActionConstants Action {
            // Reading before ocx is set throws InvalidActiveXStateException tagged with the
            // property name and PropertyGet, not a NullReferenceException, so the caller can tell
            // which member was touched too early.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Action", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Action;
            }
            // The write uses the same guard, tagged PropertySet. The wrapper makes no range check
            // of its own on the ActionConstants value and passes it to the control as given.
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Action", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Action = value;
            }
        }
        
        /// <summary>
        /// Forwards to ocx.CellType with the same null guard in both accessors. The PropertyGet and
        /// PropertySet tags in the exception tell a failed read apart from a failed write.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual RalraNo.CellTypeConstants CellType {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CellType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CellType;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CellType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CellType = value;
            }
        }
        
        /// <summary>
        /// Col is a plain int passed straight through. Nothing here compares it with the sheet's
        /// column count, so a value such as -5 reaches the control unchanged.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual int Col {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Col", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Col;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Col", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Col = value;
            }
        }
        
        /// <summary>
        /// Overrides Control.Text, so unlike the other properties here it never throws on a null
        /// ocx. Both reads and writes fall back to the base AxHost text instead.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(116)]
        public override string Text {
            // The read also needs PropsValid() before it asks the control. With ocx non-null but
            // PropsValid() false, base.Text is returned and the control's own text is not
            // consulted.
            get {
                if (((this.ocx != null) 
                            && this.PropsValid())) {
                    return this.ocx.Text;
                }
                else {
                    return base.Text;
                }
            }
            // The write checks only ocx and not PropsValid(). Once ocx is set, a new value goes to
            // the control even in the state where the getter would still return base.Text.
            set {
                if ((this.ocx != null)) {
                    this.ocx.Text = value;
                }
                else {
                    base.Text = value;
                }
            }
        }
        
        /// <summary>
        /// DispId(117). The string is forwarded as is, and no null or length check is made on this
        /// side.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(117)]
        public virtual string TypeButtonText {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeButtonText", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeButtonText;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeButtonText", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeButtonText = value;
            }
        }
        
        /// <summary>
        /// The same guarded pass-through for the button type enum, DispId(118). The enum is not
        /// validated here, so any integer cast to TypeButtonTypeConstants is forwarded.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(118)]
        public virtual RalraNo.TypeButtonTypeConstants TypeButtonType {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeButtonType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeButtonType;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeButtonType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeButtonType = value;
            }
        }
        
        /// <summary>
        /// Custom event with explicit accessors over mouseUpEventHandler. The Event suffix keeps it
        /// apart from the MouseUp event that Control already declares, so both can exist on this
        /// class.
        /// </summary>
        public event _DSpreadEvents_MouseUpEventHandler MouseUpEvent {
            // MethodImplOptions.Synchronized on an instance accessor locks the AxvaSpread instance
            // while the accessor runs. Two threads adding handlers at once therefore cannot both
            // read the old delegate and drop one subscription.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                // Delegate.Combine treats a null field as empty, so the first subscriber becomes
                // the whole delegate. Adding the same handler twice lists it twice, and it is then
                // invoked twice per event.
                this.mouseUpEventHandler = ((_DSpreadEvents_MouseUpEventHandler)(System.Delegate.Combine(this.mouseUpEventHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                // Delegate.Remove drops only the last matching occurrence. Removing a handler that
                // was never added leaves the field unchanged, and removing the only remaining one
                // sets it back to null.
                this.mouseUpEventHandler = ((_DSpreadEvents_MouseUpEventHandler)(System.Delegate.Remove(this.mouseUpEventHandler, value)));
            }
        }
        
        /// <summary>
        /// Same locked Combine and Remove pattern as MouseUpEvent, over mouseMoveEventHandler. The
        /// suffix again avoids a clash with Control.MouseMove.
        /// </summary>
        public event _DSpreadEvents_MouseMoveEventHandler MouseMoveEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.mouseMoveEventHandler = ((_DSpreadEvents_MouseMoveEventHandler)(System.Delegate.Combine(this.mouseMoveEventHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.mouseMoveEventHandler = ((_DSpreadEvents_MouseMoveEventHandler)(System.Delegate.Remove(this.mouseMoveEventHandler, value)));
            }
        }
        
        /// <summary>
        /// Handlers get button, shift, x and y by value. The multicaster's MouseDown copies nothing
        /// back, so changes to the event object do not reach the control.
        /// </summary>
        public event _DSpreadEvents_MouseDownEventHandler MouseDownEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.mouseDownEventHandler = ((_DSpreadEvents_MouseDownEventHandler)(System.Delegate.Combine(this.mouseDownEventHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.mouseDownEventHandler = ((_DSpreadEvents_MouseDownEventHandler)(System.Delegate.Remove(this.mouseDownEventHandler, value)));
            }
        }
        
        /// <summary>
        /// Unlike the mouse events, this one round-trips a value. The multicaster writes e.keyCode
        /// back into the control's ref argument after RaiseOnKeyUpEvent returns, so a value left
        /// there by a handler reaches the control.
        /// </summary>
        public event _DSpreadEvents_KeyUpEventHandler KeyUpEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.keyUpEventHandler = ((_DSpreadEvents_KeyUpEventHandler)(System.Delegate.Combine(this.keyUpEventHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.keyUpEventHandler = ((_DSpreadEvents_KeyUpEventHandler)(System.Delegate.Remove(this.keyUpEventHandler, value)));
            }
        }
        
        /// <summary>
        /// keyAscii is the only field copied back. For example, if e.keyAscii goes from 97 to 65
        /// during the raise, the control's keyAscii ends as 65.
        /// </summary>
        public event _DSpreadEvents_KeyPressEventHandler KeyPressEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.keyPressEventHandler = ((_DSpreadEvents_KeyPressEventHandler)(System.Delegate.Combine(this.keyPressEventHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.keyPressEventHandler = ((_DSpreadEvents_KeyPressEventHandler)(System.Delegate.Remove(this.keyPressEventHandler, value)));
            }
        }
        
        /// <summary>
        /// As with KeyUpEvent, keyCode is copied back to the control while shift is passed in only.
        /// </summary>
        public event _DSpreadEvents_KeyDownEventHandler KeyDownEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.keyDownEventHandler = ((_DSpreadEvents_KeyDownEventHandler)(System.Delegate.Combine(this.keyDownEventHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.keyDownEventHandler = ((_DSpreadEvents_KeyDownEventHandler)(System.Delegate.Remove(this.keyDownEventHandler, value)));
            }
        }
        
        /// <summary>
        /// e.data and e.allowedEffects are both written back into the control's ref arguments once
        /// the raise returns.
        /// </summary>
        public event _DSpreadEvents_OLEStartDragEventHandler OLEStartDrag {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.oleStartDragHandler = ((_DSpreadEvents_OLEStartDragEventHandler)(System.Delegate.Combine(this.oleStartDragHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.oleStartDragHandler = ((_DSpreadEvents_OLEStartDragEventHandler)(System.Delegate.Remove(this.oleStartDragHandler, value)));
            }
        }
        
        /// <summary>
        /// Both data and dataFormat return from the event object to the control.
        /// </summary>
        public event _DSpreadEvents_OLESetDataEventHandler OLESetData {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.oleSetDataHandler = ((_DSpreadEvents_OLESetDataEventHandler)(System.Delegate.Combine(this.oleSetDataHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.oleSetDataHandler = ((_DSpreadEvents_OLESetDataEventHandler)(System.Delegate.Remove(this.oleSetDataHandler, value)));
            }
        }
        
        /// <summary>
        /// effect and defaultCursors flow back. A false left in e.defaultCursors is handed back to
        /// the control as false.
        /// </summary>
        public event _DSpreadEvents_OLEGiveFeedbackEventHandler OLEGiveFeedback {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.oleGiveFeedbackHandler = ((_DSpreadEvents_OLEGiveFeedbackEventHandler)(System.Delegate.Combine(this.oleGiveFeedbackHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.oleGiveFeedbackHandler = ((_DSpreadEvents_OLEGiveFeedbackEventHandler)(System.Delegate.Remove(this.oleGiveFeedbackHandler, value)));
            }
        }
        
        /// <summary>
        /// The widest round trip in this class: all seven arguments, including x, y and state, are
        /// copied back from the event object.
        /// </summary>
        public event _DSpreadEvents_OLEDragOverEventHandler OLEDragOver {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.oleDragOverHandler = ((_DSpreadEvents_OLEDragOverEventHandler)(System.Delegate.Combine(this.oleDragOverHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.oleDragOverHandler = ((_DSpreadEvents_OLEDragOverEventHandler)(System.Delegate.Remove(this.oleDragOverHandler, value)));
            }
        }
        
        /// <summary>
        /// Six arguments are copied back, the same set as OLEDragOver without state.
        /// </summary>
        public event _DSpreadEvents_OLEDragDropEventHandler OLEDragDrop {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.oleDragDropHandler = ((_DSpreadEvents_OLEDragDropEventHandler)(System.Delegate.Combine(this.oleDragDropHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.oleDragDropHandler = ((_DSpreadEvents_OLEDragDropEventHandler)(System.Delegate.Remove(this.oleDragDropHandler, value)));
            }
        }
        
        /// <summary>
        /// Only effect is passed in, and it is the only value copied back.
        /// </summary>
        public event _DSpreadEvents_OLECompleteDragEventHandler OLECompleteDrag {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.oleCompleteDragHandler = ((_DSpreadEvents_OLECompleteDragEventHandler)(System.Delegate.Combine(this.oleCompleteDragHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.oleCompleteDragHandler = ((_DSpreadEvents_OLECompleteDragEventHandler)(System.Delegate.Remove(this.oleCompleteDragHandler, value)));
            }
        }
        
        /// <summary>
        /// Carries col and row by value, so nothing set on the event object returns to the control.
        /// </summary>
        public event _DSpreadEvents_EditChangeEventHandler EditChange {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.editChangeHandler = ((_DSpreadEvents_EditChangeEventHandler)(System.Delegate.Combine(this.editChangeHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.editChangeHandler = ((_DSpreadEvents_EditChangeEventHandler)(System.Delegate.Remove(this.editChangeHandler, value)));
            }
        }
        
        /// <summary>
        /// col and row are input only. multiLine, tipWidth, tipText and showTip return to the
        /// control, so if none is changed the control gets back the values it passed in.
        /// </summary>
        public event _DSpreadEvents_TextTipFetchEventHandler TextTipFetch {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.textTipFetchHandler = ((_DSpreadEvents_TextTipFetchEventHandler)(System.Delegate.Combine(this.textTipFetchHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.textTipFetchHandler = ((_DSpreadEvents_TextTipFetchEventHandler)(System.Delegate.Remove(this.textTipFetchHandler, value)));
            }
        }
        
        /// <summary>
        /// col and row by value, with no copy-back.
        /// </summary>
        public event _DSpreadEvents_ComboSelChangeEventHandler ComboSelChange {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.comboSelChangeHandler = ((_DSpreadEvents_ComboSelChangeEventHandler)(System.Delegate.Combine(this.comboSelChangeHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.comboSelChangeHandler = ((_DSpreadEvents_ComboSelChangeEventHandler)(System.Delegate.Remove(this.comboSelChangeHandler, value)));
            }
        }
        
        /// <summary>
        /// Input-only col and row, as with ComboSelChange.
        /// </summary>
        public event _DSpreadEvents_ComboDropDownEventHandler ComboDropDown {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.comboDropDownHandler = ((_DSpreadEvents_ComboDropDownEventHandler)(System.Delegate.Combine(this.comboDropDownHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.comboDropDownHandler = ((_DSpreadEvents_ComboDropDownEventHandler)(System.Delegate.Remove(this.comboDropDownHandler, value)));
            }
        }
        
        /// <summary>
        /// Adds selChange, a short passed by value, to col and row; nothing returns.
        /// </summary>
        public event _DSpreadEvents_ComboCloseUpEventHandler ComboCloseUp {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.comboCloseUpHandler = ((_DSpreadEvents_ComboCloseUpEventHandler)(System.Delegate.Combine(this.comboCloseUpHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.comboCloseUpHandler = ((_DSpreadEvents_ComboCloseUpEventHandler)(System.Delegate.Remove(this.comboCloseUpHandler, value)));
            }
        }
        
        /// <summary>
        /// text, printID and openMsgBox are input only. processed is the one value written back to
        /// the control.
        /// </summary>
        public event _DSpreadEvents_PrintMsgBoxEventHandler PrintMsgBox {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.printMsgBoxHandler = ((_DSpreadEvents_PrintMsgBoxEventHandler)(System.Delegate.Combine(this.printMsgBoxHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.printMsgBoxHandler = ((_DSpreadEvents_PrintMsgBoxEventHandler)(System.Delegate.Remove(this.printMsgBoxHandler, value)));
            }
        }
        
        /// <summary>
        /// row and rowsBeingCleared reach handlers by value, with no copy-back.
        /// </summary>
        public event _DSpreadEvents_VirtualClearDataEventHandler VirtualClearData {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.virtualClearDataHandler = ((_DSpreadEvents_VirtualClearDataEventHandler)(System.Delegate.Combine(this.virtualClearDataHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.virtualClearDataHandler = ((_DSpreadEvents_VirtualClearDataEventHandler)(System.Delegate.Remove(this.virtualClearDataHandler, value)));
            }
        }
        
        /// <summary>
        /// col and row by value; the multicaster forwards through RaiseOnUserFormulaEntered and
        /// returns nothing.
        /// </summary>
        public event _DSpreadEvents_UserFormulaEnteredEventHandler UserFormulaEntered {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.userFormulaEnteredHandler = ((_DSpreadEvents_UserFormulaEnteredEventHandler)(System.Delegate.Combine(this.userFormulaEnteredHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.userFormulaEnteredHandler = ((_DSpreadEvents_UserFormulaEnteredEventHandler)(System.Delegate.Remove(this.userFormulaEnteredHandler, value)));
            }
        }
        
        /// <summary>
        /// Reports the old and new top-left corner as four ints by value. A move from (1,1) to
        /// (3,5) arrives as oldLeft 1, oldTop 1, newLeft 3, newTop 5.
        /// </summary>
        public event _DSpreadEvents_TopLeftChangeEventHandler TopLeftChange {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.topLeftChangeHandler = ((_DSpreadEvents_TopLeftChangeEventHandler)(System.Delegate.Combine(this.topLeftChangeHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.topLeftChangeHandler = ((_DSpreadEvents_TopLeftChangeEventHandler)(System.Delegate.Remove(this.topLeftChangeHandler, value)));
            }
        }
        
        /// <summary>
        /// Six ints, the two corners of the block and the current cell, all by value.
        /// </summary>
        public event _DSpreadEvents_SelChangeEventHandler SelChange {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.selChangeHandler = ((_DSpreadEvents_SelChangeEventHandler)(System.Delegate.Combine(this.selChangeHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.selChangeHandler = ((_DSpreadEvents_SelChangeEventHandler)(System.Delegate.Remove(this.selChangeHandler, value)));
            }
        }
        
        /// <summary>
        /// row1 and row2 arrive by value; nothing flows back.
        /// </summary>
        public event _DSpreadEvents_RowHeightChangeEventHandler RowHeightChange {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.rowHeightChangeHandler = ((_DSpreadEvents_RowHeightChangeEventHandler)(System.Delegate.Combine(this.rowHeightChangeHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.rowHeightChangeHandler = ((_DSpreadEvents_RowHeightChangeEventHandler)(System.Delegate.Remove(this.rowHeightChangeHandler, value)));
            }
        }
        
        /// <summary>
        /// clickType, cell position and mouse position are all input only.
        /// </summary>
        public event _DSpreadEvents_RightClickEventHandler RightClick {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.rightClickHandler = ((_DSpreadEvents_RightClickEventHandler)(System.Delegate.Combine(this.rightClickHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.rightClickHandler = ((_DSpreadEvents_RightClickEventHandler)(System.Delegate.Remove(this.rightClickHandler, value)));
            }
        }
        
        /// <summary>
        /// rowsLoaded, atTop and atBottom are copied back to the control. row, rowsNeeded and
        /// direction are inputs only.
        /// </summary>
        public event _DSpreadEvents_QueryDataEventHandler QueryData {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.queryDataHandler = ((_DSpreadEvents_QueryDataEventHandler)(System.Delegate.Combine(this.queryDataHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.queryDataHandler = ((_DSpreadEvents_QueryDataEventHandler)(System.Delegate.Remove(this.queryDataHandler, value)));
            }
        }
        
        /// <summary>
        /// The cancel field of the event object is written back into the control's cancel argument
        /// after the raise.
        /// </summary>
        public event _DSpreadEvents_QueryAdvanceEventHandler QueryAdvance {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.queryAdvanceHandler = ((_DSpreadEvents_QueryAdvanceEventHandler)(System.Delegate.Combine(this.queryAdvanceHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.queryAdvanceHandler = ((_DSpreadEvents_QueryAdvanceEventHandler)(System.Delegate.Remove(this.queryAdvanceHandler, value)));
            }
        }
        
        /// <summary>
        /// abort is the single in-out value.
        /// </summary>
        public event _DSpreadEvents_PrintAbortEventHandler PrintAbort {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.printAbortHandler = ((_DSpreadEvents_PrintAbortEventHandler)(System.Delegate.Combine(this.printAbortHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.printAbortHandler = ((_DSpreadEvents_PrintAbortEventHandler)(System.Delegate.Remove(this.printAbortHandler, value)));
            }
        }
        
        /// <summary>
        /// Of seven arguments only cancel returns. newRowIsLast arrives as an int while rowWasLast
        /// is a bool.
        /// </summary>
        public event _DSpreadEvents_LeaveRowEventHandler LeaveRow {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.leaveRowHandler = ((_DSpreadEvents_LeaveRowEventHandler)(System.Delegate.Combine(this.leaveRowHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.leaveRowHandler = ((_DSpreadEvents_LeaveRowEventHandler)(System.Delegate.Remove(this.leaveRowHandler, value)));
            }
        }
        
        /// <summary>
        /// cancel returns; col, row, newCol and newRow are inputs only.
        /// </summary>
        public event _DSpreadEvents_LeaveCellEventHandler LeaveCell {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.leaveCellHandler = ((_DSpreadEvents_LeaveCellEventHandler)(System.Delegate.Combine(this.leaveCellHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.leaveCellHandler = ((_DSpreadEvents_LeaveCellEventHandler)(System.Delegate.Remove(this.leaveCellHandler, value)));
            }
        }
        
        /// <summary>
        /// row and rowIsLast by value, with no copy-back.
        /// </summary>
        public event _DSpreadEvents_EnterRowEventHandler EnterRow {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.enterRowHandler = ((_DSpreadEvents_EnterRowEventHandler)(System.Delegate.Combine(this.enterRowHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.enterRowHandler = ((_DSpreadEvents_EnterRowEventHandler)(System.Delegate.Remove(this.enterRowHandler, value)));
            }
        }
        
        /// <summary>
        /// Named with an Event suffix and raised through RaiseOnEditModeEvent; mode and changeMade
        /// are input only.
        /// </summary>
        public event _DSpreadEvents_EditModeEventHandler EditModeEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.editModeEventHandler = ((_DSpreadEvents_EditModeEventHandler)(System.Delegate.Combine(this.editModeEventHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.editModeEventHandler = ((_DSpreadEvents_EditModeEventHandler)(System.Delegate.Remove(this.editModeEventHandler, value)));
            }
        }
        
        /// <summary>
        /// col, row and the short editError arrive by value.
        /// </summary>
        public event _DSpreadEvents_EditErrorEventHandler EditError {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.editErrorHandler = ((_DSpreadEvents_EditErrorEventHandler)(System.Delegate.Combine(this.editErrorHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.editErrorHandler = ((_DSpreadEvents_EditErrorEventHandler)(System.Delegate.Remove(this.editErrorHandler, value)));
            }
        }
        
        /// <summary>
        /// hDC and the four rectangle edges arrive as ints by value, together with col, row and
        /// style.
        /// </summary>
        public event _DSpreadEvents_DrawItemEventHandler DrawItem {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.drawItemHandler = ((_DSpreadEvents_DrawItemEventHandler)(System.Delegate.Combine(this.drawItemHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.drawItemHandler = ((_DSpreadEvents_DrawItemEventHandler)(System.Delegate.Remove(this.drawItemHandler, value)));
            }
        }
        
        /// <summary>
        /// action, dataOnly and cancel return to the control. The eight coordinates and overwrite
        /// do not.
        /// </summary>
        public event _DSpreadEvents_DragDropBlockEventHandler DragDropBlock {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.dragDropBlockHandler = ((_DSpreadEvents_DragDropBlockEventHandler)(System.Delegate.Combine(this.dragDropBlockHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.dragDropBlockHandler = ((_DSpreadEvents_DragDropBlockEventHandler)(System.Delegate.Remove(this.dragDropBlockHandler, value)));
            }
        }
        
        /// <summary>
        /// col and row by value.
        /// </summary>
        public event _DSpreadEvents_DblClickEventHandler DblClick {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.dblClickHandler = ((_DSpreadEvents_DblClickEventHandler)(System.Delegate.Combine(this.dblClickHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.dblClickHandler = ((_DSpreadEvents_DblClickEventHandler)(System.Delegate.Remove(this.dblClickHandler, value)));
            }
        }
        
        /// <summary>
        /// cancel here is a short, not a bool, and it is the only value copied back.
        /// </summary>
        public event _DSpreadEvents_DataFillEventHandler DataFill {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.dataFillHandler = ((_DSpreadEvents_DataFillEventHandler)(System.Delegate.Combine(this.dataFillHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.dataFillHandler = ((_DSpreadEvents_DataFillEventHandler)(System.Delegate.Remove(this.dataFillHandler, value)));
            }
        }
        
        /// <summary>
        /// col, dataField and dataType by value, with nothing returned.
        /// </summary>
        public event _DSpreadEvents_DataColConfigEventHandler DataColConfig {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.dataColConfigHandler = ((_DSpreadEvents_DataColConfigEventHandler)(System.Delegate.Combine(this.dataColConfigHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.dataColConfigHandler = ((_DSpreadEvents_DataColConfigEventHandler)(System.Delegate.Remove(this.dataColConfigHandler, value)));
            }
        }
        
        /// <summary>
        /// status is the one value written back to the control.
        /// </summary>
        public event _DSpreadEvents_CustomFunctionEventHandler CustomFunction {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.customFunctionHandler = ((_DSpreadEvents_CustomFunctionEventHandler)(System.Delegate.Combine(this.customFunctionHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.customFunctionHandler = ((_DSpreadEvents_CustomFunctionEventHandler)(System.Delegate.Remove(this.customFunctionHandler, value)));
            }
        }
        
        /// <summary>
        /// col1 and col2 arrive by value.
        /// </summary>
        public event _DSpreadEvents_ColWidthChangeEventHandler ColWidthChange {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.colWidthChangeHandler = ((_DSpreadEvents_ColWidthChangeEventHandler)(System.Delegate.Combine(this.colWidthChangeHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.colWidthChangeHandler = ((_DSpreadEvents_ColWidthChangeEventHandler)(System.Delegate.Remove(this.colWidthChangeHandler, value)));
            }
        }
        
        /// <summary>
        /// The suffix keeps it apart from Control.Click. The multicaster's Click raises it through
        /// RaiseOnClickEvent.
        /// </summary>
        public event _DSpreadEvents_ClickEventHandler ClickEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.clickEventHandler = ((_DSpreadEvents_ClickEventHandler)(System.Delegate.Combine(this.clickEventHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.clickEventHandler = ((_DSpreadEvents_ClickEventHandler)(System.Delegate.Remove(this.clickEventHandler, value)));
            }
        }
        
        /// <summary>
        /// col and row by value, forwarded through RaiseOnChange.
        /// </summary>
        public event _DSpreadEvents_ChangeEventHandler Change {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.changeHandler = ((_DSpreadEvents_ChangeEventHandler)(System.Delegate.Combine(this.changeHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.changeHandler = ((_DSpreadEvents_ChangeEventHandler)(System.Delegate.Remove(this.changeHandler, value)));
            }
        }
        
        /// <summary>
        /// buttonDown is passed as a short by value, with col and row.
        /// </summary>
        public event _DSpreadEvents_ButtonClickedEventHandler ButtonClicked {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.buttonClickedHandler = ((_DSpreadEvents_ButtonClickedEventHandler)(System.Delegate.Combine(this.buttonClickedHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.buttonClickedHandler = ((_DSpreadEvents_ButtonClickedEventHandler)(System.Delegate.Remove(this.buttonClickedHandler, value)));
            }
        }
        
        /// <summary>
        /// The four block corners arrive by value and nothing flows back.
        /// </summary>
        public event _DSpreadEvents_BlockSelectedEventHandler BlockSelected {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.blockSelectedHandler = ((_DSpreadEvents_BlockSelectedEventHandler)(System.Delegate.Combine(this.blockSelectedHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.blockSelectedHandler = ((_DSpreadEvents_BlockSelectedEventHandler)(System.Delegate.Remove(this.blockSelectedHandler, value)));
            }
        }
        
        /// <summary>
        /// The class's default event. advanceNext reaches handlers by value only.
        /// </summary>
        public event _DSpreadEvents_AdvanceEventHandler Advance {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.advanceHandler = ((_DSpreadEvents_AdvanceEventHandler)(System.Delegate.Combine(this.advanceHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.advanceHandler = ((_DSpreadEvents_AdvanceEventHandler)(System.Delegate.Remove(this.advanceHandler, value)));
            }
        }
    }
    
    /// <summary>
    /// Handler shape for MouseUpEvent. Every multicaster method passes this.parent as sender, so
    /// sender is the AxvaSpread instance and e carries the arguments.
    /// </summary>
    public delegate void _DSpreadEvents_MouseUpEventHandler(object sender, _DSpreadEvents_MouseUpEvent e);
    
    public delegate void _DSpreadEvents_MouseMoveEventHandler(object sender, _DSpreadEvents_MouseMoveEvent e);
    
    public delegate void _DSpreadEvents_MouseDownEventHandler(object sender, _DSpreadEvents_MouseDownEvent e);
    
    public delegate void _DSpreadEvents_KeyUpEventHandler(object sender, _DSpreadEvents_KeyUpEvent e);
    
    public delegate void _DSpreadEvents_KeyPressEventHandler(object sender, _DSpreadEvents_KeyPressEvent e);
    
    public delegate void _DSpreadEvents_KeyDownEventHandler(object sender, _DSpreadEvents_KeyDownEvent e);
    
    /// <summary>
    /// Handler shape for OLEStartDrag. Fields of e that the multicaster copies back are how a
    /// handler answers the control.
    /// </summary>
    public delegate void _DSpreadEvents_OLEStartDragEventHandler(object sender, _DSpreadEvents_OLEStartDragEvent e);
    
    public delegate void _DSpreadEvents_OLESetDataEventHandler(object sender, _DSpreadEvents_OLESetDataEvent e);
    
    public delegate void _DSpreadEvents_OLEGiveFeedbackEventHandler(object sender, _DSpreadEvents_OLEGiveFeedbackEvent e);
    
    public delegate void _DSpreadEvents_OLEDragOverEventHandler(object sender, _DSpreadEvents_OLEDragOverEvent e);
    
    public delegate void _DSpreadEvents_OLEDragDropEventHandler(object sender, _DSpreadEvents_OLEDragDropEvent e);
    
    public delegate void _DSpreadEvents_OLECompleteDragEventHandler(object sender, _DSpreadEvents_OLECompleteDragEvent e);
    
    public delegate void _DSpreadEvents_EditChangeEventHandler(object sender, _DSpreadEvents_EditChangeEvent e);
    
    public delegate void _DSpreadEvents_TextTipFetchEventHandler(object sender, _DSpreadEvents_TextTipFetchEvent e);
    
    public delegate void _DSpreadEvents_ComboSelChangeEventHandler(object sender, _DSpreadEvents_ComboSelChangeEvent e);
    
    public delegate void _DSpreadEvents_ComboDropDownEventHandler(object sender, _DSpreadEvents_ComboDropDownEvent e);
    
    public delegate void _DSpreadEvents_ComboCloseUpEventHandler(object sender, _DSpreadEvents_ComboCloseUpEvent e);
    
    public delegate void _DSpreadEvents_PrintMsgBoxEventHandler(object sender, _DSpreadEvents_PrintMsgBoxEvent e);
    
    public delegate void _DSpreadEvents_VirtualClearDataEventHandler(object sender, _DSpreadEvents_VirtualClearDataEvent e);
    
    public delegate void _DSpreadEvents_UserFormulaEnteredEventHandler(object sender, _DSpreadEvents_UserFormulaEnteredEvent e);
    
    public delegate void _DSpreadEvents_TopLeftChangeEventHandler(object sender, _DSpreadEvents_TopLeftChangeEvent e);
    
    public delegate void _DSpreadEvents_SelChangeEventHandler(object sender, _DSpreadEvents_SelChangeEvent e);
    
    public delegate void _DSpreadEvents_RowHeightChangeEventHandler(object sender, _DSpreadEvents_RowHeightChangeEvent e);
    
    public delegate void _DSpreadEvents_RightClickEventHandler(object sender, _DSpreadEvents_RightClickEvent e);
    
    public delegate void _DSpreadEvents_QueryDataEventHandler(object sender, _DSpreadEvents_QueryDataEvent e);
    
    public delegate void _DSpreadEvents_QueryAdvanceEventHandler(object sender, _DSpreadEvents_QueryAdvanceEvent e);
    
    public delegate void _DSpreadEvents_PrintAbortEventHandler(object sender, _DSpreadEvents_PrintAbortEvent e);
    
    public delegate void _DSpreadEvents_LeaveRowEventHandler(object sender, _DSpreadEvents_LeaveRowEvent e);
    
    public delegate void _DSpreadEvents_LeaveCellEventHandler(object sender, _DSpreadEvents_LeaveCellEvent e);
    
    public delegate void _DSpreadEvents_EnterRowEventHandler(object sender, _DSpreadEvents_EnterRowEvent e);
    
    public delegate void _DSpreadEvents_EditModeEventHandler(object sender, _DSpreadEvents_EditModeEvent e);
    
    public delegate void _DSpreadEvents_EditErrorEventHandler(object sender, _DSpreadEvents_EditErrorEvent e);
    
    public delegate void _DSpreadEvents_DrawItemEventHandler(object sender, _DSpreadEvents_DrawItemEvent e);
    
    public delegate void _DSpreadEvents_DragDropBlockEventHandler(object sender, _DSpreadEvents_DragDropBlockEvent e);
    
    public delegate void _DSpreadEvents_DblClickEventHandler(object sender, _DSpreadEvents_DblClickEvent e);
    
    public delegate void _DSpreadEvents_DataFillEventHandler(object sender, _DSpreadEvents_DataFillEvent e);
    
    public delegate void _DSpreadEvents_DataColConfigEventHandler(object sender, _DSpreadEvents_DataColConfigEvent e);
    
    public delegate void _DSpreadEvents_CustomFunctionEventHandler(object sender, _DSpreadEvents_CustomFunctionEvent e);
    
    public delegate void _DSpreadEvents_ColWidthChangeEventHandler(object sender, _DSpreadEvents_ColWidthChangeEvent e);
    
    public delegate void _DSpreadEvents_ClickEventHandler(object sender, _DSpreadEvents_ClickEvent e);
    
    public delegate void _DSpreadEvents_ChangeEventHandler(object sender, _DSpreadEvents_ChangeEvent e);
    
    public delegate void _DSpreadEvents_ButtonClickedEventHandler(object sender, _DSpreadEvents_ButtonClickedEvent e);
    
    public delegate void _DSpreadEvents_BlockSelectedEventHandler(object sender, _DSpreadEvents_BlockSelectedEvent e);
    
    /// <summary>
    /// Handler shape for Advance, with the same sender-plus-event-object layout as every delegate
    /// above.
    /// </summary>
    public delegate void _DSpreadEvents_AdvanceEventHandler(object sender, _DSpreadEvents_AdvanceEvent e);
    
    /// <summary>
    /// ClassInterfaceType.None gives the multicaster no automatic class interface. COM sees it only
    /// through the interfaces it implements, here RalraNo._DSpreadEvents.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxvaSpreadEventMulticaster : RalraNo._DSpreadEvents {
        
        /// <summary>
        /// Receiver of every forwarded event, assigned only by the constructor. If it were null,
        /// each method would throw NullReferenceException at its RaiseOn call.
        /// </summary>
        private AxvaSpread parent;
        
        /// <summary>
        /// Stores the host that all event calls are routed back to.
        /// </summary>
        public AxvaSpreadEventMulticaster(AxvaSpread parent) {
            this.parent = parent;
        }
        
        /// <summary>
        /// Wraps the four by-value arguments and forwards them. Nothing is passed by reference, so
        /// nothing is copied back.
        /// </summary>
        public virtual void MouseUp(short button, short shift, int x, int y) {
            _DSpreadEvents_MouseUpEvent mouseUpEvent = new _DSpreadEvents_MouseUpEvent(button, shift, x, y);
            this.parent.RaiseOnMouseUpEvent(this.parent, mouseUpEvent);
        }
        
        /// <summary>
        /// Same shape as MouseUp, raised through RaiseOnMouseMoveEvent.
        /// </summary>
        public virtual void MouseMove(short button, short shift, int x, int y) {
            _DSpreadEvents_MouseMoveEvent mouseMoveEvent = new _DSpreadEvents_MouseMoveEvent(button, shift, x, y);
            this.parent.RaiseOnMouseMoveEvent(this.parent, mouseMoveEvent);
        }
        
        /// <summary>
        /// Same shape again, raised through RaiseOnMouseDownEvent.
        /// </summary>
        public virtual void MouseDown(short button, short shift, int x, int y) {
            _DSpreadEvents_MouseDownEvent mouseDownEvent = new _DSpreadEvents_MouseDownEvent(button, shift, x, y);
            this.parent.RaiseOnMouseDownEvent(this.parent, mouseDownEvent);
        }
        
        /// <summary>
        /// The ref keyCode is copied into the event object, the parent raises the event, and then
        /// e.keyCode is written back. The write must come after the raise, or any change made
        /// during it would be lost.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift) {
            _DSpreadEvents_KeyUpEvent keyUpEvent = new _DSpreadEvents_KeyUpEvent(keyCode, shift);
            this.parent.RaiseOnKeyUpEvent(this.parent, keyUpEvent);
            // Copy-back step. If e.keyCode is 0 after the raise, the control's keyCode becomes 0.
            keyCode = keyUpEvent.keyCode;
        }
        
        /// <summary>
        /// Only keyAscii is passed, and only keyAscii returns.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii) {
            _DSpreadEvents_KeyPressEvent keyPressEvent = new _DSpreadEvents_KeyPressEvent(keyAscii);
            this.parent.RaiseOnKeyPressEvent(this.parent, keyPressEvent);
            // Writes back whatever keyAscii the event object holds after the raise, unchanged or
            // not.
            keyAscii = keyPressEvent.keyAscii;
        }
        
        /// <summary>
        /// Mirrors KeyUp. shift is input only and keyCode is copied back.
        /// </summary>
        public virtual void KeyDown(ref short keyCode, short shift) {
            _DSpreadEvents_KeyDownEvent keyDownEvent = new _DSpreadEvents_KeyDownEvent(keyCode, shift);
            this.parent.RaiseOnKeyDownEvent(this.parent, keyDownEvent);
            keyCode = keyDownEvent.keyCode;
        }
        
        /// <summary>
        /// data is an object reference. If e.data holds a different fpDataObject after the raise,
        /// the control's data argument is replaced with it.
        /// </summary>
        public virtual void OLEStartDrag(ref RalraNo.fpDataObject data, ref int allowedEffects) {
            _DSpreadEvents_OLEStartDragEvent oLEStartDragEvent = new _DSpreadEvents_OLEStartDragEvent(data, allowedEffects);
            this.parent.RaiseOnOLEStartDrag(this.parent, oLEStartDragEvent);
            data = oLEStartDragEvent.data;
            // allowedEffects is copied back as an int. A changed flag value in e.allowedEffects
            // reaches the control unchanged.
            allowedEffects = oLEStartDragEvent.allowedEffects;
        }
        
        /// <summary>
        /// data and dataFormat go into the event object and both return afterwards.
        /// </summary>
        public virtual void OLESetData(ref RalraNo.fpDataObject data, ref short dataFormat) {
            _DSpreadEvents_OLESetDataEvent oLESetDataEvent = new _DSpreadEvents_OLESetDataEvent(data, dataFormat);
            this.parent.RaiseOnOLESetData(this.parent, oLESetDataEvent);
            data = oLESetDataEvent.data;
            dataFormat = oLESetDataEvent.dataFormat;
        }
        
        /// <summary>
        /// effect and defaultCursors round-trip through the event object.
        /// </summary>
        public virtual void OLEGiveFeedback(ref int effect, ref bool defaultCursors) {
            _DSpreadEvents_OLEGiveFeedbackEvent oLEGiveFeedbackEvent = new _DSpreadEvents_OLEGiveFeedbackEvent(effect, defaultCursors);
            this.parent.RaiseOnOLEGiveFeedback(this.parent, oLEGiveFeedbackEvent);
            effect = oLEGiveFeedbackEvent.effect;
            defaultCursors = oLEGiveFeedbackEvent.defaultCursors;
        }
        
        /// <summary>
        /// All seven ref values are copied into the event object, then all seven are copied back. A
        /// change to e.x or e.state reaches the control just as a change to e.effect does.
        /// </summary>
        public virtual void OLEDragOver(ref RalraNo.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state) {
            _DSpreadEvents_OLEDragOverEvent oLEDragOverEvent = new _DSpreadEvents_OLEDragOverEvent(data, effect, button, shift, x, y, state);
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
        /// Same round trip as OLEDragOver for six values, without state.
        /// </summary>
        public virtual void OLEDragDrop(ref RalraNo.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y) {
            _DSpreadEvents_OLEDragDropEvent oLEDragDropEvent = new _DSpreadEvents_OLEDragDropEvent(data, effect, button, shift, x, y);
            this.parent.RaiseOnOLEDragDrop(this.parent, oLEDragDropEvent);
            data = oLEDragDropEvent.data;
            effect = oLEDragDropEvent.effect;
            button = oLEDragDropEvent.button;
            shift = oLEDragDropEvent.shift;
            x = oLEDragDropEvent.x;
            y = oLEDragDropEvent.y;
        }
        
        /// <summary>
        /// The single ref effect round-trips.
        /// </summary>
        public virtual void OLECompleteDrag(ref int effect) {
            _DSpreadEvents_OLECompleteDragEvent oLECompleteDragEvent = new _DSpreadEvents_OLECompleteDragEvent(effect);
            this.parent.RaiseOnOLECompleteDrag(this.parent, oLECompleteDragEvent);
            effect = oLECompleteDragEvent.effect;
        }
        
        /// <summary>
        /// col and row are wrapped and forwarded with no copy-back.
        /// </summary>
        public virtual void EditChange(int col, int row) {
            _DSpreadEvents_EditChangeEvent editChangeEvent = new _DSpreadEvents_EditChangeEvent(col, row);
            this.parent.RaiseOnEditChange(this.parent, editChangeEvent);
        }
        
        /// <summary>
        /// col and row go in by value, and the four ref arguments round-trip. If e.showTip is false
        /// and e.tipText holds a new string after the raise, both reach the control.
        /// </summary>
        public virtual void TextTipFetch(int col, int row, ref short multiLine, ref int tipWidth, ref string tipText, ref bool showTip) {
            _DSpreadEvents_TextTipFetchEvent textTipFetchEvent = new _DSpreadEvents_TextTipFetchEvent(col, row, multiLine, tipWidth, tipText, showTip);
            this.parent.RaiseOnTextTipFetch(this.parent, textTipFetchEvent);
            multiLine = textTipFetchEvent.multiLine;
            tipWidth = textTipFetchEvent.tipWidth;
            tipText = textTipFetchEvent.tipText;
            showTip = textTipFetchEvent.showTip;
        }
        
        /// <summary>
        /// Input-only col and row, forwarded through RaiseOnComboSelChange.
        /// </summary>
        public virtual void ComboSelChange(int col, int row) {
            _DSpreadEvents_ComboSelChangeEvent comboSelChangeEvent = new _DSpreadEvents_ComboSelChangeEvent(col, row);
            this.parent.RaiseOnComboSelChange(this.parent, comboSelChangeEvent);
        }
        
        /// <summary>
        /// Input-only col and row, forwarded through RaiseOnComboDropDown.
        /// </summary>
        public virtual void ComboDropDown(int col, int row) {
            _DSpreadEvents_ComboDropDownEvent comboDropDownEvent = new _DSpreadEvents_ComboDropDownEvent(col, row);
            this.parent.RaiseOnComboDropDown(this.parent, comboDropDownEvent);
        }
        
        /// <summary>
        /// col, row and selChange by value; nothing returns.
        /// </summary>
        public virtual void ComboCloseUp(int col, int row, short selChange) {
            _DSpreadEvents_ComboCloseUpEvent comboCloseUpEvent = new _DSpreadEvents_ComboCloseUpEvent(col, row, selChange);
            this.parent.RaiseOnComboCloseUp(this.parent, comboCloseUpEvent);
        }
        
        /// <summary>
        /// Three inputs plus the ref processed, which alone is copied back.
        /// </summary>
        public virtual void PrintMsgBox(string text, int printID, bool openMsgBox, ref bool processed) {
            _DSpreadEvents_PrintMsgBoxEvent printMsgBoxEvent = new _DSpreadEvents_PrintMsgBoxEvent(text, printID, openMsgBox, processed);
            this.parent.RaiseOnPrintMsgBox(this.parent, printMsgBoxEvent);
            processed = printMsgBoxEvent.processed;
        }
        
        /// <summary>
        /// Forwards row and rowsBeingCleared with no copy-back.
        /// </summary>
        public virtual void VirtualClearData(int row, int rowsBeingCleared) {
            _DSpreadEvents_VirtualClearDataEvent virtualClearDataEvent = new _DSpreadEvents_VirtualClearDataEvent(row, rowsBeingCleared);
            this.parent.RaiseOnVirtualClearData(this.parent, virtualClearDataEvent);
        }
        
        /// <summary>
        /// Forwards col and row through RaiseOnUserFormulaEntered.
        /// </summary>
        public virtual void UserFormulaEntered(int col, int row) {
            _DSpreadEvents_UserFormulaEnteredEvent userFormulaEnteredEvent = new _DSpreadEvents_UserFormulaEnteredEvent(col, row);
            this.parent.RaiseOnUserFormulaEntered(this.parent, userFormulaEnteredEvent);
        }
        
        /// <summary>
        /// The four corner values are wrapped in their original order and forwarded.
        /// </summary>
        public virtual void TopLeftChange(int oldLeft, int oldTop, int newLeft, int newTop) {
            _DSpreadEvents_TopLeftChangeEvent topLeftChangeEvent = new _DSpreadEvents_TopLeftChangeEvent(oldLeft, oldTop, newLeft, newTop);
            this.parent.RaiseOnTopLeftChange(this.parent, topLeftChangeEvent);
        }
        
        /// <summary>
        /// The six selection ints are wrapped and forwarded; nothing flows back.
        /// </summary>
        public virtual void SelChange(int blockCol, int blockRow, int blockCol2, int blockRow2, int curCol, int curRow) {
            _DSpreadEvents_SelChangeEvent selChangeEvent = new _DSpreadEvents_SelChangeEvent(blockCol, blockRow, blockCol2, blockRow2, curCol, curRow);
            this.parent.RaiseOnSelChange(this.parent, selChangeEvent);
        }
        
        /// <summary>
        /// row1 and row2 are wrapped and forwarded.
        /// </summary>
        public virtual void RowHeightChange(int row1, int row2) {
            _DSpreadEvents_RowHeightChangeEvent rowHeightChangeEvent = new _DSpreadEvents_RowHeightChangeEvent(row1, row2);
            this.parent.RaiseOnRowHeightChange(this.parent, rowHeightChangeEvent);
        }
        
        /// <summary>
        /// clickType, col, row, mouseX and mouseY are forwarded by value.
        /// </summary>
        public virtual void RightClick(short clickType, int col, int row, int mouseX, int mouseY) {
            _DSpreadEvents_RightClickEvent rightClickEvent = new _DSpreadEvents_RightClickEvent(clickType, col, row, mouseX, mouseY);
            this.parent.RaiseOnRightClick(this.parent, rightClickEvent);
        }
        
        /// <summary>
        /// row, rowsNeeded and direction are inputs. rowsLoaded, atTop and atBottom round-trip, so
        /// the control gets back whatever the event object holds for them after the raise.
        /// </summary>
        public virtual void QueryData(int row, int rowsNeeded, ref int rowsLoaded, short direction, ref bool atTop, ref bool atBottom) {
            _DSpreadEvents_QueryDataEvent queryDataEvent = new _DSpreadEvents_QueryDataEvent(row, rowsNeeded, rowsLoaded, direction, atTop, atBottom);
            this.parent.RaiseOnQueryData(this.parent, queryDataEvent);
            rowsLoaded = queryDataEvent.rowsLoaded;
            atTop = queryDataEvent.atTop;
            atBottom = queryDataEvent.atBottom;
        }
        
        /// <summary>
        /// cancel starts as the control's value. If e.cancel is left untouched, that same value is
        /// written back.
        /// </summary>
        public virtual void QueryAdvance(bool advanceNext, ref bool cancel) {
            _DSpreadEvents_QueryAdvanceEvent queryAdvanceEvent = new _DSpreadEvents_QueryAdvanceEvent(advanceNext, cancel);
            this.parent.RaiseOnQueryAdvance(this.parent, queryAdvanceEvent);
            cancel = queryAdvanceEvent.cancel;
        }
        
        /// <summary>
        /// abort round-trips exactly like QueryAdvance's cancel.
        /// </summary>
        public virtual void PrintAbort(ref bool abort) {
            _DSpreadEvents_PrintAbortEvent printAbortEvent = new _DSpreadEvents_PrintAbortEvent(abort);
            this.parent.RaiseOnPrintAbort(this.parent, printAbortEvent);
            abort = printAbortEvent.abort;
        }
        
        /// <summary>
        /// Seven inputs are wrapped, and only cancel is copied back after RaiseOnLeaveRow.
        /// </summary>
        public virtual void LeaveRow(int row, bool rowWasLast, bool rowChanged, bool allCellsHaveData, int newRow, int newRowIsLast, ref bool cancel) {
            _DSpreadEvents_LeaveRowEvent leaveRowEvent = new _DSpreadEvents_LeaveRowEvent(row, rowWasLast, rowChanged, allCellsHaveData, newRow, newRowIsLast, cancel);
            this.parent.RaiseOnLeaveRow(this.parent, leaveRowEvent);
            cancel = leaveRowEvent.cancel;
        }
        
        /// <summary>
        /// Four positions are inputs, and cancel is the single value returned.
        /// </summary>
        public virtual void LeaveCell(int col, int row, int newCol, int newRow, ref bool cancel) {
            _DSpreadEvents_LeaveCellEvent leaveCellEvent = new _DSpreadEvents_LeaveCellEvent(col, row, newCol, newRow, cancel);
            this.parent.RaiseOnLeaveCell(this.parent, leaveCellEvent);
            cancel = leaveCellEvent.cancel;
        }
        
        /// <summary>
        /// row and rowIsLast are forwarded by value.
        /// </summary>
        public virtual void EnterRow(int row, int rowIsLast) {
            _DSpreadEvents_EnterRowEvent enterRowEvent = new _DSpreadEvents_EnterRowEvent(row, rowIsLast);
            this.parent.RaiseOnEnterRow(this.parent, enterRowEvent);
        }
        
        /// <summary>
        /// mode and changeMade are passed by value only, raised through RaiseOnEditModeEvent.
        /// </summary>
        public virtual void EditMode(int col, int row, short mode, bool changeMade) {
            _DSpreadEvents_EditModeEvent editModeEvent = new _DSpreadEvents_EditModeEvent(col, row, mode, changeMade);
            this.parent.RaiseOnEditModeEvent(this.parent, editModeEvent);
        }
        
        /// <summary>
        /// col, row and editError are forwarded with no copy-back.
        /// </summary>
        public virtual void EditError(int col, int row, short editError) {
            _DSpreadEvents_EditErrorEvent editErrorEvent = new _DSpreadEvents_EditErrorEvent(col, row, editError);
            this.parent.RaiseOnEditError(this.parent, editErrorEvent);
        }
        
        /// <summary>
        /// The device context and rectangle arrive as ints and are forwarded unchanged.
        /// </summary>
        public virtual void DrawItem(int col, int row, int hDC, int left, int top, int right, int bottom, int style) {
            _DSpreadEvents_DrawItemEvent drawItemEvent = new _DSpreadEvents_DrawItemEvent(col, row, hDC, left, top, right, bottom, style);
            this.parent.RaiseOnDrawItem(this.parent, drawItemEvent);
        }
        
        /// <summary>
        /// Twelve arguments are wrapped. Only action, dataOnly and cancel are written back, in that
        /// order, after RaiseOnDragDropBlock returns.
        /// </summary>
        public virtual void DragDropBlock(int col, int row, int col2, int row2, int newCol, int newRow, int newCol2, int newRow2, bool overwrite, ref short action, ref bool dataOnly, ref bool cancel) {
            _DSpreadEvents_DragDropBlockEvent dragDropBlockEvent = new _DSpreadEvents_DragDropBlockEvent(col, row, col2, row2, newCol, newRow, newCol2, newRow2, overwrite, action, dataOnly, cancel);
            this.parent.RaiseOnDragDropBlock(this.parent, dragDropBlockEvent);
            action = dragDropBlockEvent.action;
            dataOnly = dragDropBlockEvent.dataOnly;
            cancel = dragDropBlockEvent.cancel;
        }
        
        public virtual void DblClick(int col, int row) {
            _DSpreadEvents_DblClickEvent dblClickEvent = new _DSpreadEvents_DblClickEvent(col, row);
            this.parent.RaiseOnDblClick(this.parent, dblClickEvent);
        }
        
        /// <summary>
        /// The short cancel is the only value written back to the control.
        /// </summary>
        public virtual void DataFill(int col, int row, short dataType, short fGetData, ref short cancel) {
            _DSpreadEvents_DataFillEvent dataFillEvent = new _DSpreadEvents_DataFillEvent(col, row, dataType, fGetData, cancel);
            this.parent.RaiseOnDataFill(this.parent, dataFillEvent);
            cancel = dataFillEvent.cancel;
        }
        
        /// <summary>
        /// col, dataField and dataType are forwarded by value.
        /// </summary>
        public virtual void DataColConfig(int col, string dataField, short dataType) {
            _DSpreadEvents_DataColConfigEvent dataColConfigEvent = new _DSpreadEvents_DataColConfigEvent(col, dataField, dataType);
            this.parent.RaiseOnDataColConfig(this.parent, dataColConfigEvent);
        }
        
        /// <summary>
        /// functionName, parameterCnt, col and row go in, and status comes back from the event
        /// object.
        /// </summary>
        public virtual void CustomFunction(string functionName, short parameterCnt, int col, int row, ref short status) {
            _DSpreadEvents_CustomFunctionEvent customFunctionEvent = new _DSpreadEvents_CustomFunctionEvent(functionName, parameterCnt, col, row, status);
            this.parent.RaiseOnCustomFunction(this.parent, customFunctionEvent);
            status = customFunctionEvent.status;
        }
        
        /// <summary>
        /// col1 and col2 are forwarded by value.
        /// </summary>
        public virtual void ColWidthChange(int col1, int col2) {
            _DSpreadEvents_ColWidthChangeEvent colWidthChangeEvent = new _DSpreadEvents_ColWidthChangeEvent(col1, col2);
            this.parent.RaiseOnColWidthChange(this.parent, colWidthChangeEvent);
        }
        
        /// <summary>
        /// Raised through RaiseOnClickEvent, matching the suffixed ClickEvent on the host.
        /// </summary>
        public virtual void Click(int col, int row) {
            _DSpreadEvents_ClickEvent clickEvent = new _DSpreadEvents_ClickEvent(col, row);
            this.parent.RaiseOnClickEvent(this.parent, clickEvent);
        }
        
        /// <summary>
        /// col and row are forwarded through RaiseOnChange.
        /// </summary>
        public virtual void Change(int col, int row) {
            _DSpreadEvents_ChangeEvent changeEvent = new _DSpreadEvents_ChangeEvent(col, row);
            this.parent.RaiseOnChange(this.parent, changeEvent);
        }
        
        /// <summary>
        /// col, row and buttonDown are forwarded by value.
        /// </summary>
        public virtual void ButtonClicked(int col, int row, short buttonDown) {
            _DSpreadEvents_ButtonClickedEvent buttonClickedEvent = new _DSpreadEvents_ButtonClickedEvent(col, row, buttonDown);
            this.parent.RaiseOnButtonClicked(this.parent, buttonClickedEvent);
        }
        
        /// <summary>
        /// The four block corners are wrapped and forwarded.
        /// </summary>
        public virtual void BlockSelected(int blockCol, int blockRow, int blockCol2, int blockRow2) {
            _DSpreadEvents_BlockSelectedEvent blockSelectedEvent = new _DSpreadEvents_BlockSelectedEvent(blockCol, blockRow, blockCol2, blockRow2);
            this.parent.RaiseOnBlockSelected(this.parent, blockSelectedEvent);
        }
        
        /// <summary>
        /// advanceNext is the only argument, and nothing is copied back.
        /// </summary>
        public virtual void Advance(bool advanceNext) {
            _DSpreadEvents_AdvanceEvent advanceEvent = new _DSpreadEvents_AdvanceEvent(advanceNext);
            this.parent.RaiseOnAdvance(this.parent, advanceEvent);
        }
    }
}
