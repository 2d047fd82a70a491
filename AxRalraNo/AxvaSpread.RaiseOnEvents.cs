/*
 * Forwards events from a spreadsheet ActiveX control to .NET subscribers and defines the argument
 * objects that travel with those events. Each RaiseOn method reads one handler field of the
 * AxHost-derived control and, if it is non-null, calls it with the sender and argument object it
 * was given. With no subscriber the call does nothing. The argument classes are plain containers
 * whose constructors copy each parameter into a same-named public field. Every handler in a
 * multicast chain receives the same instance, so a value one handler writes is what later handlers
 * see, and it is what the caller sees after the call returns.
 */
namespace AxRalraNo
{
    public partial class AxvaSpread : global::System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Passes the key-press argument to the attached handler. Neither sender nor e is checked,
        /// so a null e reaches handlers unchanged, and any null dereference happens inside them.
        /// </summary>
        internal void RaiseOnKeyPressEvent(object sender, _DSpreadEvents_KeyPressEvent e)
        {
            // Reading the field once into a local makes the null test and the call use the same
            // delegate. If the field is cleared between the two steps, the call still cannot
            // become a null invocation.
            _DSpreadEvents_KeyPressEventHandler keyPressEvent = this.keyPressEventHandler;
            // With no subscriber the method returns without effect, so callers can raise
            // unconditionally.
            if ((keyPressEvent != null))
            {
                // For a multicast delegate, each attached handler runs in subscription order with
                // the same e. If one throws, the exception leaves this method and the handlers
                // after it do not run.
                keyPressEvent(sender, e);
            }
        }
        internal void RaiseOnKeyDownEvent(object sender, _DSpreadEvents_KeyDownEvent e)
        {
            // Handlers may assign keyCode or shift on e. Because e is a class instance, the caller
            // sees those assignments after this returns.
            _DSpreadEvents_KeyDownEventHandler keyDownEvent = this.keyDownEventHandler;
            if ((keyDownEvent != null))
            {
                keyDownEvent(sender, e);
            }
        }
        /// <summary>
        /// The drag raisers below use the same snapshot-then-invoke order. Each takes its own
        /// argument type, so a handler method written for one phase's argument does not convert to
        /// another phase's delegate type.
        /// </summary>
        internal void RaiseOnOLEStartDrag(object sender, _DSpreadEvents_OLEStartDragEvent e)
        {
            _DSpreadEvents_OLEStartDragEventHandler oleStartDragHandler = this.oleStartDragHandler;
            if ((oleStartDragHandler != null))
            {
                // A handler can change allowedEffects on e. The new value is what any later
                // handler and the caller read.
                oleStartDragHandler(sender, e);
            }
        }
        internal void RaiseOnOLESetData(object sender, _DSpreadEvents_OLESetDataEvent e)
        {
            _DSpreadEvents_OLESetDataEventHandler oleSetDataHandler = this.oleSetDataHandler;
            if ((oleSetDataHandler != null))
            {
                // dataFormat arrives as a short and is forwarded untouched; any interpretation is
                // left to the handler.
                oleSetDataHandler(sender, e);
            }
        }
        /// <summary>
        /// The method returns void, so the only way a handler's choice comes back is by writing
        /// effect or defaultCursors on e.
        /// </summary>
        internal void RaiseOnOLEGiveFeedback(object sender, _DSpreadEvents_OLEGiveFeedbackEvent e)
        {
            _DSpreadEvents_OLEGiveFeedbackEventHandler oleGiveFeedbackHandler = this.oleGiveFeedbackHandler;
            if ((oleGiveFeedbackHandler != null))
            {
                oleGiveFeedbackHandler(sender, e);
            }
        }
        /// <summary>
        /// Coordinates in this argument are floats, unlike the int coordinates of the mouse
        /// argument classes, and they pass through without conversion.
        /// </summary>
        internal void RaiseOnOLEDragOver(object sender, _DSpreadEvents_OLEDragOverEvent e)
        {
            _DSpreadEvents_OLEDragOverEventHandler oleDragOverHandler = this.oleDragOverHandler;
            if ((oleDragOverHandler != null))
            {
                oleDragOverHandler(sender, e);
            }
        }
        /// <summary>
        /// Carries the same data, effect, button, shift and coordinates as drag-over, but without
        /// state.
        /// </summary>
        internal void RaiseOnOLEDragDrop(object sender, _DSpreadEvents_OLEDragDropEvent e)
        {
            _DSpreadEvents_OLEDragDropEventHandler oleDragDropHandler = this.oleDragDropHandler;
            if ((oleDragDropHandler != null))
            {
                oleDragDropHandler(sender, e);
            }
        }
        /// <summary>
        /// The argument holds a single int effect, which the handler may read or overwrite before
        /// the call returns.
        /// </summary>
        internal void RaiseOnOLECompleteDrag(object sender, _DSpreadEvents_OLECompleteDragEvent e)
        {
            _DSpreadEvents_OLECompleteDragEventHandler oleCompleteDragHandler = this.oleCompleteDragHandler;
            if ((oleCompleteDragHandler != null))
            {
                oleCompleteDragHandler(sender, e);
            }
        }
        /// <summary>
        /// Reports a cell by col and row. Several argument classes below share this two-int shape,
        /// but each is a distinct type, so their handlers are not interchangeable.
        /// </summary>
        internal void RaiseOnEditChange(object sender, _DSpreadEvents_EditChangeEvent e)
        {
            _DSpreadEvents_EditChangeEventHandler editChange = this.editChangeHandler;
            if ((editChange != null))
            {
                editChange(sender, e);
            }
        }
        /// <summary>
        /// The argument holds writable tipText, tipWidth, multiLine and showTip alongside the cell
        /// position. Assignments a handler makes stay on the e the caller passed in.
        /// </summary>
        internal void RaiseOnTextTipFetch(object sender, _DSpreadEvents_TextTipFetchEvent e)
        {
            _DSpreadEvents_TextTipFetchEventHandler textTipFetch = this.textTipFetchHandler;
            if ((textTipFetch != null))
            {
                textTipFetch(sender, e);
            }
        }
        /// <summary>
        /// If two handlers are attached, both see the same col and row, and the first may alter
        /// them before the second runs.
        /// </summary>
        internal void RaiseOnComboSelChange(object sender, _DSpreadEvents_ComboSelChangeEvent e)
        {
            _DSpreadEvents_ComboSelChangeEventHandler comboSelChange = this.comboSelChangeHandler;
            if ((comboSelChange != null))
            {
                comboSelChange(sender, e);
            }
        }
        internal void RaiseOnComboDropDown(object sender, _DSpreadEvents_ComboDropDownEvent e)
        {
            _DSpreadEvents_ComboDropDownEventHandler comboDropDown = this.comboDropDownHandler;
            if ((comboDropDown != null))
            {
                comboDropDown(sender, e);
            }
        }
        /// <summary>
        /// selChange on e is a short, not a bool, so handlers receive whatever numeric value the
        /// caller placed there.
        /// </summary>
        internal void RaiseOnComboCloseUp(object sender, _DSpreadEvents_ComboCloseUpEvent e)
        {
            _DSpreadEvents_ComboCloseUpEventHandler comboCloseUp = this.comboCloseUpHandler;
            if ((comboCloseUp != null))
            {
                comboCloseUp(sender, e);
            }
        }
        /// <summary>
        /// Because processed and openMsgBox are fields on a shared instance, a handler that sets
        /// processed to true makes that visible to later handlers in the chain and to the caller.
        /// </summary>
        internal void RaiseOnPrintMsgBox(object sender, _DSpreadEvents_PrintMsgBoxEvent e)
        {
            _DSpreadEvents_PrintMsgBoxEventHandler printMsgBox = this.printMsgBoxHandler;
            if ((printMsgBox != null))
            {
                printMsgBox(sender, e);
            }
        }
        /// <summary>
        /// Passes row and rowsBeingCleared exactly as given. No bound or sign check happens here,
        /// so a zero or negative count reaches handlers unchanged.
        /// </summary>
        internal void RaiseOnVirtualClearData(object sender, _DSpreadEvents_VirtualClearDataEvent e)
        {
            _DSpreadEvents_VirtualClearDataEventHandler virtualClearData = this.virtualClearDataHandler;
            if ((virtualClearData != null))
            {
                virtualClearData(sender, e);
            }
        }
        internal void RaiseOnUserFormulaEntered(object sender, _DSpreadEvents_UserFormulaEnteredEvent e)
        {
            _DSpreadEvents_UserFormulaEnteredEventHandler userFormulaEntered = this.userFormulaEnteredHandler;
            if ((userFormulaEntered != null))
            {
                userFormulaEntered(sender, e);
            }
        }
        /// <summary>
        /// Both the old and new values travel in one object, so handlers need no stored state to
        /// compare them.
        /// </summary>
        internal void RaiseOnTopLeftChange(object sender, _DSpreadEvents_TopLeftChangeEvent e)
        {
            _DSpreadEvents_TopLeftChangeEventHandler topLeftChange = this.topLeftChangeHandler;
            if ((topLeftChange != null))
            {
                topLeftChange(sender, e);
            }
        }
        /// <summary>
        /// Carries a block given by two corners plus a current cell. The raiser neither reorders
        /// nor validates them.
        /// </summary>
        internal void RaiseOnSelChange(object sender, _DSpreadEvents_SelChangeEvent e)
        {
            _DSpreadEvents_SelChangeEventHandler selChange = this.selChangeHandler;
            if ((selChange != null))
            {
                selChange(sender, e);
            }
        }
        internal void RaiseOnRowHeightChange(object sender, _DSpreadEvents_RowHeightChangeEvent e)
        {
            _DSpreadEvents_RowHeightChangeEventHandler rowHeightChange = this.rowHeightChangeHandler;
            if ((rowHeightChange != null))
            {
                rowHeightChange(sender, e);
            }
        }
        /// <summary>
        /// clickType is a short, and the cell and mouse positions are ints. All are forwarded
        /// without conversion.
        /// </summary>
        internal void RaiseOnRightClick(object sender, _DSpreadEvents_RightClickEvent e)
        {
            _DSpreadEvents_RightClickEventHandler rightClick = this.rightClickHandler;
            if ((rightClick != null))
            {
                rightClick(sender, e);
            }
        }
        /// <summary>
        /// A handler can update rowsLoaded, atTop and atBottom on e. These are plain public fields,
        /// so the caller reads whatever the last handler left.
        /// </summary>
        internal void RaiseOnQueryData(object sender, _DSpreadEvents_QueryDataEvent e)
        {
            _DSpreadEvents_QueryDataEventHandler queryData = this.queryDataHandler;
            if ((queryData != null))
            {
                queryData(sender, e);
            }
        }
        /// <summary>
        /// advanceNext and cancel are both writable. With two handlers, the second sees any cancel
        /// the first set and can reverse it.
        /// </summary>
        internal void RaiseOnQueryAdvance(object sender, _DSpreadEvents_QueryAdvanceEvent e)
        {
            _DSpreadEvents_QueryAdvanceEventHandler queryAdvance = this.queryAdvanceHandler;
            if ((queryAdvance != null))
            {
                queryAdvance(sender, e);
            }
        }
        /// <summary>
        /// If a handler sets abort to true, it stays true for the caller unless a later handler
        /// resets it.
        /// </summary>
        internal void RaiseOnPrintAbort(object sender, _DSpreadEvents_PrintAbortEvent e)
        {
            _DSpreadEvents_PrintAbortEventHandler printAbort = this.printAbortHandler;
            if ((printAbort != null))
            {
                printAbort(sender, e);
            }
        }
        /// <summary>
        /// The row-leave argument holds cancel among seven fields. An exception in an earlier
        /// handler escapes before later handlers get a chance to set cancel.
        /// </summary>
        internal void RaiseOnLeaveRow(object sender, _DSpreadEvents_LeaveRowEvent e)
        {
            _DSpreadEvents_LeaveRowEventHandler leaveRow = this.leaveRowHandler;
            if ((leaveRow != null))
            {
                leaveRow(sender, e);
            }
        }
        /// <summary>
        /// Old and new cell positions travel together, so a handler can compare col with newCol and
        /// row with newRow without extra state.
        /// </summary>
        internal void RaiseOnLeaveCell(object sender, _DSpreadEvents_LeaveCellEvent e)
        {
            _DSpreadEvents_LeaveCellEventHandler leaveCell = this.leaveCellHandler;
            if ((leaveCell != null))
            {
                leaveCell(sender, e);
            }
        }
        internal void RaiseOnEnterRow(object sender, _DSpreadEvents_EnterRowEvent e)
        {
            _DSpreadEvents_EnterRowEventHandler enterRow = this.enterRowHandler;
            if ((enterRow != null))
            {
                enterRow(sender, e);
            }
        }
        internal void RaiseOnEditModeEvent(object sender, _DSpreadEvents_EditModeEvent e)
        {
            _DSpreadEvents_EditModeEventHandler editMode = this.editModeEventHandler;
            if ((editMode != null))
            {
                editMode(sender, e);
            }
        }
        /// <summary>
        /// editError is a short passed through unchanged; nothing here maps it to any other form.
        /// </summary>
        internal void RaiseOnEditError(object sender, _DSpreadEvents_EditErrorEvent e)
        {
            _DSpreadEvents_EditErrorEventHandler editError = this.editErrorHandler;
            if ((editError != null))
            {
                editError(sender, e);
            }
        }
        /// <summary>
        /// All eight values, including hDC and the four edges, are plain ints forwarded untouched.
        /// The raiser releases nothing and checks no ranges.
        /// </summary>
        internal void RaiseOnDrawItem(object sender, _DSpreadEvents_DrawItemEvent e)
        {
            _DSpreadEvents_DrawItemEventHandler drawItem = this.drawItemHandler;
            if ((drawItem != null))
            {
                drawItem(sender, e);
            }
        }
        /// <summary>
        /// This argument has the most fields in the file, twelve: source and target corners plus
        /// overwrite, action, dataOnly and cancel. It is forwarded whole.
        /// </summary>
        internal void RaiseOnDragDropBlock(object sender, _DSpreadEvents_DragDropBlockEvent e)
        {
            _DSpreadEvents_DragDropBlockEventHandler dragDropBlock = this.dragDropBlockHandler;
            if ((dragDropBlock != null))
            {
                dragDropBlock(sender, e);
            }
        }
        internal void RaiseOnDblClick(object sender, _DSpreadEvents_DblClickEvent e)
        {
            _DSpreadEvents_DblClickEventHandler dblClick = this.dblClickHandler;
            if ((dblClick != null))
            {
                dblClick(sender, e);
            }
        }
        /// <summary>
        /// cancel here is a short, not a bool as in the row- and cell-leave arguments, so handlers
        /// write a number to it.
        /// </summary>
        internal void RaiseOnDataFill(object sender, _DSpreadEvents_DataFillEvent e)
        {
            _DSpreadEvents_DataFillEventHandler dataFill = this.dataFillHandler;
            if ((dataFill != null))
            {
                dataFill(sender, e);
            }
        }
        /// <summary>
        /// dataField is a string reference that may be null or empty, and the raiser passes it on
        /// without inspecting it.
        /// </summary>
        internal void RaiseOnDataColConfig(object sender, _DSpreadEvents_DataColConfigEvent e)
        {
            _DSpreadEvents_DataColConfigEventHandler dataColConfig = this.dataColConfigHandler;
            if ((dataColConfig != null))
            {
                dataColConfig(sender, e);
            }
        }
        /// <summary>
        /// A handler may set status on e after reading functionName and parameterCnt. That
        /// assignment is what the caller sees once this returns.
        /// </summary>
        internal void RaiseOnCustomFunction(object sender, _DSpreadEvents_CustomFunctionEvent e)
        {
            _DSpreadEvents_CustomFunctionEventHandler customFunction = this.customFunctionHandler;
            if ((customFunction != null))
            {
                customFunction(sender, e);
            }
        }
        internal void RaiseOnColWidthChange(object sender, _DSpreadEvents_ColWidthChangeEvent e)
        {
            _DSpreadEvents_ColWidthChangeEventHandler colWidthChange = this.colWidthChangeHandler;
            if ((colWidthChange != null))
            {
                colWidthChange(sender, e);
            }
        }
        /// <summary>
        /// The click, change and double-click raisers each pass a col/row pair. Their argument
        /// types are separate classes with identical fields.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, _DSpreadEvents_ClickEvent e)
        {
            _DSpreadEvents_ClickEventHandler clickEvent = this.clickEventHandler;
            if ((clickEvent != null))
            {
                clickEvent(sender, e);
            }
        }
        internal void RaiseOnChange(object sender, _DSpreadEvents_ChangeEvent e)
        {
            _DSpreadEvents_ChangeEventHandler change = this.changeHandler;
            if ((change != null))
            {
                change(sender, e);
            }
        }
        /// <summary>
        /// buttonDown is a short forwarded without interpretation.
        /// </summary>
        internal void RaiseOnButtonClicked(object sender, _DSpreadEvents_ButtonClickedEvent e)
        {
            _DSpreadEvents_ButtonClickedEventHandler buttonClicked = this.buttonClickedHandler;
            if ((buttonClicked != null))
            {
                buttonClicked(sender, e);
            }
        }
        /// <summary>
        /// The argument mirrors the block corners of the selection-change argument but has no
        /// current-cell fields.
        /// </summary>
        internal void RaiseOnBlockSelected(object sender, _DSpreadEvents_BlockSelectedEvent e)
        {
            _DSpreadEvents_BlockSelectedEventHandler blockSelected = this.blockSelectedHandler;
            if ((blockSelected != null))
            {
                blockSelected(sender, e);
            }
        }
        /// <summary>
        /// The argument has a single bool, advanceNext, which handlers may overwrite.
        /// </summary>
        internal void RaiseOnAdvance(object sender, _DSpreadEvents_AdvanceEvent e)
        {
            _DSpreadEvents_AdvanceEventHandler advance = this.advanceHandler;
            if ((advance != null))
            {
                advance(sender, e);
            }
        }
    }
    /// <summary>
    /// The constructor copies its four parameters into same-named public fields and does no
    /// validation. The three mouse argument classes share this exact layout but are separate types,
    /// so converting between them means copying field by field.
    /// </summary>
    public class _DSpreadEvents_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        /// <summary>
        /// A button of 0 or a negative x is stored as given. x and y take any int, while button and
        /// shift are limited to the short range -32768 to 32767.
        /// </summary>
        public _DSpreadEvents_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    public class _DSpreadEvents_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DSpreadEvents_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    public class _DSpreadEvents_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DSpreadEvents_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    /// <summary>
    /// keyCode and shift are shorts, so a caller holding an int must cast explicitly, and values
    /// outside the short range are truncated by that cast.
    /// </summary>
    public class _DSpreadEvents_KeyUpEvent
    {
        public short keyCode;
        public short shift;
        public _DSpreadEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    /// <summary>
    /// Holds one short, keyAscii. If a handler assigns a new value, it changes the instance the
    /// raiser passed, so the caller reads the handler's value afterward.
    /// </summary>
    public class _DSpreadEvents_KeyPressEvent
    {
        public short keyAscii;
        public _DSpreadEvents_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }
    public class _DSpreadEvents_KeyDownEvent
    {
        public short keyCode;
        public short shift;
        public _DSpreadEvents_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    /// <summary>
    /// data is stored exactly as passed, null included, alongside allowedEffects.
    /// </summary>
    public class _DSpreadEvents_OLEStartDragEvent
    {
        public RalraNo.fpDataObject data;
        public int allowedEffects;
        public _DSpreadEvents_OLEStartDragEvent(RalraNo.fpDataObject data, int allowedEffects)
        {
            this.data = data;
            this.allowedEffects = allowedEffects;
        }
    }
    public class _DSpreadEvents_OLESetDataEvent
    {
        public RalraNo.fpDataObject data;
        public short dataFormat;
        public _DSpreadEvents_OLESetDataEvent(RalraNo.fpDataObject data, short dataFormat)
        {
            this.data = data;
            this.dataFormat = dataFormat;
        }
    }
    public class _DSpreadEvents_OLEGiveFeedbackEvent
    {
        public int effect;
        public bool defaultCursors;
        public _DSpreadEvents_OLEGiveFeedbackEvent(int effect, bool defaultCursors)
        {
            this.effect = effect;
            this.defaultCursors = defaultCursors;
        }
    }
    /// <summary>
    /// Has seven fields, including state, which only this drag argument has. x and y are floats, so
    /// fractional positions are kept.
    /// </summary>
    public class _DSpreadEvents_OLEDragOverEvent
    {
        public RalraNo.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;
        public short state;
        /// <summary>
        /// Assignments follow parameter order. Swapping button and shift at a call site still
        /// compiles because both are short, so argument order at the call matters.
        /// </summary>
        public _DSpreadEvents_OLEDragOverEvent(RalraNo.fpDataObject data, int effect, short button, short shift, float x, float y, short state)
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
    public class _DSpreadEvents_OLEDragDropEvent
    {
        public RalraNo.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;
        public _DSpreadEvents_OLEDragDropEvent(RalraNo.fpDataObject data, int effect, short button, short shift, float x, float y)
        {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    public class _DSpreadEvents_OLECompleteDragEvent
    {
        public int effect;
        public _DSpreadEvents_OLECompleteDragEvent(int effect)
        {
            this.effect = effect;
        }
    }
    /// <summary>
    /// No constructor in this file checks its values, so col and row may be 0 or negative.
    /// </summary>
    public class _DSpreadEvents_EditChangeEvent
    {
        public int col;
        public int row;
        public _DSpreadEvents_EditChangeEvent(int col, int row)
        {
            this.col = col;
            this.row = row;
        }
    }
    /// <summary>
    /// Mixes two ints, a short, another int, a string and a bool. tipText may be null or empty and
    /// is stored as passed.
    /// </summary>
    public class _DSpreadEvents_TextTipFetchEvent
    {
        public int col;
        public int row;
        public short multiLine;
        public int tipWidth;
        public string tipText;
        public bool showTip;
        public _DSpreadEvents_TextTipFetchEvent(int col, int row, short multiLine, int tipWidth, string tipText, bool showTip)
        {
            this.col = col;
            this.row = row;
            this.multiLine = multiLine;
            this.tipWidth = tipWidth;
            this.tipText = tipText;
            this.showTip = showTip;
        }
    }
    public class _DSpreadEvents_ComboSelChangeEvent
    {
        public int col;
        public int row;
        public _DSpreadEvents_ComboSelChangeEvent(int col, int row)
        {
            this.col = col;
            this.row = row;
        }
    }
    public class _DSpreadEvents_ComboDropDownEvent
    {
        public int col;
        public int row;
        public _DSpreadEvents_ComboDropDownEvent(int col, int row)
        {
            this.col = col;
            this.row = row;
        }
    }
    public class _DSpreadEvents_ComboCloseUpEvent
    {
        public int col;
        public int row;
        public short selChange;
        public _DSpreadEvents_ComboCloseUpEvent(int col, int row, short selChange)
        {
            this.col = col;
            this.row = row;
            this.selChange = selChange;
        }
    }
    /// <summary>
    /// text and printID sit beside two bools, openMsgBox and processed. All four come from the
    /// caller, so their starting values are whatever the raise site chose.
    /// </summary>
    public class _DSpreadEvents_PrintMsgBoxEvent
    {
        public string text;
        public int printID;
        public bool openMsgBox;
        public bool processed;
        public _DSpreadEvents_PrintMsgBoxEvent(string text, int printID, bool openMsgBox, bool processed)
        {
            this.text = text;
            this.printID = printID;
            this.openMsgBox = openMsgBox;
            this.processed = processed;
        }
    }
    /// <summary>
    /// Neither value is checked; a rowsBeingCleared of 0 is stored as 0.
    /// </summary>
    public class _DSpreadEvents_VirtualClearDataEvent
    {
        public int row;
        public int rowsBeingCleared;
        public _DSpreadEvents_VirtualClearDataEvent(int row, int rowsBeingCleared)
        {
            this.row = row;
            this.rowsBeingCleared = rowsBeingCleared;
        }
    }
    public class _DSpreadEvents_UserFormulaEnteredEvent
    {
        public int col;
        public int row;
        public _DSpreadEvents_UserFormulaEnteredEvent(int col, int row)
        {
            this.col = col;
            this.row = row;
        }
    }
    /// <summary>
    /// No difference is stored, so a handler derives it. For example, oldTop 3 and newTop 8 give a
    /// change of 5, and oldLeft 4 and newLeft 4 give 0.
    /// </summary>
    public class _DSpreadEvents_TopLeftChangeEvent
    {
        public int oldLeft;
        public int oldTop;
        public int newLeft;
        public int newTop;
        public _DSpreadEvents_TopLeftChangeEvent(int oldLeft, int oldTop, int newLeft, int newTop)
        {
            this.oldLeft = oldLeft;
            this.oldTop = oldTop;
            this.newLeft = newLeft;
            this.newTop = newTop;
        }
    }
    /// <summary>
    /// The constructor keeps corner order as given. blockCol 5 with blockCol2 2 stays 5 then 2, so
    /// a handler that iterates the block needs the min and max of each pair.
    /// </summary>
    public class _DSpreadEvents_SelChangeEvent
    {
        public int blockCol;
        public int blockRow;
        public int blockCol2;
        public int blockRow2;
        public int curCol;
        public int curRow;
        public _DSpreadEvents_SelChangeEvent(int blockCol, int blockRow, int blockCol2, int blockRow2, int curCol, int curRow)
        {
            this.blockCol = blockCol;
            this.blockRow = blockRow;
            this.blockCol2 = blockCol2;
            this.blockRow2 = blockRow2;
            this.curCol = curCol;
            this.curRow = curRow;
        }
    }
    /// <summary>
    /// row1 and row2 are stored as given; nothing here requires row1 to be at most row2.
    /// </summary>
    public class _DSpreadEvents_RowHeightChangeEvent
    {
        public int row1;
        public int row2;
        public _DSpreadEvents_RowHeightChangeEvent(int row1, int row2)
        {
            this.row1 = row1;
            this.row2 = row2;
        }
    }
    public class _DSpreadEvents_RightClickEvent
    {
        public short clickType;
        public int col;
        public int row;
        public int mouseX;
        public int mouseY;
        public _DSpreadEvents_RightClickEvent(short clickType, int col, int row, int mouseX, int mouseY)
        {
            this.clickType = clickType;
            this.col = col;
            this.row = row;
            this.mouseX = mouseX;
            this.mouseY = mouseY;
        }
    }
    /// <summary>
    /// rowsNeeded and rowsLoaded are independent ints, so rowsLoaded can exceed rowsNeeded with no
    /// check here. direction is a short and the two edge flags are bools.
    /// </summary>
    public class _DSpreadEvents_QueryDataEvent
    {
        public int row;
        public int rowsNeeded;
        public int rowsLoaded;
        public short direction;
        public bool atTop;
        public bool atBottom;
        public _DSpreadEvents_QueryDataEvent(int row, int rowsNeeded, int rowsLoaded, short direction, bool atTop, bool atBottom)
        {
            this.row = row;
            this.rowsNeeded = rowsNeeded;
            this.rowsLoaded = rowsLoaded;
            this.direction = direction;
            this.atTop = atTop;
            this.atBottom = atBottom;
        }
    }
    public class _DSpreadEvents_QueryAdvanceEvent
    {
        public bool advanceNext;
        public bool cancel;
        public _DSpreadEvents_QueryAdvanceEvent(bool advanceNext, bool cancel)
        {
            this.advanceNext = advanceNext;
            this.cancel = cancel;
        }
    }
    public class _DSpreadEvents_PrintAbortEvent
    {
        public bool abort;
        public _DSpreadEvents_PrintAbortEvent(bool abort)
        {
            this.abort = abort;
        }
    }
    /// <summary>
    /// newRowIsLast is an int while rowWasLast is a bool, so the two flags are read differently.
    /// cancel is the last of seven constructor parameters.
    /// </summary>
    public class _DSpreadEvents_LeaveRowEvent
    {
        public int row;
        public bool rowWasLast;
        public bool rowChanged;
        public bool allCellsHaveData;
        public int newRow;
        public int newRowIsLast;
        public bool cancel;
        public _DSpreadEvents_LeaveRowEvent(int row, bool rowWasLast, bool rowChanged, bool allCellsHaveData, int newRow, int newRowIsLast, bool cancel)
        {
            this.row = row;
            this.rowWasLast = rowWasLast;
            this.rowChanged = rowChanged;
            this.allCellsHaveData = allCellsHaveData;
            this.newRow = newRow;
            this.newRowIsLast = newRowIsLast;
            this.cancel = cancel;
        }
    }
    /// <summary>
    /// Holds the current cell, the target cell and cancel, with cancel last in both field and
    /// parameter order.
    /// </summary>
    public class _DSpreadEvents_LeaveCellEvent
    {
        public int col;
        public int row;
        public int newCol;
        public int newRow;
        public bool cancel;
        public _DSpreadEvents_LeaveCellEvent(int col, int row, int newCol, int newRow, bool cancel)
        {
            this.col = col;
            this.row = row;
            this.newCol = newCol;
            this.newRow = newRow;
            this.cancel = cancel;
        }
    }
    /// <summary>
    /// rowIsLast is an int, not a bool, matching newRowIsLast in the row-leave argument.
    /// </summary>
    public class _DSpreadEvents_EnterRowEvent
    {
        public int row;
        public int rowIsLast;
        public _DSpreadEvents_EnterRowEvent(int row, int rowIsLast)
        {
            this.row = row;
            this.rowIsLast = rowIsLast;
        }
    }
    public class _DSpreadEvents_EditModeEvent
    {
        public int col;
        public int row;
        public short mode;
        public bool changeMade;
        public _DSpreadEvents_EditModeEvent(int col, int row, short mode, bool changeMade)
        {
            this.col = col;
            this.row = row;
            this.mode = mode;
            this.changeMade = changeMade;
        }
    }
    public class _DSpreadEvents_EditErrorEvent
    {
        public int col;
        public int row;
        public short editError;
        public _DSpreadEvents_EditErrorEvent(int col, int row, short editError)
        {
            this.col = col;
            this.row = row;
            this.editError = editError;
        }
    }
    /// <summary>
    /// Has eight ints: cell position, hDC, four edges and style. No relation such as left at most
    /// right is enforced, so left 50 with right 20 is stored as 50 and 20.
    /// </summary>
    public class _DSpreadEvents_DrawItemEvent
    {
        public int col;
        public int row;
        public int hDC;
        public int left;
        public int top;
        public int right;
        public int bottom;
        public int style;
        public _DSpreadEvents_DrawItemEvent(int col, int row, int hDC, int left, int top, int right, int bottom, int style)
        {
            this.col = col;
            this.row = row;
            this.hDC = hDC;
            this.left = left;
            this.top = top;
            this.right = right;
            this.bottom = bottom;
            this.style = style;
        }
    }
    /// <summary>
    /// The source block (col through row2) and target block (newCol through newRow2) are stored
    /// independently. Nothing checks that the two spans match in size, so 2 source columns and 3
    /// target columns are kept as given.
    /// </summary>
    public class _DSpreadEvents_DragDropBlockEvent
    {
        public int col;
        public int row;
        public int col2;
        public int row2;
        public int newCol;
        public int newRow;
        public int newCol2;
        public int newRow2;
        public bool overwrite;
        public short action;
        public bool dataOnly;
        public bool cancel;
        /// <summary>
        /// Takes twelve positional parameters, the first eight all int. Swapping two of those still
        /// compiles, so call sites must follow this order exactly.
        /// </summary>
        public _DSpreadEvents_DragDropBlockEvent(int col, int row, int col2, int row2, int newCol, int newRow, int newCol2, int newRow2, bool overwrite, short action, bool dataOnly, bool cancel)
        {
            this.col = col;
            this.row = row;
            this.col2 = col2;
            this.row2 = row2;
            this.newCol = newCol;
            this.newRow = newRow;
            this.newCol2 = newCol2;
            this.newRow2 = newRow2;
            this.overwrite = overwrite;
            this.action = action;
            this.dataOnly = dataOnly;
            this.cancel = cancel;
        }
    }
    public class _DSpreadEvents_DblClickEvent
    {
        public int col;
        public int row;
        public _DSpreadEvents_DblClickEvent(int col, int row)
        {
            this.col = col;
            this.row = row;
        }
    }
    /// <summary>
    /// dataType, fGetData and cancel are all shorts; cancel is not a bool in this class.
    /// </summary>
    public class _DSpreadEvents_DataFillEvent
    {
        public int col;
        public int row;
        public short dataType;
        public short fGetData;
        public short cancel;
        public _DSpreadEvents_DataFillEvent(int col, int row, short dataType, short fGetData, short cancel)
        {
            this.col = col;
            this.row = row;
            this.dataType = dataType;
            this.fGetData = fGetData;
            this.cancel = cancel;
        }
    }
    /// <summary>
    /// dataField is a string stored as given, null or empty included.
    /// </summary>
    public class _DSpreadEvents_DataColConfigEvent
    {
        public int col;
        public string dataField;
        public short dataType;
        public _DSpreadEvents_DataColConfigEvent(int col, string dataField, short dataType)
        {
            this.col = col;
            this.dataField = dataField;
            this.dataType = dataType;
        }
    }
    /// <summary>
    /// parameterCnt is a short, so counts above 32767 cannot be represented. status is a short that
    /// handlers can overwrite.
    /// </summary>
    public class _DSpreadEvents_CustomFunctionEvent
    {
        public string functionName;
        public short parameterCnt;
        public int col;
        public int row;
        public short status;
        public _DSpreadEvents_CustomFunctionEvent(string functionName, short parameterCnt, int col, int row, short status)
        {
            this.functionName = functionName;
            this.parameterCnt = parameterCnt;
            this.col = col;
            this.row = row;
            this.status = status;
        }
    }
    public class _DSpreadEvents_ColWidthChangeEvent
    {
        public int col1;
        public int col2;
        public _DSpreadEvents_ColWidthChangeEvent(int col1, int col2)
        {
            this.col1 = col1;
            this.col2 = col2;
        }
    }
    public class _DSpreadEvents_ClickEvent
    {
        public int col;
        public int row;
        public _DSpreadEvents_ClickEvent(int col, int row)
        {
            this.col = col;
            this.row = row;
        }
    }
    /// <summary>
    /// Has the same col and row layout as the click class. Being a separate type keeps change
    /// handlers distinct from click handlers.
    /// </summary>
    public class _DSpreadEvents_ChangeEvent
    {
        public int col;
        public int row;
        public _DSpreadEvents_ChangeEvent(int col, int row)
        {
            this.col = col;
            this.row = row;
        }
    }
    public class _DSpreadEvents_ButtonClickedEvent
    {
        public int col;
        public int row;
        public short buttonDown;
        public _DSpreadEvents_ButtonClickedEvent(int col, int row, short buttonDown)
        {
            this.col = col;
            this.row = row;
            this.buttonDown = buttonDown;
        }
    }
    /// <summary>
    /// Holds only four block corners, stored in the order given.
    /// </summary>
    public class _DSpreadEvents_BlockSelectedEvent
    {
        public int blockCol;
        public int blockRow;
        public int blockCol2;
        public int blockRow2;
        public _DSpreadEvents_BlockSelectedEvent(int blockCol, int blockRow, int blockCol2, int blockRow2)
        {
            this.blockCol = blockCol;
            this.blockRow = blockRow;
            this.blockCol2 = blockCol2;
            this.blockRow2 = blockRow2;
        }
    }
    /// <summary>
    /// Has a single bool field. The query-advance argument pairs the same advanceNext with cancel.
    /// </summary>
    public class _DSpreadEvents_AdvanceEvent
    {
        public bool advanceNext;
        public _DSpreadEvents_AdvanceEvent(bool advanceNext)
        {
            this.advanceNext = advanceNext;
        }
    }
}
