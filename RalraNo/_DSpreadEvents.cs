/*
 * Declares the dispatch-only COM event interface that a .NET sink implements to receive callbacks
 * from the spreadsheet control. The control raises each event through IDispatch::Invoke, so calls
 * are routed by DispId and not by member name or declaration order. Parameters passed by ref let a
 * handler write values back, such as cancel flags or fetched data, which the control reads after
 * the call returns. The Guid must equal the control's source interface IID for the sink to be
 * accepted when it connects.
 */
namespace RalraNo
{
    using System;
    using System.Runtime.InteropServices;


    /// <summary>
    /// Allows respond to events for the FarPoint Spread control.
    /// </summary>
    [ComImport()]
    [Guid("842BE590-4D81-11D2-B8B2-0000C00A958C")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DSpreadEvents
    {
        
        /// <summary>
        /// Dispatch matching is by the DispId value alone, so renumbering any member here sends
        /// that callback to a different handler.
        /// </summary>
        [DispId(1)]
        void Advance(bool AdvanceNext);
        
        [DispId(2)]
        void BlockSelected(int BlockCol, int BlockRow, int BlockCol2, int BlockRow2);
        
        [DispId(3)]
        void ButtonClicked(int Col, int Row, short ButtonDown);
        
        [DispId(4)]
        void Change(int Col, int Row);
        
        [DispId(5)]
        void Click(int Col, int Row);
        
        [DispId(6)]
        void ColWidthChange(int Col1, int Col2);

        [DispId(7)]
        void CustomFunction([MarshalAs(UnmanagedType.BStr)] string FunctionName, short ParameterCnt, int Col, int Row, ref short Status);
        
        [DispId(9)]
        void DataColConfig(int Col, [MarshalAs(UnmanagedType.BStr)] string DataField, short DataType);

        /// <summary>
        /// Setting Cancel in the handler is copied back to the control when the call returns.
        /// </summary>
        [DispId(10)]
        void DataFill(int Col, int Row, short DataType, short fGetData, ref short Cancel);
        
        [DispId(11)]
        void DblClick(int Col, int Row);
        
        /// <summary>
        /// Action, DataOnly and Cancel are by reference, so the handler can alter how the drop is
        /// applied or stop it.
        /// </summary>
        [DispId(12)]
        void DragDropBlock(int Col, int Row, int Col2, int Row2, int NewCol, int NewRow, int NewCol2, int NewRow2, bool Overwrite, ref short Action, ref bool DataOnly, ref bool Cancel);
        
        /// <summary>
        /// The OLE_HANDLE alias carries a device context handle as a 32-bit int.
        /// </summary>
        [DispId(13)]
        void DrawItem(int Col, int Row, [ComAliasName("stdole.OLE_HANDLE")] int hDC, int Left, int Top, int Right, int Bottom, int Style);
        
        [DispId(14)]
        void EditError(int Col, int Row, short EditError);
        
        [DispId(15)]
        void EditMode(int Col, int Row, short Mode, bool ChangeMade);
        
        [DispId(16)]
        void EnterRow(int Row, int RowIsLast);
        
        [DispId(17)]
        void LeaveCell(int Col, int Row, int NewCol, int NewRow, ref bool Cancel);
        
        [DispId(18)]
        void LeaveRow(int Row, bool RowWasLast, bool RowChanged, bool AllCellsHaveData, int NewRow, int NewRowIsLast, ref bool Cancel);
        
        [DispId(19)]
        void PrintAbort(ref bool Abort);
        
        [DispId(20)]
        void QueryAdvance(bool AdvanceNext, ref bool Cancel);
        
        /// <summary>
        /// RowsLoaded, AtTop and AtBottom are outputs the handler fills in to report how many rows
        /// it supplied and whether a data edge was reached.
        /// </summary>
        [DispId(21)]
        void QueryData(int Row, int RowsNeeded, ref int RowsLoaded, short Direction, ref bool AtTop, ref bool AtBottom);
        
        [DispId(22)]
        void RightClick(short ClickType, int Col, int Row, int MouseX, int MouseY);
        
        [DispId(23)]
        void RowHeightChange(int Row1, int Row2);
        
        [DispId(24)]
        void SelChange(int BlockCol, int BlockRow, int BlockCol2, int BlockRow2, int CurCol, int CurRow);
        
        [DispId(25)]
        void TopLeftChange(int OldLeft, int OldTop, int NewLeft, int NewTop);
        
        [DispId(26)]
        void UserFormulaEntered(int Col, int Row);
        
        [DispId(27)]
        void VirtualClearData(int Row, int RowsBeingCleared);

        [DispId(28)]
        void PrintMsgBox([MarshalAs(UnmanagedType.BStr)] string Text, int PrintID, bool OpenMsgBox, ref bool Processed);

        [DispId(29)]
        void ComboCloseUp(int Col, int Row, short SelChange);

        [DispId(30)]
        void ComboDropDown(int Col, int Row);

        [DispId(31)]
        void ComboSelChange(int Col, int Row);

        /// <summary>
        /// Every by-reference parameter here is filled by the handler to shape the tip the control
        /// shows.
        /// </summary>
        [DispId(32)]
        void TextTipFetch(int Col, int Row, ref short MultiLine, ref int TipWidth, [MarshalAs(UnmanagedType.BStr)] ref string TipText, ref bool ShowTip);

        [DispId(33)]
        void EditChange(int Col, int Row);

        /// <summary>
        /// In and Out on a by-reference parameter marshal the value both into the handler and back
        /// out to the caller.
        /// </summary>
        [DispId(34)]
        void OLECompleteDrag([In, Out] ref int Effect);
        
        /// <summary>
        /// Data arrives as an interface pointer passed by reference, so the handler may read it or
        /// replace it.
        /// </summary>
        [DispId(35)]
        void OLEDragDrop([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y);
        
        [DispId(36)]
        void OLEDragOver([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y, [In, Out] ref short State);
        
        [DispId(37)]
        void OLEGiveFeedback([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);
        
        [DispId(38)]
        void OLESetData([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref short DataFormat);

        [DispId(39)]
        void OLEStartDrag([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int AllowedEffects);
        
        /// <summary>
        /// Negative DispIds from -602 through -607 are the standard OLE stock event identifiers for
        /// key and mouse events.
        /// </summary>
        [DispId(-602)]
        void KeyDown(ref short KeyCode, short Shift);
        
        /// <summary>
        /// KeyAscii is by reference, so the handler can replace the character the control receives.
        /// </summary>
        [DispId(-603)]
        void KeyPress(ref short KeyAscii);
        
        [DispId(-604)]
        void KeyUp(ref short KeyCode, short Shift);
        
        /// <summary>
        /// The pixel aliases mark x and y as pixel coordinates passed as ints, unlike the float
        /// coordinates in the OLE drag events.
        /// </summary>
        [DispId(-605)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        
        [DispId(-606)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        
        [DispId(-607)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    }
}
