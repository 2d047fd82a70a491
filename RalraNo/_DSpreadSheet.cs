/*
 * Dispatch interface through which managed code drives the spreadsheet control. Every property and
 * method is invoked through IDispatch by its DispId, so those numbers are the binding contract
 * with the control. Some methods take an explicit Col and Row, while properties such as Text,
 * Value and Formula take no arguments, so whatever cell they address comes from state the control
 * holds; Col, Row and Row2 are themselves settable properties. Indexed settings appear as
 * get_/set_ method pairs that share one DispId, and methods that produce several values return
 * them through ref parameters.
 */
namespace RalraNo
{
    using System;
    using System.Runtime.InteropServices;
    
    [ComImport()]
    [Guid("233BE5C0-4D75-11D2-B8B2-0000C00A958C")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DSpreadSheet
    {
        
        /// <summary>
        /// Typed as ActionConstants, whose only named value is ActionDeleteRow = 5; any other
        /// number can still be cast to the enum and sent.
        /// </summary>
        [DispId(1)]
        RalraNo.ActionConstants Action { get; set; }
        
        [DispId(2)]
        RalraNo.CellTypeConstants CellType { get; set; }
        
        /// <summary>
        /// A column number as Int32; Row (DispId 102) and Row2 (DispId 103) are the row
        /// counterparts.
        /// </summary>
        [DispId(3)]
        System.Int32 Col { get; set; }
        
        /// <summary>
        /// The D-prefixed settings from DispId 37 to 43 are argument-free booleans plus one enum,
        /// read and written like any other property.
        /// </summary>
        [DispId(37)]
        bool DAutoFill { get; set; }
        
        [DispId(38)]
        bool DAutoHeadings { get; set; }
        
        [DispId(39)]
        bool DAutoSave { get; set; }
        
        [DispId(40)]
        RalraNo.DAutoSizeColsConstants DAutoSizeCols { get; set; }
        
        [DispId(41)]
        System.Int32 DestCol { get; set; }
        
        [DispId(42)]
        System.Int32 DestRow { get; set; }
        
        [DispId(43)]
        bool DInformActiveRowChange { get; set; }
        
        [DispId(44)]
        bool DisplayColHeaders { get; set; }
        
        [DispId(45)]
        bool DisplayRowHeaders { get; set; }
        
        [DispId(46)]
        RalraNo.EditEnterActionConstants EditEnterAction { get; set; }
        
        [DispId(47)]
        bool EditMode { get; set; }
        
        [DispId(48)]
        bool EditModePermanent { get; set; }
        
        [DispId(49)]
        bool EditModeReplace { get; set; }
        
        /// <summary>
        /// An Int16, so values above 32767 cannot be represented.
        /// </summary>
        [DispId(50)]
        System.Int16 FileNum { get; set; }
        
        /// <summary>
        /// FloatDefCurrencyChar, FloatDefDecimalChar and FloatDefSepChar, like the TypeFloat*Char
        /// properties, carry a character as an Int16 code rather than a char. Callers convert it,
        /// for example '.' is 46 and ',' is 44.
        /// </summary>
        [DispId(51)]
        System.Int16 FloatDefCurrencyChar { get; set; }
        
        [DispId(52)]
        System.Int16 FloatDefDecimalChar { get; set; }
        
        [DispId(53)]
        System.Int16 FloatDefSepChar { get; set; }
        
        [DispId(54)]
        string Formula { get; set; }
        
        /// <summary>
        /// An OLE_COLOR carried as uint. GetOddEvenRowColor further down passes colors as signed
        /// Int32 instead, so the same value can look different in the two places.
        /// </summary>
        [DispId(55)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint GrayAreaBackColor { get; set; }
        
        [DispId(56)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint GridColor { get; set; }
        
        [DispId(57)]
        bool GridShowHoriz { get; set; }
        
        [DispId(58)]
        bool GridShowVert { get; set; }
        
        [DispId(59)]
        bool GridSolid { get; set; }
        
        /// <summary>
        /// A printer device context handle held in a 32-bit int.
        /// </summary>
        [DispId(60)]
        System.Int32 hDCPrinter { get; set; }
        
        [DispId(61)]
        System.Int16 InterfaceDesigner { get; set; }
        
        [DispId(62)]
        bool IsBlockSelected { get; set; }
        
        [DispId(63)]
        System.Int32 LeftCol { get; set; }
        
        [DispId(64)]
        bool Lock { get; set; }
        
        [DispId(65)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint LockBackColor { get; set; }
        
        [DispId(66)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint LockForeColor { get; set; }
        
        /// <summary>
        /// MaxCols and MaxRows are Int32 counts.
        /// </summary>
        [DispId(67)]
        System.Int32 MaxCols { get; set; }
        
        [DispId(68)]
        System.Int32 MaxRows { get; set; }
        
        /// <summary>
        /// Sizes here are doubles, unlike the Int32 pixel and twip values used by the conversion
        /// methods.
        /// </summary>
        [DispId(69)]
        double MaxTextCellHeight { get; set; }
        
        [DispId(70)]
        double MaxTextCellWidth { get; set; }
        
        [DispId(71)]
        bool MoveActiveOnFocus { get; set; }
        
        /// <summary>
        /// MultiSelCount and MultiSelIndex are plain Int32 properties; GetMultiSelItem (DispId 249)
        /// is the method that takes a position argument.
        /// </summary>
        [DispId(72)]
        System.Int32 MultiSelCount { get; set; }
        
        [DispId(73)]
        System.Int32 MultiSelIndex { get; set; }
        
        [DispId(74)]
        bool NoBeep { get; set; }
        
        [DispId(75)]
        bool NoBorder { get; set; }
        
        [DispId(76)]
        RalraNo.OperationModeConstants OperationMode { get; set; }
        
        [DispId(77)]
        RalraNo.PositionConstants Position { get; set; }
        
        [DispId(78)]
        string PrintAbortMsg { get; set; }
        
        [DispId(79)]
        bool PrintBorder { get; set; }
        
        [DispId(80)]
        bool PrintColHeaders { get; set; }
        
        [DispId(81)]
        bool PrintColor { get; set; }
        
        [DispId(82)]
        string PrintFooter { get; set; }
        
        [DispId(83)]
        bool PrintGrid { get; set; }
        
        [DispId(84)]
        string PrintHeader { get; set; }
        
        [DispId(85)]
        string PrintJobName { get; set; }
        
        /// <summary>
        /// The four print margins are Int32 values. Their unit is whatever the control uses, since
        /// nothing here converts them.
        /// </summary>
        [DispId(86)]
        System.Int32 PrintMarginBottom { get; set; }
        
        [DispId(87)]
        System.Int32 PrintMarginLeft { get; set; }
        
        [DispId(88)]
        System.Int32 PrintMarginRight { get; set; }
        
        [DispId(89)]
        System.Int32 PrintMarginTop { get; set; }
        
        /// <summary>
        /// PrintPageEnd and PrintPageStart are Int16, which limits page numbers to 32767.
        /// </summary>
        [DispId(90)]
        System.Int16 PrintPageEnd { get; set; }
        
        [DispId(91)]
        System.Int16 PrintPageStart { get; set; }
        
        [DispId(92)]
        bool PrintRowHeaders { get; set; }
        
        [DispId(93)]
        bool PrintShadows { get; set; }
        
        [DispId(94)]
        RalraNo.PrintTypeConstants PrintType { get; set; }
        
        [DispId(95)]
        bool PrintUseDataMax { get; set; }
        
        [DispId(96)]
        bool ProcessTab { get; set; }
        
        [DispId(97)]
        bool Protect { get; set; }
        
        [DispId(98)]
        bool ReDraw { get; set; }
        
        [DispId(99)]
        bool RestrictCols { get; set; }
        
        [DispId(100)]
        bool RestrictRows { get; set; }
        
        [DispId(101)]
        bool RetainSelBlock { get; set; }
        
        /// <summary>
        /// Row and Row2 are both Int32.
        /// </summary>
        [DispId(102)]
        System.Int32 Row { get; set; }
        
        [DispId(103)]
        System.Int32 Row2 { get; set; }
        
        [DispId(104)]
        RalraNo.HeaderDisplayConstants RowHeaderDisplay { get; set; }
        
        [DispId(105)]
        bool RowHidden { get; set; }
        
        [DispId(106)]
        bool RowPageBreak { get; set; }
        
        [DispId(107)]
        System.Int32 RowsFrozen { get; set; }
        
        [DispId(108)]
        bool ScrollBarExtMode { get; set; }
        
        [DispId(109)]
        bool ScrollBarMaxAlign { get; set; }
        
        [DispId(110)]
        RalraNo.ScrollBarsConstants ScrollBars { get; set; }
        
        [DispId(111)]
        bool ScrollBarShowMax { get; set; }
        
        /// <summary>
        /// Four Int32 block coordinates, in the same Col/Row/Col2/Row2 shape as the parameters of
        /// the BlockSelected event.
        /// </summary>
        [DispId(112)]
        System.Int32 SelBlockCol { get; set; }
        
        [DispId(113)]
        System.Int32 SelBlockCol2 { get; set; }
        
        [DispId(114)]
        System.Int32 SelBlockRow { get; set; }
        
        [DispId(115)]
        System.Int32 SelBlockRow2 { get; set; }
        
        /// <summary>
        /// Text and Value (DispId 195) are both strings, so any numeric cell content comes through
        /// as text. GetFloat and GetInteger return typed numbers instead.
        /// </summary>
        [DispId(116)]
        string Text { get; set; }
        
        [DispId(117)]
        string TypeButtonText { get; set; }
        
        [DispId(118)]
        RalraNo.TypeButtonTypeConstants TypeButtonType { get; set; }
        
        /// <summary>
        /// Date and time limits are strings, whereas TypeFloatMax/Min are doubles and
        /// TypeIntegerMax/Min are Int32. A date limit's format is whatever the control parses.
        /// </summary>
        [DispId(152)]
        string TypeDateMax { get; set; }
        
        [DispId(153)]
        string TypeDateMin { get; set; }
        
        /// <summary>
        /// A separator character given as an Int16 code, for example '/' is 47; TypeTimeSeparator
        /// follows the same rule.
        /// </summary>
        [DispId(154)]
        System.Int16 TypeDateSeparator { get; set; }
        
        [DispId(155)]
        RalraNo.TypeEditCharCaseConstants TypeEditCharCase { get; set; }
        
        [DispId(156)]
        RalraNo.TypeEditCharSetConstants TypeEditCharSet { get; set; }
        
        [DispId(157)]
        System.Int32 TypeEditLen { get; set; }
        
        [DispId(158)]
        bool TypeEditMultiLine { get; set; }
        
        [DispId(159)]
        bool TypeEditPassword { get; set; }
        
        [DispId(160)]
        System.Int16 TypeFloatCurrencyChar { get; set; }
        
        [DispId(161)]
        System.Int16 TypeFloatDecimalChar { get; set; }
        
        /// <summary>
        /// The number of decimal places as an Int16.
        /// </summary>
        [DispId(162)]
        System.Int16 TypeFloatDecimalPlaces { get; set; }
        
        [DispId(163)]
        double TypeFloatMax { get; set; }
        
        [DispId(164)]
        double TypeFloatMin { get; set; }
        
        [DispId(165)]
        bool TypeFloatMoney { get; set; }
        
        [DispId(166)]
        bool TypeFloatSeparator { get; set; }
        
        [DispId(167)]
        System.Int16 TypeFloatSepChar { get; set; }
        
        [DispId(168)]
        RalraNo.TypeHAlignConstants TypeHAlign { get; set; }
        
        [DispId(169)]
        System.Int32 TypeIntegerMax { get; set; }
        
        [DispId(170)]
        System.Int32 TypeIntegerMin { get; set; }
        
        [DispId(171)]
        System.Int32 TypeIntegerSpinInc { get; set; }
        
        [DispId(172)]
        bool TypeIntegerSpinWrap { get; set; }
        
        /// <summary>
        /// An Int32 style, the same width as the Style parameter of the DrawItem event.
        /// </summary>
        [DispId(173)]
        System.Int32 TypeOwnerDrawStyle { get; set; }
        
        [DispId(174)]
        string TypePicDefaultText { get; set; }
        
        [DispId(175)]
        string TypePicMask { get; set; }
        
        [DispId(176)]
        bool TypePictCenter { get; set; }
        
        [DispId(177)]
        bool TypePictMaintainScale { get; set; }
        
        /// <summary>
        /// A COM picture object; assigning it passes an interface reference rather than pixel data.
        /// </summary>
        [DispId(178)]
        stdole.StdPicture TypePictPicture { get; set; }
        
        [DispId(179)]
        bool TypePictStretch { get; set; }
        
        [DispId(180)]
        bool TypeSpin { get; set; }
        
        [DispId(181)]
        RalraNo.TypeTextAlignVertConstants TypeTextAlignVert { get; set; }
        
        [DispId(182)]
        bool TypeTextPrefix { get; set; }
        
        [DispId(183)]
        bool TypeTextShadow { get; set; }
        
        [DispId(184)]
        bool TypeTextShadowIn { get; set; }
        
        [DispId(185)]
        bool TypeTextWordWrap { get; set; }
        
        [DispId(186)]
        RalraNo.TypeTime24HourConstants TypeTime24Hour { get; set; }
        
        [DispId(187)]
        string TypeTimeMax { get; set; }
        
        [DispId(188)]
        string TypeTimeMin { get; set; }
        
        [DispId(189)]
        bool TypeTimeSeconds { get; set; }
        
        [DispId(190)]
        System.Int16 TypeTimeSeparator { get; set; }
        
        [DispId(191)]
        RalraNo.UnitTypeConstants UnitType { get; set; }
        
        [DispId(192)]
        RalraNo.UserResizeConstants UserResize { get; set; }
        
        [DispId(193)]
        RalraNo.UserResizeConstants2 UserResizeCol { get; set; }
        
        [DispId(194)]
        RalraNo.UserResizeConstants2 UserResizeRow { get; set; }
        
        [DispId(195)]
        string Value { get; set; }
        
        /// <summary>
        /// The Virtual* properties are all argument-free Int32 or bool values.
        /// </summary>
        [DispId(196)]
        System.Int32 VirtualCurRowCount { get; set; }
        
        [DispId(197)]
        System.Int32 VirtualCurTop { get; set; }
        
        [DispId(198)]
        System.Int32 VirtualMaxRows { get; set; }
        
        [DispId(199)]
        bool VirtualMode { get; set; }
        
        [DispId(200)]
        System.Int32 VirtualOverlap { get; set; }
        
        [DispId(201)]
        System.Int32 VirtualRows { get; set; }
        
        [DispId(202)]
        bool VirtualScrollBuffer { get; set; }
        
        [DispId(203)]
        System.Int32 VisibleCols { get; set; }
        
        [DispId(204)]
        System.Int32 VisibleRows { get; set; }
        
        [DispId(205)]
        bool VScrollSpecial { get; set; }
        
        [DispId(206)]
        System.Int16 VScrollSpecialType { get; set; }
        
        [DispId(207)]
        bool FontBold { get; set; }
        
        [DispId(208)]
        bool FontItalic { get; set; }
        
        [DispId(209)]
        string FontName { get; set; }
        
        /// <summary>
        /// A float, while the other Font* members are bools or a string.
        /// </summary>
        [DispId(210)]
        float FontSize { get; set; }
        
        [DispId(211)]
        bool FontStrikethru { get; set; }
        
        [DispId(212)]
        bool FontUnderline { get; set; }
        
        [DispId(213)]
        stdole.StdPicture CursorIcon { get; set; }
        
        [DispId(214)]
        RalraNo.PrintOrientationConstants PrintOrientation { get; set; }
        
        [DispId(215)]
        RalraNo.BackColorStyleConstants BackColorStyle { get; set; }
        
        [DispId(216)]
        bool FormulaSync { get; set; }
        
        /// <summary>
        /// DispIds 272 to 283 come before the indexed members numbered 217 and up; declaration
        /// order does not affect dispatch.
        /// </summary>
        [DispId(272)]
        RalraNo.TypeCheckTypeConstants TypeCheckType { get; set; }
        
        [DispId(273)]
        RalraNo.AppearanceConstants Appearance { get; set; }
        
        [DispId(274)]
        System.Int16 TypeComboBoxMaxDrop { get; set; }
        
        [DispId(275)]
        System.Int16 TypeMaxEditLen { get; set; }
        
        [DispId(276)]
        System.Int16 TypeComboBoxWidth { get; set; }
        
        [DispId(277)]
        RalraNo.TextTipConstants TextTip { get; set; }
        
        [DispId(278)]
        System.Int32 TextTipDelay { get; set; }
        
        [DispId(279)]
        RalraNo.ScrollBarTrackConstants ScrollBarTrack { get; set; }
        
        [DispId(280)]
        RalraNo.TypeVAlignConstants TypeVAlign { get; set; }
        
        /// <summary>
        /// A bare Int16 with no enum, so callers pass raw numbers.
        /// </summary>
        [DispId(281)]
        System.Int16 ClipboardOptions { get; set; }
        
        [DispId(282)]
        bool PrintSmartPrint { get; set; }
        
        [DispId(283)]
        RalraNo.PrintPageOrderConstants PrintPageOrder { get; set; }
        
        /// <summary>
        /// get_ColWidth and set_ColWidth share DispId 217 and together read and write one value
        /// keyed by column. The setter takes the column first and the width as p1, for example
        /// set_ColWidth(3, 12.5) and then get_ColWidth(3).
        /// </summary>
        [DispId(217)]
        double get_ColWidth(System.Int32 lCol);
        
        [DispId(217)]
        void set_ColWidth(System.Int32 lCol, double p1);
        
        [DispId(218)]
        double get_MaxTextColWidth(System.Int32 lCol);
        
        [DispId(218)]
        void set_MaxTextColWidth(System.Int32 lCol, double p1);
        
        [DispId(219)]
        double get_MaxTextRowHeight(System.Int32 lRow);
        
        [DispId(219)]
        void set_MaxTextRowHeight(System.Int32 lRow, double p1);
        
        /// <summary>
        /// The same get/set pairing, keyed by row under DispId 220.
        /// </summary>
        [DispId(220)]
        double get_RowHeight(System.Int32 lRow);
        
        [DispId(220)]
        void set_RowHeight(System.Int32 lRow, double p1);
        
        /// <summary>
        /// The key is indexed by a short nIndex and its value is an Int32; SortKeyOrder under
        /// DispId 222 uses the same index.
        /// </summary>
        [DispId(221)]
        System.Int32 get_SortKey(System.Int16 nIndex);
        
        [DispId(221)]
        void set_SortKey(System.Int16 nIndex, System.Int32 p1);
        
        [DispId(222)]
        RalraNo.SortKeyOrderConstants get_SortKeyOrder(System.Int16 nIndex);
        
        [DispId(222)]
        void set_SortKeyOrder(System.Int16 nIndex, RalraNo.SortKeyOrderConstants p1);
        
        /// <summary>
        /// The picture comes back marshalled as a COM interface and is indexed by a short.
        /// </summary>
        [DispId(223)]
        [return: MarshalAs(UnmanagedType.Interface)]
        stdole.StdPicture get_TypeCheckPicture(System.Int16 Index);
        
        [DispId(223)]
        void set_TypeCheckPicture(System.Int16 Index, [MarshalAs(UnmanagedType.Interface)] 
                                  stdole.StdPicture p1);
        
        /// <summary>
        /// The fixed-count form. AddCustomFunctionExt takes MinParamCnt, MaxParamCnt and Flags
        /// instead, so 1 and 3 give a range of one to three arguments.
        /// </summary>
        [DispId(224)]
        bool AddCustomFunction([MarshalAs(UnmanagedType.BStr)] string FunctionName, System.Int16 ParameterCnt);
        
        [DispId(225)]
        bool AddCustomFunctionExt([MarshalAs(UnmanagedType.BStr)] string FunctionName, System.Int16 MinParamCnt, System.Int16 MaxParamCnt, System.Int32 Flags);
        
        /// <summary>
        /// The CF-prefixed methods read a custom function's arguments by an Int16 Param index. This
        /// one returns a cell through ref Col and Row, and C# requires those variables to be
        /// definitely assigned before the call.
        /// </summary>
        [DispId(226)]
        void CFGetCellParam(System.Int16 Param, ref System.Int32 Col, ref System.Int32 Row);
        
        [DispId(227)]
        double CFGetDoubleParam(System.Int16 Param);
        
        /// <summary>
        /// Returns a double and also writes one through ref ParamValue.
        /// </summary>
        [DispId(228)]
        double CFGetDoubleParamExt(System.Int16 Param, ref double ParamValue);
        
        [DispId(229)]
        System.Int32 CFGetLongParam(System.Int16 Param);
        
        /// <summary>
        /// Returns a bool and writes the argument's Type and Status as Int16 codes through ref
        /// parameters.
        /// </summary>
        [DispId(230)]
        bool CFGetParamInfo(System.Int16 Param, ref System.Int16 Type, ref System.Int16 Status);
        
        /// <summary>
        /// A range argument comes back as four ref Int32 corners in Col/Row/Col2/Row2 order.
        /// </summary>
        [DispId(231)]
        void CFGetRangeParam(System.Int16 Param, ref System.Int32 Col, ref System.Int32 Row, ref System.Int32 Col2, ref System.Int32 Row2);
        
        [DispId(232)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string CFGetStringParam(System.Int16 Param);
        
        /// <summary>
        /// Var is marshalled as a VARIANT, so a managed int, double, string or bool becomes the
        /// matching VARIANT type, and a null reference becomes VT_EMPTY.
        /// </summary>
        [DispId(233)]
        void CFSetResult([MarshalAs(UnmanagedType.Struct)] object Var);
        
        [DispId(234)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ColNumberToLetter(System.Int32 HeaderNumber);
        
        /// <summary>
        /// The result comes back through ref Twips rather than as a return value; TwipsToColWidth
        /// (DispId 270) goes the other way. One inch is 1440 twips, so two inches is 2880.
        /// </summary>
        [DispId(235)]
        void ColWidthToTwips(float Width, ref System.Int32 Twips);
        
        [DispId(236)]
        void GetBottomRightCell(ref System.Int32 Col, ref System.Int32 Row);
        
        [DispId(237)]
        bool GetCellDirtyFlag(System.Int32 Col, System.Int32 Row);
        
        /// <summary>
        /// Col and Row are outputs and come before the x and y inputs, so argument order differs
        /// from GetCellPos.
        /// </summary>
        [DispId(238)]
        void GetCellFromScreenCoord(ref System.Int32 Col, ref System.Int32 Row, System.Int32 x, System.Int32 y);
        
        /// <summary>
        /// Takes a cell and writes its x, y, Width and Height through four ref Int32 parameters,
        /// alongside a bool result.
        /// </summary>
        [DispId(239)]
        bool GetCellPos(System.Int32 Col, System.Int32 Row, ref System.Int32 x, ref System.Int32 y, ref System.Int32 Width, ref System.Int32 Height);
        
        [DispId(240)]
        void GetClientArea(ref System.Int32 Width, ref System.Int32 Height);
        
        [DispId(241)]
        System.Int32 GetColItemData(System.Int32 Col);
        
        [DispId(242)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string QueryCustomName([MarshalAs(UnmanagedType.BStr)] string Name);
        
        [DispId(243)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetCustomName([MarshalAs(UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// Var is an in/out VARIANT and VarType a short code, so the managed type of the value left
        /// in Var can differ from what the caller passed.
        /// </summary>
        [DispId(244)]
        bool GetDataFillData([MarshalAs(UnmanagedType.Struct)] 
                             ref object Var, System.Int16 VarType);
        
        [DispId(245)]
        void GetFirstValidCell(ref System.Int32 Col, ref System.Int32 Row);
        
        [DispId(246)]
        System.Int32 GetItemData();
        
        [DispId(247)]
        bool GetIteration(ref System.Int16 MaxIterations, ref double MaxChange);
        
        [DispId(248)]
        void GetLastValidCell(ref System.Int32 Col, ref System.Int32 Row);
        
        /// <summary>
        /// Takes one Int32 and returns another; the meaning of both numbers comes from the control.
        /// </summary>
        [DispId(249)]
        System.Int32 GetMultiSelItem(System.Int32 SelPrev);
        
        [DispId(250)]
        System.Int16 GetRefStyle();
        
        [DispId(251)]
        System.Int32 GetRowItemData(System.Int32 Row);
        
        /// <summary>
        /// The cell value comes back in a by-ref VARIANT, so the caller must check the managed type
        /// it receives, such as string, double or null.
        /// </summary>
        [DispId(252)]
        bool GetText(System.Int32 Col, System.Int32 Row, [MarshalAs(UnmanagedType.Struct)] 
                     ref object Var);
        
        [DispId(253)]
        bool IsCellSelected(System.Int32 Col, System.Int32 Row);
        
        [DispId(254)]
        bool IsFormulaValid([MarshalAs(UnmanagedType.BStr)] string Formula);
        
        [DispId(255)]
        bool IsVisible(System.Int32 Col, System.Int32 Row, bool Partial);
        
        /// <summary>
        /// File names are marshalled as BSTRs; LoadFromFile and LoadTabFile each return a bool from
        /// the control.
        /// </summary>
        [DispId(256)]
        bool LoadFromFile([MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(257)]
        bool LoadTabFile([MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(258)]
        void RowHeightToTwips(System.Int32 Row, float Height, ref System.Int32 Twips);
        
        [DispId(259)]
        bool SaveTabFile([MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// DataOnly is the only option; SaveTabFile (DispId 259) takes just the name.
        /// </summary>
        [DispId(260)]
        bool SaveToFile([MarshalAs(UnmanagedType.BStr)] string FileName, bool DataOnly);

        /// <summary>
        /// Returns a bool, unlike the void item-data setters that follow.
        /// </summary>
        [DispId(261)]
        bool SetCellDirtyFlag(System.Int32 Col, System.Int32 Row, bool Dirty);
        
        [DispId(262)]
        void SetColItemData(System.Int32 Col, System.Int32 Value);
        
        [DispId(263)]
        bool SetCustomName([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [DispId(264)]
        bool SetDataFillData([MarshalAs(UnmanagedType.Struct)] object Var);

        [DispId(265)]
        void SetItemData(System.Int32 Value);
        
        [DispId(266)]
        void SetIteration(bool Iteration, System.Int16 MaxIterations, double MaxChange);

        [DispId(267)]
        void SetRefStyle(System.Int16 RefStyle);
        
        [DispId(268)]
        void SetRowItemData(System.Int32 Row, System.Int32 Value);
        
        /// <summary>
        /// The write counterpart of GetText: Var goes in by value as a VARIANT, so the control
        /// receives whatever VARIANT type the managed object maps to.
        /// </summary>
        [DispId(269)]
        void SetText(System.Int32 Col, System.Int32 Row, [MarshalAs(UnmanagedType.Struct)] object Var);
        
        [DispId(270)]
        void TwipsToColWidth(System.Int32 Twips, ref float ColWidth);
        
        /// <summary>
        /// Takes a Row, unlike TwipsToColWidth, which takes no column; the result comes back
        /// through ref RowHeight.
        /// </summary>
        [DispId(271)]
        void TwipsToRowHeight(System.Int32 Row, System.Int32 Twips, ref float RowHeight);
        
        /// <summary>
        /// The key and its Shift and Ctrl modifiers for an Int16 action code come back through ref
        /// parameters; SetActionKey takes the same values by value.
        /// </summary>
        [DispId(292)]
        bool GetActionKey(System.Int16 Action, ref bool fShift, ref bool fCtrl, ref System.Int16 Key);
        
        [DispId(293)]
        bool SetActionKey(System.Int16 Action, bool fShift, bool fCtrl, System.Int16 Key);
        
        /// <summary>
        /// Colors here are signed Int32 rather than OLE_COLOR uint, so a value with the high bit
        /// set, such as 0x80000005, arrives as -2147483643.
        /// </summary>
        [DispId(294)]
        bool GetOddEvenRowColor(ref System.Int32 clrBackOdd, ref System.Int32 clrForeOdd, ref System.Int32 clrBackEven, ref System.Int32 clrForeEven);

        [DispId(295)]
        bool SetOddEvenRowColor(System.Int32 clrBackOdd, System.Int32 clrForeOdd, System.Int32 clrBackEven, System.Int32 clrForeEven);
        
        /// <summary>
        /// The number comes back through ref Value, and the return value is a bool; SetFloat takes
        /// the double by value.
        /// </summary>
        [DispId(296)]
        bool GetFloat(System.Int32 Col, System.Int32 Row, ref double Value);

        [DispId(297)]
        bool SetFloat(System.Int32 Col, System.Int32 Row, double Value);
        
        /// <summary>
        /// The Int32 form of the same pattern as GetFloat and SetFloat.
        /// </summary>
        [DispId(298)]
        bool GetInteger(System.Int32 Col, System.Int32 Row, ref System.Int32 Value);
        
        [DispId(299)]
        bool SetInteger(System.Int32 Col, System.Int32 Row, System.Int32 Value);
        
        /// <summary>
        /// Takes six separate BSTR strings in a fixed order, from ShortDays through CancelText.
        /// </summary>
        [DispId(300)]
        void SetCalText([MarshalAs(UnmanagedType.BStr)] string ShortDays, 
                        [MarshalAs(UnmanagedType.BStr)] string LongDays, 
                        [MarshalAs(UnmanagedType.BStr)] string ShortMonths, 
                        [MarshalAs(UnmanagedType.BStr)] string LongMonths,
                        [MarshalAs(UnmanagedType.BStr)] string OkText, 
                        [MarshalAs(UnmanagedType.BStr)] string CancelText);
        
        /// <summary>
        /// FontName is a by-ref BSTR, so the control can hand back a new string; FontSize is an
        /// Int16 here, though the FontSize property is a float.
        /// </summary>
        [DispId(301)]
        bool GetTextTipAppearance([MarshalAs(UnmanagedType.BStr)] 
                                  ref string FontName, ref System.Int16 FontSize, ref bool FontBold, ref bool FontItalic, ref System.Int32 BackColor, ref System.Int32 ForeColor);
        
        [DispId(302)]
        bool SetTextTipAppearance([MarshalAs(UnmanagedType.BStr)] string FontName, System.Int16 FontSize, bool FontBold, bool FontItalic, System.Int32 BackColor, System.Int32 ForeColor);
        
        /// <summary>
        /// ExportRangeToHTML takes the same file arguments plus a Col/Row/Col2/Row2 block; both
        /// take a log file name.
        /// </summary>
        [DispId(303)]
        bool ExportToHTML([MarshalAs(UnmanagedType.BStr)] string FileName, bool AppendFlag, [MarshalAs(UnmanagedType.BStr)] string LogFile);
        
        [DispId(304)]
        bool ExportRangeToHTML(System.Int32 Col, System.Int32 Row, System.Int32 Col2, System.Int32 Row2, [MarshalAs(UnmanagedType.BStr)] string FileName, bool AppendFlag, [MarshalAs(UnmanagedType.BStr)] string LogFile);

        /// <summary>
        /// VarArray is passed by value as a VARIANT, starting at ColLeft and RowTop.
        /// </summary>
        [DispId(305)]
        bool GetArray(System.Int32 ColLeft, System.Int32 RowTop, [MarshalAs(UnmanagedType.Struct)] object VarArray);
        
        [DispId(306)]
        bool SetArray(System.Int32 ColLeft, System.Int32 RowTop, [MarshalAs(UnmanagedType.Struct)] object VarArray);
        
        /// <summary>
        /// Returns an Int16 rather than a bool, so callers compare numeric codes.
        /// </summary>
        [DispId(307)]
        System.Int16 IsExcelFile([MarshalAs(UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// WorkbookHandle is written back by ref as an Int16 and is what ImportExcelSheet takes as
        /// its first argument, so this call comes first.
        /// </summary>
        [DispId(308)]
        bool GetExcelSheetList([MarshalAs(UnmanagedType.BStr)] string FileName, [MarshalAs(UnmanagedType.Struct)] object VarArray, ref System.Int16 ListCount, [MarshalAs(UnmanagedType.BStr)] string LogFileName, ref System.Int16 WorkbookHandle, bool Replace);
        
        /// <summary>
        /// Sheet is a VARIANT, so the caller passes whatever value type the control accepts for it.
        /// </summary>
        [DispId(309)]
        bool ImportExcelSheet(System.Int16 WorkbookHandle, [MarshalAs(UnmanagedType.Struct)] object Sheet);
        
        [DispId(310)]
        bool ExportToExcel([MarshalAs(UnmanagedType.BStr)] string FileName, [MarshalAs(UnmanagedType.BStr)] string SheetName, [MarshalAs(UnmanagedType.BStr)] string LogFileName);
        
        /// <summary>
        /// Takes a previous name in and writes a name back through ref FuncName, so a loop can feed
        /// each returned FuncName back as PrevFuncName.
        /// </summary>
        [DispId(311)]
        bool EnumCustomFunction([MarshalAs(UnmanagedType.BStr)] string PrevFuncName, [MarshalAs(UnmanagedType.BStr)] ref string FuncName);
        
        /// <summary>
        /// Reports a function's MinArgs, MaxArgs and Flags through ref parameters, the same three
        /// values AddCustomFunctionExt takes.
        /// </summary>
        [DispId(312)]
        bool GetCustomFunction([MarshalAs(UnmanagedType.BStr)] string FuncName, ref System.Int16 MinArgs, ref System.Int16 MaxArgs, ref System.Int32 Flags);
        
        [DispId(313)]
        bool RemoveCustomFunction([MarshalAs(UnmanagedType.BStr)] string FuncName);
        
        [DispId(314)]
        bool ReCalcCell(System.Int32 Col, System.Int32 Row);
        
        /// <summary>
        /// The same DispId, 316, as OLEDrag on _DSpreadPreview.
        /// </summary>
        [DispId(316)]
        void OLEDrag();
        
        /// <summary>
        /// -550 and -552 are the reserved standard DispIds for Refresh and AboutBox; AboutBox uses
        /// the same one on the preview interface.
        /// </summary>
        [DispId(-550)]
        void Refresh();
        
        [DispId(-552)]
        void AboutBox();
    }
}
