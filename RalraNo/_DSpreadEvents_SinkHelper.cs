/*
 * Declares COM interop wrappers for two data-object classes and a sink class that receives events
 * from a COM source and hands each one to a .NET delegate. The two ComImport classes have no
 * managed bodies: each extern method is dispatched by the runtime to the COM object named by the
 * class Guid, and DispId fixes that member's dispatch ID. The sink implements _DSpreadEvents, so
 * the COM source calls its methods directly, and each method passes its arguments unchanged, in
 * the same order, to the matching delegate field. Ref arguments stay by reference the whole way,
 * so whatever a handler assigns to them reaches the caller of the event.
 */
namespace RalraNo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Runtime-callable wrapper for a collection of file names. ClassInterfaceType.None means no
    /// class interface is generated, so callers reach the members through the implemented
    /// interfaces. IEnumerable lets the collection be walked with foreach through GetEnumerator.
    /// </summary>
    [ComImport()]
    [Guid("69310C26-4993-11D1-8905-0020AF131A57")]
    [TypeLibType(((short)(2)))]
    [ClassInterface(ClassInterfaceType.None)]
    public class fpDataObjectFilesClass : IfpDataObjectFiles, fpDataObjectFiles, System.Collections.IEnumerable
    {        
        /// <summary>
        /// The file name is marshaled as a BSTR. vIndex is optional and travels as a VARIANT, so an
        /// omitted index and an explicit position arrive through the same argument, and the COM
        /// object decides what an omitted index means.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void Add([In()] [MarshalAs(UnmanagedType.BStr)] string bstrFilename, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vIndex);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void Clear();
        
        /// <summary>
        /// Unlike Add, vIndex is required here. It is still passed as a VARIANT, so the COM object
        /// decides which index kinds it accepts and what happens when an index is out of range.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void Remove([In()] [MarshalAs(UnmanagedType.Struct)] object vIndex);
        
        /// <summary>
        /// DispId -4 is the standard COM dispatch ID for a collection's new-enumerator member. The
        /// custom marshaler wraps the returned IEnumVARIANT as a .NET IEnumerator, which is what
        /// makes foreach over this class work.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
            "CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d5" +
            "0a3a")]
        [TypeLibFunc(((short)(65)))]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
               
    }
    
    /// <summary>
    /// Runtime-callable wrapper for a data object whose values are read and tested by a short
    /// format number. The drag-and-drop events below take the fpDataObject interface that this
    /// class implements.
    /// </summary>
    [ComImport()]
    [Guid("69310C28-4993-11D1-8905-0020AF131A57")]
    [TypeLibType(((short)(2)))]
    [ClassInterface(ClassInterfaceType.None)]
    public class fpDataObjectClass : IfpDataObject, fpDataObject
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        public virtual extern void Clear();

        /// <summary>
        /// Returns the value stored for nFormat as a VARIANT converted to object. GetFormat takes
        /// the same short format number and answers with a bool, so the two members share one
        /// format value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(2)]
        public virtual extern object GetData([In()] short nFormat);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern bool GetFormat([In()] short nFormat);

        /// <summary>
        /// Both arguments are optional VARIANTs, so SetData can be called with a value only, a
        /// format only, or neither. How each omission is treated is left to the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void SetData([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vValue, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vFormat);
        
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed partial class _DSpreadEvents_SinkHelper : _DSpreadEvents
    {
        /// <summary>
        /// Every handler method has this shape: test the delegate field for null and, if it is set,
        /// call it with the arguments unchanged. When no handler is set, the event is dropped and
        /// the caller gets nothing back.
        /// </summary>
        public void MouseUp(Int16 a, Int16 b, Int32 c, Int32 d)
        {
            if (m_MouseUpDelegate != null)
            {
                m_MouseUpDelegate(
                    a,
                    b,
                    c,
                    d);
            };
        }

        public void MouseMove(Int16 a, Int16 b, Int32 c, Int32 d)
        {
            if (m_MouseMoveDelegate != null)
            {
                m_MouseMoveDelegate(
                    a,
                    b,
                    c,
                    d);
            };
        }

        public void MouseDown(Int16 a, Int16 b, Int32 c, Int32 d)
        {
            if (m_MouseDownDelegate != null)
            {
                m_MouseDownDelegate(
                    a,
                    b,
                    c,
                    d);
            };
        }

        /// <summary>
        /// a is by reference, so if the handler changes a, for example from 65 to 0, the new value
        /// is written back to the COM caller when this method returns. b is by value, and any
        /// change the handler makes to it stays local.
        /// </summary>
        public void KeyUp(ref Int16 a, Int16 b)
        {
            if (m_KeyUpDelegate != null)
            {
                m_KeyUpDelegate(
                    ref a,
                    b);
            };
        }

        /// <summary>
        /// Only a is passed, and it goes by reference. With no handler, the caller gets a back
        /// unchanged.
        /// </summary>
        public void KeyPress(ref Int16 a)
        {
            if (m_KeyPressDelegate != null)
            {
                m_KeyPressDelegate(
                    ref a);
            };
        }

        public void KeyDown(ref Int16 a, Int16 b)
        {
            if (m_KeyDownDelegate != null)
            {
                m_KeyDownDelegate(
                    ref a,
                    b);
            };
        }

        /// <summary>
        /// Both the data object and b are by reference. A handler can therefore replace the object
        /// itself, not only modify it, and the caller sees the replacement.
        /// </summary>
        public void OLEStartDrag(ref fpDataObject a, ref Int32 b)
        {
            if (m_OLEStartDragDelegate != null)
            {
                m_OLEStartDragDelegate(
                    ref a,
                    ref b);
            };
        }

        public void OLESetData(ref fpDataObject a, ref Int16 b)
        {
            if (m_OLESetDataDelegate != null)
            {
                m_OLESetDataDelegate(
                    ref a,
                    ref b);
            };
        }

        /// <summary>
        /// Both parameters are by reference, so the handler can rewrite the int and the bool alike.
        /// </summary>
        public void OLEGiveFeedback(ref Int32 a, ref bool b)
        {
            if (m_OLEGiveFeedbackDelegate != null)
            {
                m_OLEGiveFeedbackDelegate(
                    ref a,
                    ref b);
            };
        }

        /// <summary>
        /// All seven parameters are by reference, including the float pair, so the handler can
        /// rewrite any of them. The delegate has to take the same seven ref parameters in this
        /// order, or this call will not compile.
        /// </summary>
        public void OLEDragOver(ref fpDataObject a, ref Int32 b, ref Int16 c, ref Int16 d, ref float e, ref float f, ref Int16 g)
        {
            if (m_OLEDragOverDelegate != null)
            {
                m_OLEDragOverDelegate(
                    ref a,
                    ref b,
                    ref c,
                    ref d,
                    ref e,
                    ref f,
                    ref g);
            };
        }

        /// <summary>
        /// Same shape as OLEDragOver without g: six by-reference parameters, each of which a
        /// handler may overwrite.
        /// </summary>
        public void OLEDragDrop(ref fpDataObject a, ref Int32 b, ref Int16 c, ref Int16 d, ref float e, ref float f)
        {
            if (m_OLEDragDropDelegate != null)
            {
                m_OLEDragDropDelegate(
                    ref a,
                    ref b,
                    ref c,
                    ref d,
                    ref e,
                    ref f);
            };
        }

        public void OLECompleteDrag(ref Int32 a)
        {
            if (m_OLECompleteDragDelegate != null)
            {
                m_OLECompleteDragDelegate(
                    ref a);
            };
        }

        public void EditChange(Int32 a, Int32 b)
        {
            if (m_EditChangeDelegate != null)
            {
                m_EditChangeDelegate(
                    a,
                    b);
            };
        }

        /// <summary>
        /// Mixes by-value and by-reference arguments. a and b reach the handler as copies, while c
        /// through f, including the string e, are refs whose final values flow back to the caller.
        /// </summary>
        public void TextTipFetch(Int32 a, Int32 b, ref Int16 c, ref Int32 d, ref string e, ref bool f)
        {
            if (m_TextTipFetchDelegate != null)
            {
                m_TextTipFetchDelegate(
                    a,
                    b,
                    ref c,
                    ref d,
                    ref e,
                    ref f);
            };
        }

        public void ComboSelChange(int a, int b)
        {
            if (m_ComboSelChangeDelegate != null)
            {
                m_ComboSelChangeDelegate(
                    a,
                    b);
            };
        }

        public void ComboDropDown(int a, int b)
        {
            if (m_ComboDropDownDelegate != null)
            {
                m_ComboDropDownDelegate(
                    a,
                    b);
            };
        }

        public void ComboCloseUp(int a, int b, short c)
        {
            if (m_ComboCloseUpDelegate != null)
            {
                m_ComboCloseUpDelegate(
                    a,
                    b,
                    c);
            };
        }

        /// <summary>
        /// Only d is by reference. a, b and c are inputs the handler can read but cannot send back.
        /// </summary>
        public void PrintMsgBox(string a, int b, bool c, ref bool d)
        {
            if (m_PrintMsgBoxDelegate != null)
            {
                m_PrintMsgBoxDelegate(
                    a,
                    b,
                    c,
                    ref d);
            };
        }

        public void VirtualClearData(int a, int b)
        {
            if (m_VirtualClearDataDelegate != null)
            {
                m_VirtualClearDataDelegate(
                    a,
                    b);
            };
        }

        public void UserFormulaEntered(int a, int b)
        {
            if (m_UserFormulaEnteredDelegate != null)
            {
                m_UserFormulaEnteredDelegate(
                    a,
                    b);
            };
        }

        public void TopLeftChange(int a, int b, int c, int d)
        {
            if (m_TopLeftChangeDelegate != null)
            {
                m_TopLeftChangeDelegate(
                    a,
                    b,
                    c,
                    d);
            };
        }

        /// <summary>
        /// All six ints go by value, so a handler can only observe this event and cannot change
        /// anything the caller sees.
        /// </summary>
        public void SelChange(int a, int b, int c, int d, int e, int f)
        {
            if (m_SelChangeDelegate != null)
            {
                m_SelChangeDelegate(
                    a,
                    b,
                    c,
                    d,
                    e,
                    f);
            };
        }

        public void RowHeightChange(int a, int b)
        {
            if (m_RowHeightChangeDelegate != null)
            {
                m_RowHeightChangeDelegate(
                    a,
                    b);
            };
        }

        public void RightClick(short a, int b, int c, int d, int e)
        {
            if (m_RightClickDelegate != null)
            {
                m_RightClickDelegate(
                    a,
                    b,
                    c,
                    d,
                    e);
            };
        }

        /// <summary>
        /// c, e and f are references and d is by value, so the handler's answer goes back only
        /// through c, e and f.
        /// </summary>
        public void QueryData(int a, int b, ref Int32 c, short d, ref bool e, ref bool f)
        {
            if (m_QueryDataDelegate != null)
            {
                m_QueryDataDelegate(
                    a,
                    b,
                    ref c,
                    d,
                    ref e,
                    ref f);
            };
        }

        /// <summary>
        /// a is a by-value input and b is a by-reference bool. With no handler, b returns holding
        /// whatever the caller passed in.
        /// </summary>
        public void QueryAdvance(bool a, ref bool b)
        {
            if (m_QueryAdvanceDelegate != null)
            {
                m_QueryAdvanceDelegate(
                    a,
                    ref b);
            };
        }

        public void PrintAbort(ref bool a)
        {
            if (m_PrintAbortDelegate != null)
            {
                m_PrintAbortDelegate(
                    ref a);
            };
        }

        /// <summary>
        /// Only the last parameter, g, is by reference. The six before it reach the handler as
        /// copies.
        /// </summary>
        public void LeaveRow(int a, bool b, bool c, bool d, int e, int f, ref bool g)
        {
            if (m_LeaveRowDelegate != null)
            {
                m_LeaveRowDelegate(
                    a,
                    b,
                    c,
                    d,
                    e,
                    f,
                    ref g);
            };
        }

        /// <summary>
        /// e is the one by-reference bool. The four ints before it are inputs only.
        /// </summary>
        public void LeaveCell(int a, int b, int c, int d, ref bool e)
        {
            if (m_LeaveCellDelegate != null)
            {
                m_LeaveCellDelegate(
                    a,
                    b,
                    c,
                    d,
                    ref e);
            };
        }

        public void EnterRow(int a, int b)
        {
            if (m_EnterRowDelegate != null)
            {
                m_EnterRowDelegate(
                    a,
                    b);
            };
        }

        public void EditMode(int a, int b, short c, bool d)
        {
            if (m_EditModeDelegate != null)
            {
                m_EditModeDelegate(
                    a,
                    b,
                    c,
                    d);
            };
        }

        public void EditError(int a, int b, short c)
        {
            if (m_EditErrorDelegate != null)
            {
                m_EditErrorDelegate(
                    a,
                    b,
                    c);
            };
        }

        public void DrawItem(int a, int b, int c, int d, int e, int f, int g, int h)
        {
            if (m_DrawItemDelegate != null)
            {
                m_DrawItemDelegate(
                    a,
                    b,
                    c,
                    d,
                    e,
                    f,
                    g,
                    h);
            };
        }

        /// <summary>
        /// The longest signature here: eight ints and a bool passed by value, then j, k and l by
        /// reference, in that order. The delegate has to mirror this order exactly.
        /// </summary>
        public void DragDropBlock(int a, int b, int c, int d, int e, int f, int g, int h, bool i, ref short j, ref bool k, ref bool l)
        {
            if (m_DragDropBlockDelegate != null)
            {
                m_DragDropBlockDelegate(
                    a,
                    b,
                    c,
                    d,
                    e,
                    f,
                    g,
                    h,
                    i,
                    ref j,
                    ref k,
                    ref l);
            };
        }

        public void DblClick(int a, int b)
        {
            if (m_DblClickDelegate != null)
            {
                m_DblClickDelegate(
                    a,
                    b);
            };
        }

        /// <summary>
        /// e is the single by-reference argument, so it is the only value the handler can return to
        /// the caller.
        /// </summary>
        public void DataFill(int a, int b, short c, short d, ref short e)
        {
            if (m_DataFillDelegate != null)
            {
                m_DataFillDelegate(
                    a,
                    b,
                    c,
                    d,
                    ref e);
            };
        }

        public void DataColConfig(int a, string b, short c)
        {
            if (m_DataColConfigDelegate != null)
            {
                m_DataColConfigDelegate(
                    a,
                    b,
                    c);
            };
        }

        /// <summary>
        /// The string a is passed by value while e is a ref short, so the handler reports back
        /// through e alone.
        /// </summary>
        public void CustomFunction(string a, short b, int c, int d, ref short e)
        {
            if (m_CustomFunctionDelegate != null)
            {
                m_CustomFunctionDelegate(
                    a,
                    b,
                    c,
                    d,
                    ref e);
            };
        }

        public void ColWidthChange(int a, int b)
        {
            if (m_ColWidthChangeDelegate != null)
            {
                m_ColWidthChangeDelegate(
                    a,
                    b);
            };
        }

        public void Click(int a, int b)
        {
            if (m_ClickDelegate != null)
            {
                m_ClickDelegate(
                    a,
                    b);
            };
        }

        public void Change(int a, int b)
        {
            if (m_ChangeDelegate != null)
            {
                m_ChangeDelegate(
                    a,
                    b);
            };
        }

        public void ButtonClicked(int a, int b, short c)
        {
            if (m_ButtonClickedDelegate != null)
            {
                m_ButtonClickedDelegate(
                    a,
                    b,
                    c);
            };
        }

        public void BlockSelected(int a, int b, int c, int d)
        {
            if (m_BlockSelectedDelegate != null)
            {
                m_BlockSelectedDelegate(
                    a,
                    b,
                    c,
                    d);
            };
        }

        /// <summary>
        /// One by-value bool, so nothing a handler does here reaches the caller.
        /// </summary>
        public void Advance(bool a)
        {
            if (m_AdvanceDelegate != null)
            {
                m_AdvanceDelegate(
                    a);
            };
        }

        /// <summary>
        /// Internal, so only code in this assembly can create a sink. The cookie field starts at
        /// zero, and each handler field is cleared explicitly rather than left to default
        /// initialization.
        /// </summary>
        internal _DSpreadEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_MouseUpDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseDownDelegate = null;
            m_KeyUpDelegate = null;
            m_KeyPressDelegate = null;
            m_KeyDownDelegate = null;
            m_OLEStartDragDelegate = null;
            m_OLESetDataDelegate = null;
            m_OLEGiveFeedbackDelegate = null;
            m_OLEDragOverDelegate = null;
            m_OLEDragDropDelegate = null;
            m_OLECompleteDragDelegate = null;
            m_EditChangeDelegate = null;
            m_TextTipFetchDelegate = null;
            m_ComboSelChangeDelegate = null;
            m_ComboDropDownDelegate = null;
            m_ComboCloseUpDelegate = null;
            m_PrintMsgBoxDelegate = null;
            m_VirtualClearDataDelegate = null;
            m_UserFormulaEnteredDelegate = null;
            m_TopLeftChangeDelegate = null;
            m_SelChangeDelegate = null;
            m_RowHeightChangeDelegate = null;
            m_RightClickDelegate = null;
            m_QueryDataDelegate = null;
            m_QueryAdvanceDelegate = null;
            m_PrintAbortDelegate = null;
            m_LeaveRowDelegate = null;
            m_LeaveCellDelegate = null;
            m_EnterRowDelegate = null;
            m_EditModeDelegate = null;
            m_EditErrorDelegate = null;
            m_DrawItemDelegate = null;
            m_DragDropBlockDelegate = null;
            m_DblClickDelegate = null;
            m_DataFillDelegate = null;
            m_DataColConfigDelegate = null;
            m_CustomFunctionDelegate = null;
            m_ColWidthChangeDelegate = null;
            m_ClickDelegate = null;
            m_ChangeDelegate = null;
            m_ButtonClickedDelegate = null;
            m_BlockSelectedDelegate = null;
            m_AdvanceDelegate = null;
        }
    }
}
