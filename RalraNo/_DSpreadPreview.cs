/*
 * COM interface declarations for the print-preview control and for the drag-and-drop data objects
 * its events carry. _DSpreadPreview is a dispatch interface: each member is reached through
 * IDispatch by its DispId, so the numbers, not the order of the members, decide which control
 * member a call reaches. _DSpreadPreviewEvents lists the events the preview raises, bound the same
 * way, and the fpDataObject types appear in its OLE drag parameters.
 */
namespace RalraNo
{
    using System;
    using System.Runtime.InteropServices;
    
    [ComImport()]
    [Guid("3B010B1A-F4AB-4EFF-8A16-81EEE1F5CAAD")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DSpreadPreview
    {
        
        /// <summary>
        /// Negative DispIds such as -514, -504 and -552 are the reserved standard ones for stock
        /// members. The control's own members start at 1.
        /// </summary>
        [DispId(-514)]
        bool Enabled { get; set; }
        
        [DispId(-504)]
        RalraNo.BorderStyleConstants BorderStyle { get; set; }
        
        [DispId(1)]
        bool AllowUserZoom { get; set; }
        
        /// <summary>
        /// OLE_COLOR travels as an unsigned 32-bit value; in the usual layout 0x000000FF is pure
        /// red, because red is the low byte.
        /// </summary>
        [DispId(2)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint GrayAreaColor { get; set; }
        
        [DispId(3)]
        System.Int32 GrayAreaMarginH { get; set; }
        
        [DispId(4)]
        RalraNo.PVGrayAreaMarginTypeConstants GrayAreaMarginType { get; set; }
        
        [DispId(5)]
        System.Int32 GrayAreaMarginV { get; set; }
        
        /// <summary>
        /// A window handle held in a 32-bit signed int rather than an IntPtr.
        /// </summary>
        [DispId(6)]
        System.Int32 hWndSpread { get; set; }
        
        [DispId(7)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint PageBorderColor { get; set; }
        
        [DispId(8)]
        System.Int16 PageBorderWidth { get; set; }
        
        [DispId(9)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint PageShadowColor { get; set; }
        
        [DispId(10)]
        System.Int16 PageShadowWidth { get; set; }
        
        /// <summary>
        /// A percentage held in an Int16, so it cannot go above 32767.
        /// </summary>
        [DispId(11)]
        System.Int16 PageViewPercentage { get; set; }
        
        [DispId(12)]
        RalraNo.PVPageViewTypeConstants PageViewType { get; set; }
        
        [DispId(13)]
        RalraNo.PVScrollBarConstants ScrollBarH { get; set; }
        
        [DispId(14)]
        RalraNo.PVScrollBarConstants ScrollBarV { get; set; }
        
        [DispId(15)]
        System.Int32 ScrollIncH { get; set; }
        
        [DispId(16)]
        System.Int32 ScrollIncV { get; set; }
        
        [DispId(17)]
        System.Int16 PageMultiCntH { get; set; }
        
        [DispId(18)]
        System.Int16 PageMultiCntV { get; set; }
        
        [DispId(19)]
        System.Int32 PageGutterH { get; set; }
        
        [DispId(20)]
        System.Int32 PageGutterV { get; set; }
        
        [DispId(21)]
        RalraNo.PVZoomStateConstants ZoomState { get; set; }
        
        [DispId(22)]
        System.Int32 PageCurrent { get; set; }
        
        [DispId(23)]
        System.Int16 PagesPerScreen { get; set; }
        
        [DispId(24)]
        System.Int16 PagePercentageActual { get; set; }
        
        /// <summary>
        /// The DispIds jump from 24 to 50; the gap is harmless because binding uses only the
        /// number.
        /// </summary>
        [DispId(50)]
        RalraNo.MousePointerConstants MousePointer { get; set; }
        
        [DispId(51)]
        stdole.StdPicture MouseIcon { get; set; }
        
        [DispId(52)]
        RalraNo.OLEDropModeConstants OLEDropMode { get; set; }
        
        [DispId(-552)]
        void AboutBox();
        
        [DispId(316)]
        void OLEDrag();
    }
    
    [ComImport()]
    [Guid("2B9AF09A-70F6-47DC-A67D-BBAE0684A361")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DSpreadPreviewEvents
    {
        
        [DispId(1)]
        void Zoom();
        
        [DispId(2)]
        void PageChange(int PageNumber);
        
        [DispId(34)]
        void OLECompleteDrag(ref int Effect);
        
        /// <summary>
        /// The data object is marshalled as a COM interface pointer and passed by ref, so a handler
        /// gets the caller's object and could hand a different one back.
        /// </summary>
        [DispId(35)]
        void OLEDragDrop([MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, ref int Effect, ref short Button, ref short Shift, ref float x, ref float y);
        
        [DispId(36)]
        void OLEDragOver([MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, ref int Effect, ref short Button, ref short Shift, ref float x, ref float y, ref short State);
        
        [DispId(37)]
        void OLEGiveFeedback(ref int Effect, ref bool DefaultCursors);
        
        [DispId(38)]
        void OLESetData([MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, ref short DataFormat);
        
        [DispId(39)]
        void OLEStartDrag([MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, ref int AllowedEffects);
        
        /// <summary>
        /// The stock events use the reserved DispIds -600 through -607, one each for Click through
        /// MouseUp.
        /// </summary>
        [DispId(-600)]
        void Click();
        
        [DispId(-601)]
        void DblClick();
        
        [DispId(-602)]
        void KeyDown(ref short KeyCode, short Shift);
        
        [DispId(-603)]
        void KeyPress(ref short KeyAscii);
        
        [DispId(-604)]
        void KeyUp(ref short KeyCode, short Shift);
        
        [DispId(-605)]
        void MouseDown(short Button, short Shift, int x, int y);
        
        [DispId(-606)]
        void MouseMove(short Button, short Shift, int x, int y);
        
        [DispId(-607)]
        void MouseUp(short Button, short Shift, int x, int y);
    }
    
    [ComImport()]
    [Guid("0E615A02-4DD9-494F-9920-ABA1673FBEC2")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IfpDataObject
    {
    }
    
    /// <summary>
    /// It shares its GUID with IfpDataObject and adds only a CoClass link, so `new fpDataObject()`
    /// in C# creates an fpDataObjectClass, and both interface types resolve to the same IID.
    /// </summary>
    [ComImport()]
    [Guid("0E615A02-4DD9-494F-9920-ABA1673FBEC2")]
    [CoClass(typeof(fpDataObjectClass))]
    public interface fpDataObject : IfpDataObject
    {
    }
    
    [ComImport()]
    [Guid("EBCD6AE8-41C6-4F0C-A574-0978DEDAB835")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IfpDataObjectFiles
    {
    }
    
    /// <summary>
    /// The same pattern as fpDataObject: an identical GUID to IfpDataObjectFiles, with `new`
    /// creating fpDataObjectFilesClass.
    /// </summary>
    [ComImport()]
    [Guid("EBCD6AE8-41C6-4F0C-A574-0978DEDAB835")]
    [CoClass(typeof(fpDataObjectFilesClass))]
    public interface fpDataObjectFiles : IfpDataObjectFiles
    {
    }
}
